Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the Word mail merge page. With joins one document
    '(TxtWordPath, bound to FilePath by WizardWordMailMerge_ShowFromNext), otherwise a document
    'per table in GridWord.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardWordMailMerge()
        Dim TableMapping As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TableMapping", -1)
        Dim TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim IsEnabled As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IsEnabled")
        Dim TableID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableID")
        Dim FilePath As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FilePath")
        '
        'WizardWordMailMerge
        '
        Me.WizardWordMailMerge.Controls.Add(Me.UltraGroupBox16)
        Me.WizardWordMailMerge.Controls.Add(Me.Header6)
        Me.WizardWordMailMerge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardWordMailMerge.HelpTopic = ""
        Me.WizardWordMailMerge.IsFinishPage = False
        Me.WizardWordMailMerge.Name = "WizardWordMailMerge"
        '
        'Header6
        '
        Me.Header6.CausesValidation = False
        Me.Header6.Description = "Choose the Word documents the data is merged into"
        Me.Header6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header6.Image = My.Resources.Resources.SE48
        Me.Header6.Name = "Header6"
        Me.Header6.Size = New System.Drawing.Size(700, 60)
        Me.Header6.Title = "Word Mail Merge"
        '
        'UltraGroupBox16
        '
        Me.UltraGroupBox16.Controls.Add(Me.LblWordSaveIn)
        Me.UltraGroupBox16.Controls.Add(Me.TxtWordPath)
        Me.UltraGroupBox16.Controls.Add(Me.GridWord)
        Me.UltraGroupBox16.Controls.Add(Me.ChkOpenDocsWord)
        Me.UltraGroupBox16.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox16.Name = "UltraGroupBox16"
        Me.UltraGroupBox16.Size = New System.Drawing.Size(676, 300)
        Me.UltraGroupBox16.Text = "Mail Merge Documents"
        '
        'LblWordSaveIn
        '
        Me.LblWordSaveIn.Location = New System.Drawing.Point(12, 24)
        Me.LblWordSaveIn.Name = "LblWordSaveIn"
        Me.LblWordSaveIn.Size = New System.Drawing.Size(90, 17)
        Me.LblWordSaveIn.Text = "Word Document"
        '
        'TxtWordPath ("New" makes an empty document, "Select" picks one)
        '
        Me.TxtWordPath.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("New") With {.Text = "New"})
        Me.TxtWordPath.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("Select") With {.Text = "..."})
        Me.TxtWordPath.Location = New System.Drawing.Point(110, 21)
        Me.TxtWordPath.Name = "TxtWordPath"
        Me.TxtWordPath.Size = New System.Drawing.Size(550, 21)
        '
        'GridWord
        '
        Me.GridWord.DataSource = Me.BsTableMapping
        TableMappingID.Header.VisiblePosition = 0
        TableMappingID.Hidden = True
        JobID.Header.VisiblePosition = 1
        JobID.Hidden = True
        IsEnabled.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IsEnabled.Header.Caption = "Export"
        IsEnabled.Header.VisiblePosition = 2
        IsEnabled.Width = 50
        TableID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TableID.EditorComponent = Me.SageTableUltraComboEditor
        TableID.Header.Caption = "Sage Table"
        TableID.Header.VisiblePosition = 3
        TableID.Width = 200
        FilePath.CellAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.word}
        FilePath.Header.Caption = "Word Document"
        FilePath.Header.VisiblePosition = 4
        FilePath.Width = 380
        TableMapping.Columns.AddRange(New Object() {TableMappingID, JobID, IsEnabled, TableID, FilePath})
        Me.GridWord.DisplayLayout.BandsSerializer.Add(TableMapping)
        Me.GridWord.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridWord.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridWord.DisplayLayout.NewColumnLoadStyle = Infragistics.Win.UltraWinGrid.NewColumnLoadStyle.Hide
        Me.GridWord.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridWord.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridWord.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridWord.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.GridWord.Location = New System.Drawing.Point(12, 50)
        Me.GridWord.Name = "GridWord"
        Me.GridWord.Size = New System.Drawing.Size(650, 210)
        Me.GridWord.Text = "Word Documents"
        '
        'ChkOpenDocsWord
        '
        Me.ChkOpenDocsWord.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "OpenFileAfterExport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkOpenDocsWord.Location = New System.Drawing.Point(12, 268)
        Me.ChkOpenDocsWord.Name = "ChkOpenDocsWord"
        Me.ChkOpenDocsWord.Size = New System.Drawing.Size(400, 20)
        Me.ChkOpenDocsWord.Text = "Open the documents after the merge"
    End Sub

    'Called by InitializeComponent: the finish page.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardFinish()
        '
        'WizardFinish
        '
        Me.WizardFinish.Controls.Add(Me.UltraLabel3)
        Me.WizardFinish.Controls.Add(Me.Header4)
        Me.WizardFinish.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardFinish.HelpTopic = ""
        Me.WizardFinish.IsFinishPage = True
        Me.WizardFinish.Name = "WizardFinish"
        '
        'Header4
        '
        Me.Header4.CausesValidation = False
        Me.Header4.Description = "Click the finish button to save changes."
        Me.Header4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header4.Image = My.Resources.Resources.SE48
        Me.Header4.Name = "Header4"
        Me.Header4.Size = New System.Drawing.Size(700, 60)
        Me.Header4.Title = "Finished"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(24, 80)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(640, 60)
        Me.UltraLabel3.Text = "You have completed the job editor wizard, to review/change your setting use the """ & _
            "Back"" button, to save your settings click the ""Finish"" button or to discard your c" & _
            "hanges click the ""Cancel"" button."
    End Sub

End Class
