Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the CSV page (folder, format, options and a preview of the
    'format) and its "Csv" validation group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardCsv()
        '
        'WizardCsv
        '
        Me.WizardCsv.Controls.Add(Me.UltraGroupBox3)
        Me.WizardCsv.Controls.Add(Me.UltraGroupBox20)
        Me.WizardCsv.Controls.Add(Me.UltraGroupBox12)
        Me.WizardCsv.Controls.Add(Me.UltraGroupBox11)
        Me.WizardCsv.Controls.Add(Me.Header9)
        Me.WizardCsv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardCsv.HelpTopic = ""
        Me.WizardCsv.IsFinishPage = False
        Me.WizardCsv.Name = "WizardCsv"
        '
        'Header9
        '
        Me.Header9.CausesValidation = False
        Me.Header9.Description = "Choose where the CSV files are saved and how they are written"
        Me.Header9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header9.Image = My.Resources.Resources.SE48
        Me.Header9.Name = "Header9"
        Me.Header9.Size = New System.Drawing.Size(700, 60)
        Me.Header9.Title = "Export to CSV"
        '
        'UltraGroupBox11
        '
        Me.UltraGroupBox11.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox11.Controls.Add(Me.TxtCsvSaveIn)
        Me.UltraGroupBox11.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox11.Name = "UltraGroupBox11"
        Me.UltraGroupBox11.Size = New System.Drawing.Size(676, 52)
        Me.UltraGroupBox11.Text = "Save In"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(12, 24)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel10.Text = "Folder"
        '
        'TxtCsvSaveIn
        '
        Me.TxtCsvSaveIn.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("Browse") With {.Text = "..."})
        Me.TxtCsvSaveIn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SaveIn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtCsvSaveIn.Location = New System.Drawing.Point(110, 21)
        Me.TxtCsvSaveIn.Name = "TxtCsvSaveIn"
        Me.TxtCsvSaveIn.Size = New System.Drawing.Size(550, 21)
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvSaveIn).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvSaveIn).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvSaveIn).NotificationSettings.Caption = "Save In"
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvSaveIn).ValidationGroupKey = "Csv"
        '
        'UltraGroupBox12
        '
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox12.Controls.Add(Me.LstCsvDelimChar)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox12.Controls.Add(Me.TxtCsvQualifier)
        Me.UltraGroupBox12.Controls.Add(Me.ChkCsvForceQualifier)
        Me.UltraGroupBox12.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox12.Controls.Add(Me.OptCsvEscapeMode)
        Me.UltraGroupBox12.Location = New System.Drawing.Point(12, 124)
        Me.UltraGroupBox12.Name = "UltraGroupBox12"
        Me.UltraGroupBox12.Size = New System.Drawing.Size(676, 100)
        Me.UltraGroupBox12.Text = "CSV Format"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(12, 24)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel9.Text = "Delimiter"
        '
        'LstCsvDelimChar (one character each, or the word Tab)
        '
        Me.LstCsvDelimChar.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "CsvDelimiter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LstCsvDelimChar.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstCsvDelimChar.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(",", ","), New Infragistics.Win.ValueListItem(";", ";"), New Infragistics.Win.ValueListItem("Tab", "Tab"), New Infragistics.Win.ValueListItem("|", "|")})
        Me.LstCsvDelimChar.Location = New System.Drawing.Point(110, 21)
        Me.LstCsvDelimChar.Name = "LstCsvDelimChar"
        Me.LstCsvDelimChar.Size = New System.Drawing.Size(100, 21)
        Me.UltraValidator1.GetValidationSettings(Me.LstCsvDelimChar).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.LstCsvDelimChar).NotificationSettings.Caption = "Delimiter"
        Me.UltraValidator1.GetValidationSettings(Me.LstCsvDelimChar).ValidationGroupKey = "Csv"
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(12, 50)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel12.Text = "Text Qualifier"
        '
        'TxtCsvQualifier
        '
        Me.TxtCsvQualifier.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "CsvTextQualifier", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtCsvQualifier.Location = New System.Drawing.Point(110, 47)
        Me.TxtCsvQualifier.Name = "TxtCsvQualifier"
        Me.TxtCsvQualifier.Size = New System.Drawing.Size(40, 21)
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvQualifier).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvQualifier).NotificationSettings.Caption = "Text Qualifier"
        Me.UltraValidator1.GetValidationSettings(Me.TxtCsvQualifier).ValidationGroupKey = "Csv"
        '
        'ChkCsvForceQualifier
        '
        Me.ChkCsvForceQualifier.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "CsvForceQualifier", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkCsvForceQualifier.Location = New System.Drawing.Point(12, 74)
        Me.ChkCsvForceQualifier.Name = "ChkCsvForceQualifier"
        Me.ChkCsvForceQualifier.Size = New System.Drawing.Size(300, 20)
        Me.ChkCsvForceQualifier.Text = "Always put the text qualifier around values"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Location = New System.Drawing.Point(330, 24)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel13.Text = "Escape Mode"
        '
        'OptCsvEscapeMode (index 0 backslashes, index 1 doubled qualifiers, as PreviewCsv reads it)
        '
        Me.OptCsvEscapeMode.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "CsvEscapeMode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OptCsvEscapeMode.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem("Backslash", "Backslash before qualifiers (\"")"), New Infragistics.Win.ValueListItem("Doubled", "Repeated qualifiers ("""")")})
        Me.OptCsvEscapeMode.ItemSpacingVertical = 4
        Me.OptCsvEscapeMode.Location = New System.Drawing.Point(426, 21)
        Me.OptCsvEscapeMode.Name = "OptCsvEscapeMode"
        Me.OptCsvEscapeMode.Size = New System.Drawing.Size(240, 50)
        '
        'UltraGroupBox20
        '
        Me.UltraGroupBox20.Controls.Add(Me.ChkCSVSeparateFiles)
        Me.UltraGroupBox20.Controls.Add(Me.ChkHierarchalFileFormat)
        Me.UltraGroupBox20.Controls.Add(Me.ChkExcludeRelatedColumn)
        Me.UltraGroupBox20.Controls.Add(Me.UltraCheckEditor2)
        Me.UltraGroupBox20.Location = New System.Drawing.Point(12, 230)
        Me.UltraGroupBox20.Name = "UltraGroupBox20"
        Me.UltraGroupBox20.Size = New System.Drawing.Size(330, 116)
        Me.UltraGroupBox20.Text = "CSV Options"
        '
        'ChkCSVSeparateFiles
        '
        Me.ChkCSVSeparateFiles.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "SeparateFiles", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkCSVSeparateFiles.Location = New System.Drawing.Point(12, 22)
        Me.ChkCSVSeparateFiles.Name = "ChkCSVSeparateFiles"
        Me.ChkCSVSeparateFiles.Size = New System.Drawing.Size(310, 20)
        Me.ChkCSVSeparateFiles.Text = "Create a separate file for each table"
        '
        'ChkHierarchalFileFormat
        '
        Me.ChkHierarchalFileFormat.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "HierarchalFiles", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkHierarchalFileFormat.Location = New System.Drawing.Point(12, 44)
        Me.ChkHierarchalFileFormat.Name = "ChkHierarchalFileFormat"
        Me.ChkHierarchalFileFormat.Size = New System.Drawing.Size(310, 20)
        Me.ChkHierarchalFileFormat.Text = "Hierarchal file format (child records after their parent)"
        '
        'ChkExcludeRelatedColumn
        '
        Me.ChkExcludeRelatedColumn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "ExcludeRelatedColumn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkExcludeRelatedColumn.Location = New System.Drawing.Point(12, 66)
        Me.ChkExcludeRelatedColumn.Name = "ChkExcludeRelatedColumn"
        Me.ChkExcludeRelatedColumn.Size = New System.Drawing.Size(310, 20)
        Me.ChkExcludeRelatedColumn.Text = "Leave the related column out of child records"
        '
        'UltraCheckEditor2
        '
        Me.UltraCheckEditor2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "OpenFileAfterExport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor2.Location = New System.Drawing.Point(12, 88)
        Me.UltraCheckEditor2.Name = "UltraCheckEditor2"
        Me.UltraCheckEditor2.Size = New System.Drawing.Size(310, 20)
        Me.UltraCheckEditor2.Text = "Open the file after the export"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.TxtCSVPreview)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(348, 230)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(340, 210)
        Me.UltraGroupBox3.Text = "Preview"
        '
        'TxtCSVPreview
        '
        Me.TxtCSVPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCSVPreview.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.TxtCSVPreview.Name = "TxtCSVPreview"
        Me.TxtCSVPreview.ReadOnly = True
        Me.TxtCSVPreview.WordWrap = False
    End Sub

End Class
