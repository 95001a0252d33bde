' Lets the user maintain the Sage connection rows of the shared data set in a grid, with panels
' for the data path, company and login of the selected row. Selecting a row, or setting the path
' by typing, searching or browsing, refills the company list from that folder. Picking a company
' writes its path and name into the active row. New rows get default settings, a row is only
' deleted when no job refers to it, and confirming tests every row by connecting to Sage.
Option Explicit On
Public Class SageConnections
    ''' <summary>
    ''' Cleared only while FillSageCompanyPaths rebinds the company list; the grid's select-change
    ''' handler does nothing while it is False.
    ''' </summary>
    Dim AllowListChangeEvent As Boolean = True

    Private Sub SageConnections_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Editors bound to this binding source read from and write to the shared data set.
        BsSageConnections.DataSource = SharedCode.AppDataSet
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Commits values still being typed in the editors, so each row is tested with what is on
        ' screen.
        ' Mono does not write the read-only bound box's text into the row, so the row gets it here.
        If UltraGrid1.ActiveRow IsNot Nothing Then UltraGrid1.ActiveRow.Cells("SageAccDataPath").Value = TxtSagePath.Text
        BsSageConnections.EndEdit()
        'Test That all the users work.
        Dim AllPassed As Boolean = True
        Me.Cursor = Cursors.WaitCursor
        ' Each row gets its own connector, created and disposed within one pass.
        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Rows
            Dim Sage As New SageSDOObjects.Sage.SageConnector
            ' The connection is made from the row's SageConnectionID, so a row must be committed
            ' to the data set before it can be tested.
            If SharedCode.ConnectToSage(Sage, Row.Cells("SageConnectionID").Value) Then
                Row.Appearance.Image = Nothing
                Sage.Disconnect()
            Else
                AllPassed = False
                Row.Appearance.Image = My.Resources._Error
                ' The connector is disposed here because Exit For skips the Dispose below. Rows
                ' after the first failure are not tested and keep whatever image they had.
                Sage.Dispose()
                Exit For
            End If
            Sage.Dispose()
        Next
        Me.Cursor = Cursors.Default
        ' On any failure the dialog stays open with the failing row marked.
        If AllPassed = True Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Clearing the selection first leaves the new row as the only selected one.
        UltraGrid1.Selected.Rows.Clear()
        Dim NewRow As DataDataSet.SageConnectionsRow = SharedCode.AppDataSet.SageConnections.NewSageConnectionsRow
        SharedCode.AppDataSet.SageConnections.AddSageConnectionsRow(NewRow)
        ' The new row is reached as the last grid row.
        UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Activate()
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        ' Defaults are applied after activation so the active row and the binding refer to the new
        ' row.
        SharedCode.AutoSetSageSettings(NewRow)
        ' Mono's bound boxes do not show the changes made to the current row by themselves.
        BsSageConnections.ResetBindings(False)
        ' Refills the company list from whatever path the defaults set.
        FillSageCompanyPaths()
    End Sub
    Private Sub SagePath_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles SagePath.Validated
        FillSageCompanyPaths()
    End Sub
    ''' <summary>
    ''' Runs on every value change of the list, including while it is being rebound or cleared,
    ''' hence the guard.
    ''' </summary>
    Private Sub TxtSagePath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstSageCompanys.ValueChanged
        If LstSageCompanys.SelectedItem IsNot Nothing AndAlso UltraGrid1.ActiveRow IsNot Nothing Then
            LstSageCompanys.BackColor = Color.Empty
            ' Value is the CompanyPath and Text is the CompanyName, as set in
            ' FillSageCompanyPaths.
            TxtSagePath.Text = CStr(LstSageCompanys.Value)
            ' Mono does not write the read-only bound box's text into the row, so the row gets it here.
            UltraGrid1.ActiveRow.Cells("SageAccDataPath").Value = TxtSagePath.Text
            UltraGrid1.ActiveRow.Cells("SageCompany").Value = LstSageCompanys.Text
        End If
    End Sub
    Public Sub FillSageCompanyPaths()
        ' An empty or missing folder clears the list and the path text and turns the path box
        ' pink.
        If Me.SagePath.Text <> "" AndAlso System.IO.Directory.Exists(Me.SagePath.Text) Then
            AllowListChangeEvent = False
            Me.SagePath.Appearance.BackColor = System.Drawing.Color.Empty
            LstSageCompanys.DataSource = SageSDOObjects.Shared.GetCompanyList(Me.SagePath.Text, True)
            ' The display and value members are set after the data source, and the change handler
            ' relies on them.
            LstSageCompanys.DisplayMember = "CompanyName"
            LstSageCompanys.ValueMember = "CompanyPath"
            AllowListChangeEvent = True
        Else ' path is invalid
            LstSageCompanys.DataSource = Nothing
            Me.TxtSagePath.Text = ""
            Me.SagePath.Appearance.BackColor = System.Drawing.Color.Pink
        End If
    End Sub
    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        If AllowListChangeEvent = True Then
            ' The editing panels are enabled only while at least one row is selected.
            Me.GrpSagePath.Enabled = UltraGrid1.Selected.Rows.Count > 0
            Me.GrpCompany.Enabled = UltraGrid1.Selected.Rows.Count > 0
            Me.GrpLogin.Enabled = UltraGrid1.Selected.Rows.Count > 0
            FillSageCompanyPaths()
            If UltraGrid1.ActiveRow IsNot Nothing Then
                ' Selects the company in the list by matching the name stored in the row.
                LstSageCompanys.Text = CStr(UltraGrid1.ActiveRow.Cells("SageCompany").Value)
            Else
                LstSageCompanys.Text = ""
            End If
        End If
    End Sub
    Private Sub SagePath_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SagePath.EditorButtonClick
        Select Case e.Button.Key

            Case "Search"
                Dim Search As New SageSDOObjects.SearchForSage
                Search.ShowDialog(Me)
                If Search.DialogResult = Windows.Forms.DialogResult.OK Then
                    If Search.ListView1.SelectedItems.Count > 0 Then
                        ' Only the first selected search result is used.
                        Me.SagePath.Text = Search.ListView1.SelectedItems(0).Text
                        FillSageCompanyPaths()
                    End If
                End If
                Search.Close()
                Search.Dispose()

            Case "Select"
                If Me.SagePath.Text <> "" Then FolderBrowserDialog1.SelectedPath = Me.SagePath.Text
                FolderBrowserDialog1.ShowDialog()
                ' The dialog result is not checked, so on Cancel a preset SelectedPath is written
                ' back unchanged and the list is refilled.
                If FolderBrowserDialog1.SelectedPath <> "" Then
                    Me.SagePath.Text = FolderBrowserDialog1.SelectedPath
                    FillSageCompanyPaths()
                End If
        End Select
    End Sub
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        If UltraGrid1.Selected.Rows.Count > 0 Then
            ' The filter is built from the ID value, so ID 3 gives "SageConnectionID=3". Only the
            ' first selected row is checked.
            Dim JobsWithThisConnection() As DataDataSet.JobsRow = CType(SharedCode.AppDataSet.Jobs.Select("SageConnectionID=" & UltraGrid1.Selected.Rows(0).Cells("SageConnectionID").Value), DataDataSet.JobsRow())
            If JobsWithThisConnection.Length > 0 Then
                Dim JobsList As String = "Cannot delete this connection, it is used by the following jobs:" & vbCrLf
                For Each Job As DataDataSet.JobsRow In JobsWithThisConnection
                    JobsList &= vbCrLf & Job.JobName
                Next
                MsgBox(JobsList, MsgBoxStyle.Exclamation, "Delete Connection")
            Else
                UltraGrid1.Selected.Rows(0).Delete()
                ' The panels are updated again because the deleted row may have been the only one
                ' selected.
                Me.GrpSagePath.Enabled = UltraGrid1.Selected.Rows.Count > 0
                Me.GrpCompany.Enabled = UltraGrid1.Selected.Rows.Count > 0
                Me.GrpLogin.Enabled = UltraGrid1.Selected.Rows.Count > 0
            End If
        End If
    End Sub
End Class
