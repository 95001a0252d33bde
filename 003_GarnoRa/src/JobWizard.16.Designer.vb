Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the e-mail page (mail server, message, attachment format (the
    'FileFormat values the exporters read) and the CSV options used for a CSV attachment).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardEmail()
        '
        'WizardEmail
        '
        Me.WizardEmail.Controls.Add(Me.GrpCsvOptionsEmail)
        Me.WizardEmail.Controls.Add(Me.UltraCheckEditor5)
        Me.WizardEmail.Controls.Add(Me.UltraComboEditor2)
        Me.WizardEmail.Controls.Add(Me.UltraLabel20)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor5)
        Me.WizardEmail.Controls.Add(Me.UltraLabel30)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor4)
        Me.WizardEmail.Controls.Add(Me.UltraLabel28)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor13)
        Me.WizardEmail.Controls.Add(Me.UltraLabel19)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor12)
        Me.WizardEmail.Controls.Add(Me.UltraLabel18)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor11)
        Me.WizardEmail.Controls.Add(Me.UltraLabel17)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor10)
        Me.WizardEmail.Controls.Add(Me.UltraLabel16)
        Me.WizardEmail.Controls.Add(Me.UltraTextEditor9)
        Me.WizardEmail.Controls.Add(Me.UltraLabel15)
        Me.WizardEmail.Controls.Add(Me.Header10)
        Me.WizardEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardEmail.HelpTopic = ""
        Me.WizardEmail.IsFinishPage = False
        Me.WizardEmail.Name = "WizardEmail"
        '
        'Header10
        '
        Me.Header10.CausesValidation = False
        Me.Header10.Description = "Choose the mail server, the message and how the data is attached"
        Me.Header10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header10.Image = My.Resources.Resources.SE48
        Me.Header10.Name = "Header10"
        Me.Header10.Size = New System.Drawing.Size(700, 60)
        Me.Header10.Title = "Export by E-mail"
        '
        'The mail server and the message, a label and an editor per row
        '
        Me.UltraLabel15.Location = New System.Drawing.Point(12, 69)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel15.Text = "SMTP Server"
        Me.UltraTextEditor9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SmtpServer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor9.Location = New System.Drawing.Point(110, 66)
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        Me.UltraTextEditor9.Size = New System.Drawing.Size(230, 21)
        Me.UltraLabel16.Location = New System.Drawing.Point(12, 95)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel16.Text = "User Name"
        Me.UltraTextEditor10.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SmtpUser", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor10.Location = New System.Drawing.Point(110, 92)
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        Me.UltraTextEditor10.Size = New System.Drawing.Size(230, 21)
        Me.UltraLabel17.Location = New System.Drawing.Point(360, 95)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(80, 17)
        Me.UltraLabel17.Text = "Password"
        Me.UltraTextEditor11.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SmtpPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor11.Location = New System.Drawing.Point(450, 92)
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        Me.UltraTextEditor11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.UltraTextEditor11.Size = New System.Drawing.Size(230, 21)
        Me.UltraLabel18.Location = New System.Drawing.Point(12, 121)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel18.Text = "From"
        Me.UltraTextEditor12.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SmtpFrom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor12.Location = New System.Drawing.Point(110, 118)
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        Me.UltraTextEditor12.Size = New System.Drawing.Size(230, 21)
        Me.UltraLabel19.Location = New System.Drawing.Point(360, 121)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(80, 17)
        Me.UltraLabel19.Text = "To"
        Me.UltraTextEditor13.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SmtpTo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor13.Location = New System.Drawing.Point(450, 118)
        Me.UltraTextEditor13.Name = "UltraTextEditor13"
        Me.UltraTextEditor13.Size = New System.Drawing.Size(230, 21)
        Me.UltraLabel28.Location = New System.Drawing.Point(12, 147)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel28.Text = "Subject"
        Me.UltraTextEditor4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "EmailSubject", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor4.Location = New System.Drawing.Point(110, 144)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(570, 21)
        Me.UltraLabel30.Location = New System.Drawing.Point(12, 173)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel30.Text = "Message"
        Me.UltraTextEditor5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "EmailBody", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor5.Location = New System.Drawing.Point(110, 170)
        Me.UltraTextEditor5.Multiline = True
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.UltraTextEditor5.Size = New System.Drawing.Size(570, 60)
        '
        'The attachment: its format (UltraComboEditor2_ValueChanged enables the CSV options for Csv)
        '
        Me.UltraLabel20.Location = New System.Drawing.Point(12, 239)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel20.Text = "Attach As"
        Me.UltraComboEditor2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "FileFormat", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraComboEditor2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor2.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem("Csv", "Csv"), New Infragistics.Win.ValueListItem("Xml", "Xml"), New Infragistics.Win.ValueListItem("Excel", "Excel")})
        Me.UltraComboEditor2.Location = New System.Drawing.Point(110, 236)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(120, 21)
        Me.UltraCheckEditor5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "UploadAsZip", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor5.Location = New System.Drawing.Point(250, 237)
        Me.UltraCheckEditor5.Name = "UltraCheckEditor5"
        Me.UltraCheckEditor5.Size = New System.Drawing.Size(250, 20)
        Me.UltraCheckEditor5.Text = "Zip the attachment"
        '
        'GrpCsvOptionsEmail
        '
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraLabel25)
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraComboEditor5)
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraLabel26)
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraTextEditor2)
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraCheckEditor4)
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraLabel21)
        Me.GrpCsvOptionsEmail.Controls.Add(Me.UltraOptionSet1)
        Me.GrpCsvOptionsEmail.Location = New System.Drawing.Point(12, 266)
        Me.GrpCsvOptionsEmail.Name = "GrpCsvOptionsEmail"
        Me.GrpCsvOptionsEmail.Size = New System.Drawing.Size(676, 100)
        Me.GrpCsvOptionsEmail.Text = "CSV Options"
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraComboEditor5.Name = "UltraComboEditor5"
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraCheckEditor4.Name = "UltraCheckEditor4"
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        LayoutCsvOptions(Me.UltraLabel25, Me.UltraComboEditor5, Me.UltraLabel26, Me.UltraTextEditor2, Me.UltraCheckEditor4, Me.UltraLabel21, Me.UltraOptionSet1)
    End Sub

    'The CSV options of the e-mail and FTP pages: the same Jobs columns and choices as the CSV page.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutCsvOptions(ByVal DelimiterLabel As Infragistics.Win.Misc.UltraLabel, ByVal Delimiter As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal QualifierLabel As Infragistics.Win.Misc.UltraLabel, ByVal Qualifier As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal ForceQualifier As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal EscapeModeLabel As Infragistics.Win.Misc.UltraLabel, ByVal EscapeMode As Infragistics.Win.UltraWinEditors.UltraOptionSet)
        DelimiterLabel.Location = New System.Drawing.Point(12, 24)
        DelimiterLabel.Size = New System.Drawing.Size(90, 17)
        DelimiterLabel.Text = "Delimiter"
        Delimiter.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "CsvDelimiter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Delimiter.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Delimiter.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(",", ","), New Infragistics.Win.ValueListItem(";", ";"), New Infragistics.Win.ValueListItem("Tab", "Tab"), New Infragistics.Win.ValueListItem("|", "|")})
        Delimiter.Location = New System.Drawing.Point(110, 21)
        Delimiter.Size = New System.Drawing.Size(100, 21)
        QualifierLabel.Location = New System.Drawing.Point(12, 50)
        QualifierLabel.Size = New System.Drawing.Size(90, 17)
        QualifierLabel.Text = "Text Qualifier"
        Qualifier.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "CsvTextQualifier", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Qualifier.Location = New System.Drawing.Point(110, 47)
        Qualifier.Size = New System.Drawing.Size(40, 21)
        ForceQualifier.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "CsvForceQualifier", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        ForceQualifier.Location = New System.Drawing.Point(12, 74)
        ForceQualifier.Size = New System.Drawing.Size(300, 20)
        ForceQualifier.Text = "Always put the text qualifier around values"
        EscapeModeLabel.Location = New System.Drawing.Point(330, 24)
        EscapeModeLabel.Size = New System.Drawing.Size(90, 17)
        EscapeModeLabel.Text = "Escape Mode"
        EscapeMode.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "CsvEscapeMode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        EscapeMode.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem("Backslash", "Backslash before qualifiers (\"")"), New Infragistics.Win.ValueListItem("Doubled", "Repeated qualifiers ("""")")})
        EscapeMode.ItemSpacingVertical = 4
        EscapeMode.Location = New System.Drawing.Point(426, 21)
        EscapeMode.Size = New System.Drawing.Size(240, 50)
    End Sub

End Class
