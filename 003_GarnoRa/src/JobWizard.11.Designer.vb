Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the XML page and its "Xml" validation group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardXml()
        '
        'WizardXml
        '
        Me.WizardXml.Controls.Add(Me.UltraGroupBox19)
        Me.WizardXml.Controls.Add(Me.UltraGroupBox8)
        Me.WizardXml.Controls.Add(Me.Header3)
        Me.WizardXml.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardXml.HelpTopic = ""
        Me.WizardXml.IsFinishPage = False
        Me.WizardXml.Name = "WizardXml"
        '
        'Header3
        '
        Me.Header3.CausesValidation = False
        Me.Header3.Description = "Choose where the XML files are saved"
        Me.Header3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header3.Image = My.Resources.Resources.SE48
        Me.Header3.Name = "Header3"
        Me.Header3.Size = New System.Drawing.Size(700, 60)
        Me.Header3.Title = "Export to XML"
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox8.Controls.Add(Me.TxtXmlSaveIn)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(676, 52)
        Me.UltraGroupBox8.Text = "Save In"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(12, 24)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel8.Text = "Folder"
        '
        'TxtXmlSaveIn
        '
        Me.TxtXmlSaveIn.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("Browse") With {.Text = "..."})
        Me.TxtXmlSaveIn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SaveIn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtXmlSaveIn.Location = New System.Drawing.Point(110, 21)
        Me.TxtXmlSaveIn.Name = "TxtXmlSaveIn"
        Me.TxtXmlSaveIn.Size = New System.Drawing.Size(550, 21)
        Me.UltraValidator1.GetValidationSettings(Me.TxtXmlSaveIn).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
        Me.UltraValidator1.GetValidationSettings(Me.TxtXmlSaveIn).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.TxtXmlSaveIn).NotificationSettings.Caption = "Save In"
        Me.UltraValidator1.GetValidationSettings(Me.TxtXmlSaveIn).ValidationGroupKey = "Xml"
        '
        'UltraGroupBox19
        '
        Me.UltraGroupBox19.Controls.Add(Me.ChkSeparateFilesXML)
        Me.UltraGroupBox19.Controls.Add(Me.ChkUseCompactXml)
        Me.UltraGroupBox19.Controls.Add(Me.UltraCheckEditor1)
        Me.UltraGroupBox19.Location = New System.Drawing.Point(12, 124)
        Me.UltraGroupBox19.Name = "UltraGroupBox19"
        Me.UltraGroupBox19.Size = New System.Drawing.Size(676, 100)
        Me.UltraGroupBox19.Text = "XML Options"
        '
        'ChkSeparateFilesXML
        '
        Me.ChkSeparateFilesXML.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "SeparateFiles", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkSeparateFilesXML.Location = New System.Drawing.Point(12, 22)
        Me.ChkSeparateFilesXML.Name = "ChkSeparateFilesXML"
        Me.ChkSeparateFilesXML.Size = New System.Drawing.Size(400, 20)
        Me.ChkSeparateFilesXML.Text = "Create a separate file for each table"
        '
        'ChkUseCompactXml
        '
        Me.ChkUseCompactXml.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "UseXMLAttrubutes", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkUseCompactXml.Location = New System.Drawing.Point(12, 46)
        Me.ChkUseCompactXml.Name = "ChkUseCompactXml"
        Me.ChkUseCompactXml.Size = New System.Drawing.Size(400, 20)
        Me.ChkUseCompactXml.Text = "Compact XML (write the fields as attributes)"
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "OpenFileAfterExport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(12, 70)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(400, 20)
        Me.UltraCheckEditor1.Text = "Open the file after the export"
    End Sub

    'Called by InitializeComponent: the Excel page and its "Excel" validation group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardExcel()
        '
        'WizardExcel
        '
        Me.WizardExcel.Controls.Add(Me.UltraGroupBox13)
        Me.WizardExcel.Controls.Add(Me.Header8)
        Me.WizardExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardExcel.HelpTopic = ""
        Me.WizardExcel.IsFinishPage = False
        Me.WizardExcel.Name = "WizardExcel"
        '
        'Header8
        '
        Me.Header8.CausesValidation = False
        Me.Header8.Description = "Choose where the Excel workbooks are saved"
        Me.Header8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header8.Image = My.Resources.Resources.SE48
        Me.Header8.Name = "Header8"
        Me.Header8.Size = New System.Drawing.Size(700, 60)
        Me.Header8.Title = "Export to Excel"
        '
        'UltraGroupBox13
        '
        Me.UltraGroupBox13.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox13.Controls.Add(Me.TxtExcelSaveIn)
        Me.UltraGroupBox13.Controls.Add(Me.ChkSeparateFilesExcel)
        Me.UltraGroupBox13.Controls.Add(Me.UltraCheckEditor6)
        Me.UltraGroupBox13.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox13.Name = "UltraGroupBox13"
        Me.UltraGroupBox13.Size = New System.Drawing.Size(676, 100)
        Me.UltraGroupBox13.Text = "Save In"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(12, 24)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel11.Text = "Folder"
        '
        'TxtExcelSaveIn
        '
        Me.TxtExcelSaveIn.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("Browse") With {.Text = "..."})
        Me.TxtExcelSaveIn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SaveIn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtExcelSaveIn.Location = New System.Drawing.Point(110, 21)
        Me.TxtExcelSaveIn.Name = "TxtExcelSaveIn"
        Me.TxtExcelSaveIn.Size = New System.Drawing.Size(550, 21)
        Me.UltraValidator1.GetValidationSettings(Me.TxtExcelSaveIn).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
        Me.UltraValidator1.GetValidationSettings(Me.TxtExcelSaveIn).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.TxtExcelSaveIn).NotificationSettings.Caption = "Save In"
        Me.UltraValidator1.GetValidationSettings(Me.TxtExcelSaveIn).ValidationGroupKey = "Excel"
        '
        'ChkSeparateFilesExcel
        '
        Me.ChkSeparateFilesExcel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "SeparateFiles", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkSeparateFilesExcel.Location = New System.Drawing.Point(12, 50)
        Me.ChkSeparateFilesExcel.Name = "ChkSeparateFilesExcel"
        Me.ChkSeparateFilesExcel.Size = New System.Drawing.Size(400, 20)
        Me.ChkSeparateFilesExcel.Text = "Create a separate workbook for each table"
        '
        'UltraCheckEditor6
        '
        Me.UltraCheckEditor6.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "OpenFileAfterExport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor6.Location = New System.Drawing.Point(12, 74)
        Me.UltraCheckEditor6.Name = "UltraCheckEditor6"
        Me.UltraCheckEditor6.Size = New System.Drawing.Size(400, 20)
        Me.UltraCheckEditor6.Text = "Open the workbook after the export"
    End Sub

End Class
