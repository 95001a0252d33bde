Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the start page (job name, category, Sage connection, export
    'target and file name expression) and its "General" validation group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardStart()
        '
        'WizardStart
        '
        Me.WizardStart.Controls.Add(Me.UltraGroupBox9)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox4)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox2)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox1)
        Me.WizardStart.Controls.Add(Me.Header1)
        Me.WizardStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardStart.HelpTopic = ""
        Me.WizardStart.IsFinishPage = False
        Me.WizardStart.Name = "WizardStart"
        '
        'Header1
        '
        Me.Header1.CausesValidation = False
        Me.Header1.Description = "General Settings"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Image = My.Resources.Resources.SE48
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(700, 60)
        Me.Header1.Title = "Export Data"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Controls.Add(Me.JobName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.JobCategoryUltraComboEditor)
        Me.UltraGroupBox1.Controls.Add(Me.BtnCategories)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox1.Controls.Add(Me.TxtDescription)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCheckEditor3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCheckEditor10)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(676, 140)
        Me.UltraGroupBox1.Text = "Job Details"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 17)
        Me.Label14.Text = "Name"
        '
        'JobName
        '
        Me.JobName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "JobName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JobName.Location = New System.Drawing.Point(110, 21)
        Me.JobName.Name = "JobName"
        Me.JobName.Size = New System.Drawing.Size(300, 21)
        Me.JobName.TabIndex = 0
        Me.UltraValidator1.GetValidationSettings(Me.JobName).DataType = GetType(String)
        Me.UltraValidator1.GetValidationSettings(Me.JobName).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
        Me.UltraValidator1.GetValidationSettings(Me.JobName).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.JobName).NotificationSettings.Caption = "Job Name"
        Me.UltraValidator1.GetValidationSettings(Me.JobName).NotificationSettings.Text = "Required"
        Me.UltraValidator1.GetValidationSettings(Me.JobName).ValidationGroupKey = "General"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 50)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel1.Text = "Category"
        '
        'JobCategoryUltraComboEditor
        '
        Me.JobCategoryUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "CategoryID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JobCategoryUltraComboEditor.DataSource = Me.BsJobCategories
        Me.JobCategoryUltraComboEditor.DisplayMember = "CategoryName"
        Me.JobCategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.JobCategoryUltraComboEditor.Location = New System.Drawing.Point(110, 47)
        Me.JobCategoryUltraComboEditor.Name = "JobCategoryUltraComboEditor"
        Me.JobCategoryUltraComboEditor.Size = New System.Drawing.Size(220, 21)
        Me.JobCategoryUltraComboEditor.TabIndex = 1
        Me.UltraValidator1.GetValidationSettings(Me.JobCategoryUltraComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.JobCategoryUltraComboEditor).NotificationSettings.Caption = "Category"
        Me.UltraValidator1.GetValidationSettings(Me.JobCategoryUltraComboEditor).ValidationGroupKey = "General"
        Me.JobCategoryUltraComboEditor.ValueMember = "CategoryID"
        '
        'BtnCategories
        '
        Me.BtnCategories.Location = New System.Drawing.Point(336, 46)
        Me.BtnCategories.Name = "BtnCategories"
        Me.BtnCategories.Size = New System.Drawing.Size(75, 23)
        Me.BtnCategories.Text = "Add/Edit"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(12, 76)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel14.Text = "Description"
        '
        'TxtDescription
        '
        Me.TxtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "Description", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtDescription.Location = New System.Drawing.Point(110, 73)
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescription.Size = New System.Drawing.Size(550, 36)
        '
        'UltraCheckEditor3
        '
        Me.UltraCheckEditor3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "JobEnabled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor3.Location = New System.Drawing.Point(110, 114)
        Me.UltraCheckEditor3.Name = "UltraCheckEditor3"
        Me.UltraCheckEditor3.Size = New System.Drawing.Size(120, 20)
        Me.UltraCheckEditor3.Text = "Enabled"
        '
        'UltraCheckEditor10
        '
        Me.UltraCheckEditor10.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "EnabledLogging", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor10.Location = New System.Drawing.Point(240, 114)
        Me.UltraCheckEditor10.Name = "UltraCheckEditor10"
        Me.UltraCheckEditor10.Size = New System.Drawing.Size(300, 20)
        Me.UltraCheckEditor10.Text = "Log each step of the export (when logging is on)"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.LstSageConnections)
        Me.UltraGroupBox2.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 212)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(676, 52)
        Me.UltraGroupBox2.Text = "Sage"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 24)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel2.Text = "Connection"
        '
        'LstSageConnections
        '
        Me.LstSageConnections.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "SageConnectionID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LstSageConnections.DataSource = Me.BsSageConnections
        Me.LstSageConnections.DisplayMember = "SageCompany"
        Me.LstSageConnections.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstSageConnections.Location = New System.Drawing.Point(110, 21)
        Me.LstSageConnections.Name = "LstSageConnections"
        Me.LstSageConnections.Size = New System.Drawing.Size(300, 21)
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).NotificationSettings.Caption = "Sage Connection"
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).ValidationGroupKey = "General"
        Me.LstSageConnections.ValueMember = "SageConnectionID"
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(416, 20)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton1.Text = "Add/Edit"
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.ExportToComboEditor)
        Me.UltraGroupBox4.Controls.Add(Me.LstExtension)
        Me.UltraGroupBox4.Controls.Add(Me.UltraCheckEditor8)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(12, 270)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(676, 78)
        Me.UltraGroupBox4.Text = "Export To"
        '
        'ExportToComboEditor (the values of ExportTo.vb; LocalDirectory has no data export)
        '
        Me.ExportToComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "ExportTo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ExportToComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.Csv), "Csv").Appearance.Image = My.Resources.Resources.csv
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.XML), "Xml").Appearance.Image = My.Resources.Resources.Xml
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.Excel), "Excel").Appearance.Image = My.Resources.Resources.Excel
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.Database), "Database").Appearance.Image = My.Resources.Resources.DB16
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.WordMailMerge), "Word Mail Merge").Appearance.Image = My.Resources.Resources.word
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.URL), "Http").Appearance.Image = My.Resources.Resources.IE
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.Email), "Email").Appearance.Image = My.Resources.Resources.Email1
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.FTP), "FTP").Appearance.Image = My.Resources.Resources.ftp
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.OrderImporter), "Order Importer").Appearance.Image = My.Resources.Resources.SOI
        Me.ExportToComboEditor.Items.Add(CInt(ExportTo.Extension), "Extension").Appearance.Image = My.Resources.Resources.NewFile
        Me.ExportToComboEditor.Location = New System.Drawing.Point(12, 21)
        Me.ExportToComboEditor.Name = "ExportToComboEditor"
        Me.ExportToComboEditor.Size = New System.Drawing.Size(220, 21)
        Me.UltraValidator1.GetValidationSettings(Me.ExportToComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.ExportToComboEditor).NotificationSettings.Caption = "Export To"
        Me.UltraValidator1.GetValidationSettings(Me.ExportToComboEditor).ValidationGroupKey = "General"
        '
        'LstExtension (filled and bound to Extension in Load)
        '
        Me.LstExtension.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstExtension.Location = New System.Drawing.Point(238, 21)
        Me.LstExtension.Name = "LstExtension"
        Me.LstExtension.Size = New System.Drawing.Size(300, 21)
        Me.LstExtension.Visible = False
        '
        'UltraCheckEditor8
        '
        Me.UltraCheckEditor8.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "ShowExportPreview", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor8.Location = New System.Drawing.Point(12, 50)
        Me.UltraCheckEditor8.Name = "UltraCheckEditor8"
        Me.UltraCheckEditor8.Size = New System.Drawing.Size(300, 20)
        Me.UltraCheckEditor8.Text = "Preview the data on export"
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Controls.Add(Me.FileNameExpressionUltraTextEditor)
        Me.UltraGroupBox9.Controls.Add(Me.LblFileExtension)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(12, 354)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(676, 52)
        Me.UltraGroupBox9.Text = "File Name"
        '
        'FileNameExpressionUltraTextEditor ("FieldChooser" shows the FileNameBuilder menu)
        '
        Me.FileNameExpressionUltraTextEditor.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("FieldChooser") With {.Text = "..."})
        Me.FileNameExpressionUltraTextEditor.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("Default") With {.Text = "Default"})
        Me.FileNameExpressionUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "FileNameExpression", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FileNameExpressionUltraTextEditor.Location = New System.Drawing.Point(12, 21)
        Me.FileNameExpressionUltraTextEditor.Name = "FileNameExpressionUltraTextEditor"
        Me.FileNameExpressionUltraTextEditor.Size = New System.Drawing.Size(450, 21)
        '
        'LblFileExtension
        '
        Me.LblFileExtension.Location = New System.Drawing.Point(468, 24)
        Me.LblFileExtension.Name = "LblFileExtension"
        Me.LblFileExtension.Size = New System.Drawing.Size(196, 17)
        Me.LblFileExtension.Text = ".csv"
    End Sub

End Class
