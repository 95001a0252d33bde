' Edits one job row and its image thumbnail rows in the shared AppDataSet through a multi-page
' wizard. The constructor looks up the job row, and Load binds the form to views filtered to that
' job. Each page's CloseFromNext and CloseFromBack handlers choose the next page from the export
' target in ExportToComboEditor. Leaving the start page validates the job name and loads the Sage
' schema. Finish ends the pending edits and returns OK, while Cancel discards them; the button
' handlers open dialogs for editing connections, categories and FTP servers.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports GarnoRa.Shared
Imports System.Data.Odbc

Public Class JobWizardImages

    Private GotSageData As Boolean = False
    Private JobID As Integer = 0
    Private CategoryID As Integer = 0
    Private JobRecord As DataView
    Private Job As DataDataSet.JobsRow
    ''' <summary>
    ''' Cleared at the end of Load, once every binding source has its data source.
    ''' </summary>
    Private FormIsLoading As Boolean = True
    ''' <summary>
    ''' Filled when the start page is left, from the data version found at the job's Sage connection
    ''' data path.
    ''' </summary>
    Private SageSchema As SageSchema
    Private DataBaseSchama As New Generic.Dictionary(Of String, Generic.List(Of String))
    ''' <summary>
    ''' True locks the category box and hides the categories button; callers creating a new job pass
    ''' False.
    ''' </summary>
    Private IsEdit As Boolean = True

    ''' <summary>
    ''' The job row must already exist in AppDataSet.Jobs: Select returns an empty array for an
    ''' unknown ID, and indexing (0) then throws. CatID is written into the category box during
    ''' Load.
    ''' </summary>
    Public Sub New(ByVal JobToEdit As Integer, ByVal pIsEdit As Boolean, Optional ByVal CatID As Integer = 0)

        JobID = JobToEdit
        Job = AppDataSet.Jobs.Select("JobID=" & JobID)(0)
        CategoryID = CatID
        Me.IsEdit = pIsEdit

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Leaves JobID, CategoryID and Job at their defaults; only the other constructor fills the job
    ''' row that Load and the start page read.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub JobWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BsSageConnections.DataSource = AppDataSet
        BsFTPConnections.DataSource = AppDataSet
        BsJobCategories.DataSource = AppDataSet

        ' Limits the thumbnail grid to rows of this job, and includes added and modified rows but
        ' not deleted ones.
        BsThumbnails.DataSource = New DataView(AppDataSet.ImageThumbnails, "JobID=" & Job.JobID, "", DataViewRowState.CurrentRows)

        JobsBindingSource.DataSource = New DataView(AppDataSet.Jobs, "JobID=" & JobID, "", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BsThumbnails.Filter = "JobID=" & JobID
        JobsBindingSource.Filter = "JobID=" & JobID

        FormIsLoading = False

        ' Runs after FormIsLoading is cleared. The category passed to the constructor (0 by
        ' default) becomes the job's category.
        JobCategoryUltraComboEditor.Value = CategoryID
        ' Written into the job's row at once: Mono writes a box only when it is left, and shows the
        ' row again (without the category) as soon as another box writes.
        JobCategoryUltraComboEditor.DataBindings("Value").WriteValue()
        'only allow if a new record is being created and not just edited
        JobCategoryUltraComboEditor.ReadOnly = IsEdit
        ' A read-only box is styled to look like a label: no border, and the drop-down button
        ' shows only on hover.
        If JobCategoryUltraComboEditor.ReadOnly Then
            JobCategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            JobCategoryUltraComboEditor.Appearance.BorderAlpha = Alpha.Transparent
            JobCategoryUltraComboEditor.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Else
            JobCategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            JobCategoryUltraComboEditor.Appearance.BorderAlpha = Alpha.Default
            JobCategoryUltraComboEditor.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        End If

        BtnCategories.Visible = Not IsEdit

        'When the job is new default the jobid on the thumbnail
        GridThumbNails.DisplayLayout.Bands(0).Columns("JobID").DefaultCellValue = Job.JobID

    End Sub

    ''' <summary>
    ''' Any result other than OK rejects every pending change in the SageConnections table,
    ''' including changes made before this dialog opened.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Dim SageConnections As New SageConnections

        If SageConnections.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            AppDataSet.SageConnections.RejectChanges()
        End If
        SageConnections.Close()
        SageConnections.Dispose()
    End Sub

    ''' <summary>
    ''' EndEdit commits the current edits into the AppDataSet rows. Setting DialogResult closes the
    ''' modal form and hands the result to the caller.
    ''' </summary>
    Private Sub WizardFinish_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardFinish.CloseFromNext

        BsThumbnails.EndEdit()
        JobsBindingSource.EndEdit()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' CancelEdit undoes only the edit still in progress; rows already committed by an earlier
    ''' EndEdit keep their values.
    ''' </summary>
    Private Sub Wizard1_CloseFromCancel(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard1.CloseFromCancel
        BsThumbnails.CancelEdit()
        JobsBindingSource.CancelEdit()

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The checks run in order (validator group, file-system characters, duplicate name). The first
    ''' failure keeps the wizard on the start page by pointing e.Page back at it.
    ''' </summary>
    Private Sub WizardStart_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardStart.CloseFromNext
        If Not UltraValidator1.Validate(UltraValidator1.ValidationGroups("General"), True, False).IsValid Then
            e.Page = WizardStart
            Exit Sub
        End If

        If SharedCode.ValidateTextForFileSystem(JobName.Text) = False Then
            ErrorProvider1.SetError(JobName, "Job name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|")
            e.Page = WizardStart
            Exit Sub
        End If

        'Check job name for new job
        Dim jobRecord() As DataDataSet.JobsRow = AppDataSet.Jobs.Select("CategoryID=" & JobCategoryUltraComboEditor.Value & " AND JobName='" & JobName.Text.Replace("'", "''") & "'")

        ' Matches come from the same category with the same name, with quotes doubled for the
        ' filter, so O'Neil is searched as 'O''Neil'. The job's own row is skipped, so re-saving
        ' an unchanged name passes.
        For x As Integer = 0 To jobRecord.Length - 1
            If jobRecord(x).JobID <> Job.JobID Then
                ErrorProvider1.SetError(JobName, "Category """ + JobCategoryUltraComboEditor.Text + """ already contains a job called """ + JobName.Text + """")
                e.Page = WizardStart
                Exit Sub
            End If
        Next

        ' Done before leaving the page, so the later pages can read SageSchema.
        Dim sageCompanyRow As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)
        SageSchema = GetSageSchemaData(SageSDOObjects.Shared.GetDataVersion(sageCompanyRow.SageAccDataPath))

        ' Each export target has its own settings page. A value outside the three cases leaves
        ' e.Page as the wizard set it.
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                e.Page = WizardURL
            Case ExportTo.FTP
                e.Page = WizardFTP
            Case ExportTo.LocalDirectory
                e.Page = WizardDirectory
        End Select
    End Sub

    Private Sub WizardExportSelections_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs)
        e.Page = WizardFinish
    End Sub

    ''' <summary>
    ''' Same pattern as the Sage connections dialog: unless the result is OK, all pending changes in
    ''' JobCategories are rejected.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCategories.Click
        Dim JobCategories As New JobCategories
        If JobCategories.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            AppDataSet.JobCategories.RejectChanges()
        End If
        JobCategories.Close()
        JobCategories.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors the forward route: URL jobs skip the thumbnails page, so Back from Finish returns to
    ''' export options, and FTP jobs return to thumbnails. LocalDirectory has no case, so the
    ''' wizard's default applies.
    ''' </summary>
    Private Sub WizardFinish_CloseFromBack(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardFinish.CloseFromBack
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                e.Page = WizardExportOptions
            Case ExportTo.FTP
                e.Page = WizardThumbNails
        End Select
    End Sub

    ''' <summary>
    ''' Every Sage connection item gets the same icon.
    ''' </summary>
    Private Sub LstSageConnections_InitializeDataItem(ByVal sender As Object, ByVal e As Infragistics.Win.InitializeDataItemEventArgs) Handles LstSageConnections.InitializeDataItem
        e.ValueListItem.Appearance.Image = My.Resources.Resources.Sage2008
    End Sub

    ''' <summary>
    ''' Checks the same characters listed in the message. It only shows or clears the error icon and
    ''' never sets e.Cancel, so focus can still leave; the blocking check runs when the start page
    ''' is left.
    ''' </summary>
    Private Sub JobName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles JobName.Validating
        If JobName.Text.IndexOfAny(New Char() {"\"c, "/"c, ":"c, "*"c, "?"c, """"c, "<"c, ">"c, "|"c}) > -1 Then
            ErrorProvider1.SetError(JobName, "Job name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|")
        Else
            ErrorProvider1.SetError(JobName, "")
        End If
    End Sub

    Private Sub UltraButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FTPForm As New FTPServers

        If FTPForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            AppDataSet.FTPServers.AcceptChanges()
        Else
            AppDataSet.FTPServers.RejectChanges()
        End If
        FTPForm.Close()
        FTPForm.Dispose()

    End Sub

    ''' <summary>
    ''' OK accepts all changes, so the FTPServers rows become Unchanged and no longer show as
    ''' modifications. Any other result rolls the table back.
    ''' </summary>
    Private Sub UltraButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Dim FTPForm As New FTPServers

        If FTPForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            AppDataSet.FTPServers.AcceptChanges()
        Else
            AppDataSet.FTPServers.RejectChanges()
        End If
        FTPForm.Close()
        FTPForm.Dispose()
    End Sub

    Private Sub UltraTextEditor1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraTextEditor1.EditorButtonClick

    End Sub

    Private Sub WizardExportOptions_CloseFromBack(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs)
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                e.Page = WizardURL
            Case ExportTo.FTP
                e.Page = WizardFTP
        End Select
    End Sub


    ''' <summary>
    ''' Delete removes the grid row without the grid's confirmation prompt. The DirectoryPath button
    ''' opens a folder browser only for local-directory exports. The browser starts at the cell's
    ''' text, and cancelling leaves the cell as it was.
    ''' </summary>
    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridThumbNails.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "Delete"
                e.Cell.Row.Delete(False)
            Case "DirectoryPath"
                Select Case CType(ExportToComboEditor.Value, ExportTo)
                    Case ExportTo.LocalDirectory
                        FolderBrowserDialog1.SelectedPath = e.Cell.Text
                        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            e.Cell.Value = FolderBrowserDialog1.SelectedPath
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Forward route from export options: URL goes straight to Finish and FTP passes through the
    ''' thumbnails page first. LocalDirectory has no case here.
    ''' </summary>
    Private Sub WizardExportOptions_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardExportOptions.CloseFromNext
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                e.Page = WizardFinish
            Case ExportTo.FTP
                e.Page = WizardThumbNails
        End Select
    End Sub

    ''' <summary>
    ''' The thumbnails page is only reached from export options, so Back always returns there.
    ''' </summary>
    Private Sub WizardThumbNails_CloseFromBack(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardThumbNails.CloseFromBack
        e.Page = WizardExportOptions
    End Sub

    ''' <summary>
    ''' Returns to whichever target settings page the start page sent the user to.
    ''' </summary>
    Private Sub WizardExportOptions_CloseFromBack_1(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardExportOptions.CloseFromBack
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                e.Page = WizardURL
            Case ExportTo.FTP
                e.Page = WizardFTP
            Case ExportTo.LocalDirectory
                e.Page = WizardDirectory
        End Select
    End Sub

    Private Sub WizardThumbNails_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardThumbNails.CloseFromNext
        e.Page = WizardFinish
    End Sub

    ''' <summary>
    ''' The three export target pages are siblings, so Back from any of them returns to the start
    ''' page.
    ''' </summary>
    Private Sub Shared_CloseFromBack(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardDirectory.CloseFromBack, WizardURL.CloseFromBack, WizardFTP.CloseFromBack
        e.Page = WizardStart
    End Sub

    ''' <summary>
    ''' All three target pages lead to the same export options page.
    ''' </summary>
    Private Sub Shared_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardURL.CloseFromNext, WizardFTP.CloseFromNext, WizardDirectory.CloseFromNext
        e.Page = WizardExportOptions
    End Sub

    ''' <summary>
    ''' The browser opens at the path already typed, and the text changes only when the user
    ''' confirms a folder.
    ''' </summary>
    Private Sub UltraTextEditor18_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraTextEditor18.EditorButtonClick
        FolderBrowserDialog1.SelectedPath = UltraTextEditor18.Text
        If FolderBrowserDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            UltraTextEditor18.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Refresh repaints the label immediately, so the number follows the slider while it is
    ''' dragged.
    ''' </summary>
    Private Sub UltraTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTrackBar1.ValueChanged
        LblImgQuality.Text = UltraTrackBar1.Value
        LblImgQuality.Refresh()
    End Sub
End Class
