' Loads the embedded schema XML into the dataset, lets a combo box switch the grid among three of
' its tables, and on closing saves the data to the desktop when edited.
Imports System.Xml
Imports System.IO

Public Class SageSchamaDataEditor

    Private Sub SageSchamaDataEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim reader As New StringReader(My.Resources.SageSchemaData)
        Me.SageSchema1.ReadXml(reader)
        reader.Close()
        ' Marks loaded rows unchanged, so HasChanges at closing reflects only grid edits rather
        ' than every loaded row.
        Me.SageSchema1.AcceptChanges()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case Me.ComboBox1.Text
            Case "DataTypes"
                Me.UltraGrid1.DataMember = "DataTypes"
            Case "SageTables"
                Me.UltraGrid1.DataMember = "SageTables"
            Case "SageFields"
                Me.UltraGrid1.DataMember = "SageFields"
            Case Else
                ' Other text leaves the grid on its current table.
                Return
        End Select
    End Sub

    Private Sub SageSchamaDataEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.SageSchema1.HasChanges Then
            Me.SageSchema1.WriteXml(System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\SageSchemaData.xml")
        End If
    End Sub
End Class
