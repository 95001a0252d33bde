''' <summary>
''' Edits the FTPServers table of AppDataSet through the BsFTPServers binding source, shown in
''' UltraGrid1 alongside detail editors. Adding, deleting and selecting grid rows drive which record
''' the editors show and whether GrpSagePath is enabled. OK commits pending edits, and Cancel
''' discards them before closing. Deletion is refused while any Jobs row still references the
''' connection.
''' </summary>
Public Class FTPServers

    Private Sub FTPServers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Selecting and activating the first row gives the detail editors a current record and
        ' fires AfterSelectChange, so GrpSagePath starts enabled when rows exist.
        Me.BsFTPServers.DataSource = AppDataSet
        If Me.UltraGrid1.Rows.Count > 0 Then
            Me.UltraGrid1.Rows(0).Selected = True
            Me.UltraGrid1.Rows(0).Activate()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Pending editor changes must be committed before the dialog result is set, or they would
        ' be lost from the current row.
        Me.BsFTPServers.EndEdit()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.BsFTPServers.CancelEdit()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Me.UltraGrid1.Selected.Rows.Clear()
        Dim NewRow As DataDataSet.FTPServersRow = AppDataSet.FTPServers.NewFTPServersRow
        AppDataSet.FTPServers.AddFTPServersRow(NewRow)
        ' The new row is assumed to appear last in the grid; activating it moves the editors onto
        ' the blank record.
        Me.UltraGrid1.Rows(Me.UltraGrid1.Rows.Count - 1).Activate()
        Me.UltraGrid1.Selected.Rows.Add(Me.UltraGrid1.ActiveRow)
    End Sub

    Private Sub UltraGrid1_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        Me.GrpSagePath.Enabled = Me.UltraGrid1.Selected.Rows.Count > 0
    End Sub

    Private Sub UltraButton2_Click(sender As Object, e As EventArgs) Handles UltraButton2.Click
        If Me.UltraGrid1.Selected.Rows.Count > 0 Then
            'Check if this connection is used by any jobs
            Dim JobRows As DataDataSet.JobsRow() = AppDataSet.Jobs.Select("FTPConnectionID=" & Me.UltraGrid1.Selected.Rows(0).Cells("FTPConnectionID").Value)
            If JobRows.Length > 0 Then
                Dim JobNames As String = "Cannot delete this connection, it is used by the following jobs:" & vbCrLf
                For Each JobRow As DataDataSet.JobsRow In JobRows
                    JobNames &= vbCrLf & JobRow.JobName
                Next
                MsgBox(JobNames, MsgBoxStyle.Exclamation, "Delete Connection")
            Else
                Me.UltraGrid1.Selected.Rows(0).Delete()
                ' Deleting drops the row from the selection, so the group is re-evaluated here.
                Me.GrpSagePath.Enabled = Me.UltraGrid1.Selected.Rows.Count > 0
            End If

        End If

    End Sub

    Private Sub FTPServers_Click(sender As Object, e As EventArgs) Handles MyBase.Click, GrpSagePath.Click
        ' Clicking empty form space commits in-progress edits to the current row.
        Me.BsFTPServers.EndEdit()
    End Sub

    Private Sub SftpKeyFile_ValueChanged(sender As Object, e As EventArgs) Handles SftpKeyFile.ValueChanged
        ' A key file and a password are kept mutually exclusive; clearing the other editor
        ' re-triggers its handler with empty text, so no loop results.
        If Me.SftpKeyFile.Text <> "" Then
            Me.PasswordUltraTextEditor.Value = ""
        End If
    End Sub

    Private Sub SftpPassword_ValueChanged(sender As Object, e As EventArgs) Handles PasswordUltraTextEditor.ValueChanged
        If Me.PasswordUltraTextEditor.Text <> "" Then
            Me.SftpKeyFile.Value = ""
        End If
    End Sub

    Private Sub SftpKeyFile_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SftpKeyFile.EditorButtonClick
        If Me.OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            If Me.OpenFileDialog1.FileName <> "" Then
                Me.SftpKeyFile.Text = Me.OpenFileDialog1.FileName
            End If
        End If
    End Sub

    Private Sub LstType_ValueChanged(sender As Object, e As EventArgs) Handles LstType.ValueChanged
        ' Prefixing with "" turns a Nothing value into an empty string, which matches neither case
        ' and leaves the controls unchanged.
        Select Case "" & Me.LstType.Value
            Case "FTP"
                Me.ChkPassive.Enabled = True
                Me.FtpPort.Value = 21
                Me.Panel1.Visible = False
            Case "SFTP"
                Me.ChkPassive.Enabled = False
                Me.ChkPassive.Checked = False
                Me.FtpPort.Value = 22
                Me.Panel1.Visible = True
        End Select

    End Sub

End Class
