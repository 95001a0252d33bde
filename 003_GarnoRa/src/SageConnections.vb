' Edits the rows of the application dataset's SageConnections table through a grid and bound
' editors, and checks every row before closing with OK. Selecting a row reloads the company list
' from the folder in SagePath, and picking a company copies its path, name and data version into
' the active row. Two flags coordinate the events: ShowNetworkPrompt holds back the network-drive
' warning while a selection change reloads the editors, and AllowListChangeEvent stops the company
' list's handler from writing to the row while the list is rebound or a row is deleted.
Imports SageSDOObjects
Imports Infragistics.Win.UltraWinGrid

Public Class SageConnections

    ''' <summary>
    ''' Starts False so that validation raised before Load finishes shows no warning; Load turns it
    ''' on.
    ''' </summary>
    Private ShowNetworkPrompt As Boolean = False
    ''' <summary>
    ''' Lowered around list rebinding and row deletion so the ValueChanged handler leaves the active
    ''' row's cells alone.
    ''' </summary>
    Private AllowListChangeEvent As Boolean = True

    Private Sub SageConnections_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BsSageConnections.DataSource = AppDataSet
        ShowNetworkPrompt = True
    End Sub

    ''' <summary>
    ''' Checks all rows, not only the active one. A row passes only when it has a company path and
    ''' an ODBC connection opens with its user name and password. A failing row gets an error image
    ''' and the reason as the SageCompany tooltip. OK is set only when every row passes, so
    ''' otherwise the form stays open; an empty grid passes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Commits pending edits in the bound editors to the current row before its cells are read
        ' below.
        ' Mono does not write the read-only bound box's text into the row, so the row gets it here.
        If UltraGrid1.ActiveRow IsNot Nothing Then UltraGrid1.ActiveRow.Cells("SageAccDataPath").Value = TxtSagePath.Text
        BsSageConnections.EndEdit()
        Dim Valid As Boolean = True
        Me.Cursor = Cursors.WaitCursor
        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.UltraGrid1.Rows
            If Row.Cells("SageAccDataPath").Value IsNot DBNull.Value Then
                ' SageVersion is read again from the data folder on each check, so the stored
                ' version matches the folder at the time of saving.
                Row.Cells("SageVersion").Value = SageSDOObjects.Shared.GetDataVersion(CStr(Row.Cells("SageAccDataPath").Value))
                Dim SC As New SageSDOObjects.Sage.SageConnector
                ' Joining with "" turns a DBNull cell into an empty string instead of failing the
                ' conversion.
                SC.CompanyPath = "" & Row.Cells("SageAccDataPath").Value
                SC.UserName = "" & Row.Cells("UserName").Value
                SC.Password = "" & Row.Cells("Password").Value
                Try
                    ' The connection is opened only to prove that the credentials work and is
                    ' closed at once.
                    SC.ConnectWithODBC(1).Close()
                    Row.Appearance.Image = Nothing
                    Row.Cells("SageCompany").ToolTipText = ""
                Catch ex As Exception
                    Valid = False
                    Row.Appearance.Image = My.Resources._Error
                    Row.Cells("SageCompany").ToolTipText = ex.Message
                Finally
                    SC.Dispose()
                End Try
            Else
                Valid = False
                Row.Appearance.Image = My.Resources._Error
                Row.Cells("SageCompany").ToolTipText = "No sage company selected"
            End If
        Next
        Me.Cursor = Cursors.Default
        If Valid Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Closes with Cancel without checking any row.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Adds a blank row, then activates and selects it so the editors bind to it before
    ''' AutoSetSageSettings fills its defaults.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        UltraGrid1.Selected.Rows.Clear()
        Dim NewRow As DataDataSet.SageConnectionsRow = AppDataSet.SageConnections.NewSageConnectionsRow
        AppDataSet.SageConnections.AddSageConnectionsRow(NewRow)
        ' The new row is taken to be the grid's last row.
        UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Activate()
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        AutoSetSageSettings(NewRow)
        ' Mono's bound boxes do not show the changes made to the current row by themselves.
        BsSageConnections.ResetBindings(False)
        FillSageCompanyPaths()
    End Sub

    ''' <summary>
    ''' The warning is offered for a UNC path with a leading backslash, such as "\\host\share", or
    ''' when the drive named by the first character is a network drive. Settings are saved only when
    ''' the warning dialog returns OK. The company list is refilled in every case.
    ''' </summary>
    Private Sub SagePath_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles SagePath.Validated
        If (My.Settings.HideNetworkWarning = False) AndAlso (ShowNetworkPrompt) Then
            Dim ShowWarning As Boolean = False
            If SagePath.Text.StartsWith("\") Then
                ShowWarning = True
            ElseIf SagePath.Text <> "" Then
                Dim rtnD As System.IO.DriveInfo
                ' Only the first character is used as the drive name, for example "S" from
                ' "S:\Accounts".
                rtnD = New IO.DriveInfo(SagePath.Text.Substring(0, 1))
                If rtnD.DriveType = IO.DriveType.Network Then ShowWarning = True
            End If
            If ShowWarning Then
                Dim NetWarn As New NetworkWarning
                If NetWarn.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    My.Settings.Save()
                End If
                NetWarn.Close()
                NetWarn.Dispose()
            End If
        End If
        FillSageCompanyPaths()
    End Sub

    ''' <summary>
    ''' Runs on ValueChanged. It does nothing while the list is being rebound, when nothing is
    ''' selected or when no row is active.
    ''' </summary>
    Private Sub LstSageCompanys_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSageCompanys.ValueChanged
        If (AllowListChangeEvent = True) AndAlso (LstSageCompanys.SelectedItem IsNot Nothing) AndAlso (UltraGrid1.ActiveRow IsNot Nothing) Then
            LstSageCompanys.BackColor = System.Drawing.Color.Empty
            TxtSagePath.Text = CStr(LstSageCompanys.Value)
            ' Mono does not write the read-only bound box's text into the row, so the row gets it here.
            UltraGrid1.ActiveRow.Cells("SageAccDataPath").Value = TxtSagePath.Text
            UltraGrid1.ActiveRow.Cells("SageCompany").Value = LstSageCompanys.Text
            UltraGrid1.ActiveRow.Cells("SageVersion").Value = SageSDOObjects.Shared.GetDataVersion(TxtSagePath.Text)
        End If
    End Sub

    ''' <summary>
    ''' An empty or missing folder clears the list and the company path box and colours the path box
    ''' pink. The flag is lowered while DataSource, DisplayMember and ValueMember change, so
    ''' rebinding writes nothing to the active row.
    ''' </summary>
    Public Sub FillSageCompanyPaths()
        If (SagePath.Text <> "") AndAlso (System.IO.Directory.Exists(SagePath.Text) = True) Then
            AllowListChangeEvent = False
            SagePath.Appearance.BackColor = System.Drawing.Color.Empty
            LstSageCompanys.DataSource = SageSDOObjects.Shared.GetCompanyList(SagePath.Text, True)
            LstSageCompanys.DisplayMember = "CompanyName"
            LstSageCompanys.ValueMember = "CompanyPath"
            AllowListChangeEvent = True
        Else
            LstSageCompanys.DataSource = Nothing
            ' Clearing this box leaves the row's stored SageAccDataPath unchanged until a company
            ' is picked or the rows are checked, because both of those copy the box into the row.
            TxtSagePath.Text = ""
            SagePath.Appearance.BackColor = System.Drawing.Color.Pink
        End If
    End Sub

    ''' <summary>
    ''' The prompt is off while the editors reload for the new selection, so reloading a stored
    ''' network path does not warn again. The edit groups are enabled only while a row is selected,
    ''' and the list text is restored from the row's stored SageCompany after rebinding.
    ''' </summary>
    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        ShowNetworkPrompt = False
        GrpSagePath.Enabled = UltraGrid1.Selected.Rows.Count > 0
        GrpCompany.Enabled = UltraGrid1.Selected.Rows.Count > 0
        GrpLogin.Enabled = UltraGrid1.Selected.Rows.Count > 0
        FillSageCompanyPaths()
        If UltraGrid1.ActiveRow IsNot Nothing Then LstSageCompanys.Text = "" & UltraGrid1.ActiveRow.Cells("SageCompany").Value
        ShowNetworkPrompt = True
    End Sub

    ''' <summary>
    ''' "Search" takes the first selected item from the search dialog, and "Select" opens the folder
    ''' browser starting at the current path. Either one refills the company list.
    ''' </summary>
    Private Sub SagePath_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SagePath.EditorButtonClick
        Select Case e.Button.Key()
            Case "Search"
                Dim SFS As New SearchForSage()
                SFS.ShowDialog(Me)
                If (SFS.DialogResult = System.Windows.Forms.DialogResult.OK) AndAlso (SFS.ListView1.SelectedItems.Count > 0) Then
                    SagePath.Text = SFS.ListView1.SelectedItems(0).Text
                    FillSageCompanyPaths()
                End If
                SFS.Close()
                SFS.Dispose()
            Case "Select"
                If SagePath.Text <> "" Then FolderBrowserDialog1.SelectedPath = SagePath.Text
                FolderBrowserDialog1.ShowDialog()
                ' The dialog result is not checked. On cancel, SelectedPath keeps its starting
                ' value, so the same path is applied again.
                If FolderBrowserDialog1.SelectedPath <> "" Then
                    SagePath.Text = FolderBrowserDialog1.SelectedPath
                    FillSageCompanyPaths()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the first selected row only when no job refers to its SageConnectionID. Otherwise
    ''' the names of the jobs that use it are listed.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        If UltraGrid1.Selected.Rows.Count > 0 Then
            ' The filter is built by joining text, for example "SageConnectionID=3".
            Dim Rows() As DataDataSet.JobsRow = AppDataSet.Jobs.Select("SageConnectionID=" & UltraGrid1.Selected.Rows(0).Cells("SageConnectionID").Value)
            If Rows.Length > 0 Then
                Dim Msg As String = "Cannot delete this connection, it is used by the following jobs:" & vbCrLf
                For Each Row As DataDataSet.JobsRow In Rows
                    Msg &= vbCrLf & Row.JobName
                Next
                MsgBox(Msg, vbExclamation, "Delete Connection")
            Else
                AllowListChangeEvent = False
                UltraGrid1.Selected.Rows(0).Delete()
                GrpSagePath.Enabled = UltraGrid1.Selected.Rows.Count > 0
                GrpCompany.Enabled = UltraGrid1.Selected.Rows.Count > 0
                GrpLogin.Enabled = UltraGrid1.Selected.Rows.Count > 0
                AllowListChangeEvent = True
            End If
        End If
    End Sub
End Class
