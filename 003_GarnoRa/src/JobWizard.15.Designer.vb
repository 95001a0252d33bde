Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the HTTP page (address, post mode, authentication, options)
    'and its "Url" validation group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardURL()
        '
        'WizardURL
        '
        Me.WizardURL.Controls.Add(Me.UltraGroupBox17)
        Me.WizardURL.Controls.Add(Me.UltraGroupBox7)
        Me.WizardURL.Controls.Add(Me.UltraGroupBox5)
        Me.WizardURL.Controls.Add(Me.UltraGroupBox18)
        Me.WizardURL.Controls.Add(Me.UltraGroupBox6)
        Me.WizardURL.Controls.Add(Me.Header5)
        Me.WizardURL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardURL.HelpTopic = ""
        Me.WizardURL.IsFinishPage = False
        Me.WizardURL.Name = "WizardURL"
        '
        'Header5
        '
        Me.Header5.CausesValidation = False
        Me.Header5.Description = "Choose the address the data is posted to and how it is posted"
        Me.Header5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header5.Image = My.Resources.Resources.SE48
        Me.Header5.Name = "Header5"
        Me.Header5.Size = New System.Drawing.Size(700, 60)
        Me.Header5.Title = "Export to a Web Site (HTTP)"
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Controls.Add(Me.HttpUrl)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(676, 52)
        Me.UltraGroupBox6.Text = "URL"
        '
        'HttpUrl
        '
        Me.HttpUrl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "HttpUrl", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HttpUrl.Location = New System.Drawing.Point(12, 21)
        Me.HttpUrl.Name = "HttpUrl"
        Me.HttpUrl.Size = New System.Drawing.Size(650, 21)
        Me.UltraValidator1.GetValidationSettings(Me.HttpUrl).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
        Me.UltraValidator1.GetValidationSettings(Me.HttpUrl).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.HttpUrl).NotificationSettings.Caption = "URL"
        Me.UltraValidator1.GetValidationSettings(Me.HttpUrl).ValidationGroupKey = "Url"
        '
        'UltraGroupBox18
        '
        Me.UltraGroupBox18.Controls.Add(Me.UltraComboEditor4)
        Me.UltraGroupBox18.Controls.Add(Me.UltraCheckEditor11)
        Me.UltraGroupBox18.Controls.Add(Me.LblHttpPostModeDescription)
        Me.UltraGroupBox18.Location = New System.Drawing.Point(12, 124)
        Me.UltraGroupBox18.Name = "UltraGroupBox18"
        Me.UltraGroupBox18.Size = New System.Drawing.Size(676, 116)
        Me.UltraGroupBox18.Text = "Post Mode"
        '
        'UltraComboEditor4 (the values of HttpPostMode.vb)
        '
        Me.UltraComboEditor4.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "HttpPostMode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraComboEditor4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor4.Items.Add(CInt(HttpPostMode.Individual), "Post each record individually")
        Me.UltraComboEditor4.Items.Add(CInt(HttpPostMode.PostAllRecordsInOneHttpPost), "Post all records in one HTTP post")
        Me.UltraComboEditor4.Items.Add(CInt(HttpPostMode.UploadXmlFile), "Upload an XML file")
        Me.UltraComboEditor4.Items.Add(CInt(HttpPostMode.Zipped), "Upload a zipped XML file")
        Me.UltraComboEditor4.Items.Add(CInt(HttpPostMode.DotNetComppressed), "Upload a GZip compressed XML file (.NET)")
        Me.UltraComboEditor4.Location = New System.Drawing.Point(12, 21)
        Me.UltraComboEditor4.Name = "UltraComboEditor4"
        Me.UltraComboEditor4.Size = New System.Drawing.Size(300, 21)
        Me.UltraValidator1.GetValidationSettings(Me.UltraComboEditor4).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.UltraComboEditor4).NotificationSettings.Caption = "Post Mode"
        Me.UltraValidator1.GetValidationSettings(Me.UltraComboEditor4).ValidationGroupKey = "Url"
        '
        'UltraCheckEditor11 (not offered when each record is posted on its own)
        '
        Me.UltraCheckEditor11.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "HttpDisplayResponse", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor11.Location = New System.Drawing.Point(330, 22)
        Me.UltraCheckEditor11.Name = "UltraCheckEditor11"
        Me.UltraCheckEditor11.Size = New System.Drawing.Size(330, 20)
        Me.UltraCheckEditor11.Text = "Show the server's response"
        '
        'LblHttpPostModeDescription
        '
        Me.LblHttpPostModeDescription.Location = New System.Drawing.Point(12, 48)
        Me.LblHttpPostModeDescription.Name = "LblHttpPostModeDescription"
        Me.LblHttpPostModeDescription.Size = New System.Drawing.Size(650, 62)
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel22)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox5.Controls.Add(Me.HttpUsername)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox5.Controls.Add(Me.HttpPassword)
        Me.UltraGroupBox5.Controls.Add(Me.HttpNTLM)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(12, 246)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(676, 104)
        Me.UltraGroupBox5.Text = "HTTP Authentication"
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Location = New System.Drawing.Point(12, 20)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(650, 28)
        Me.UltraLabel22.Text = "Fill these in only when the web server asks for a user name and password (basic auth" & _
            "entication, or Windows NTLM authentication when ticked)."
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(12, 54)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 17)
        Me.UltraLabel5.Text = "User Name"
        '
        'HttpUsername
        '
        Me.HttpUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "HttpUsername", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HttpUsername.Location = New System.Drawing.Point(110, 51)
        Me.HttpUsername.Name = "HttpUsername"
        Me.HttpUsername.Size = New System.Drawing.Size(200, 21)
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(330, 54)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(80, 17)
        Me.UltraLabel6.Text = "Password"
        '
        'HttpPassword
        '
        Me.HttpPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "HttpPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HttpPassword.Location = New System.Drawing.Point(420, 51)
        Me.HttpPassword.Name = "HttpPassword"
        Me.HttpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.HttpPassword.Size = New System.Drawing.Size(200, 21)
        '
        'HttpNTLM
        '
        Me.HttpNTLM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "HttpNtlmAuth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HttpNTLM.Location = New System.Drawing.Point(110, 78)
        Me.HttpNTLM.Name = "HttpNTLM"
        Me.HttpNTLM.Size = New System.Drawing.Size(300, 20)
        Me.HttpNTLM.Text = "Use NTLM (Windows) authentication"
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Controls.Add(Me.ChkUseHttpErrorResponse)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(12, 356)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(440, 52)
        Me.UltraGroupBox7.Text = "HTTP Options"
        '
        'ChkUseHttpErrorResponse
        '
        Me.ChkUseHttpErrorResponse.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "UseHttpErrorResponse", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkUseHttpErrorResponse.Location = New System.Drawing.Point(12, 22)
        Me.ChkUseHttpErrorResponse.Name = "ChkUseHttpErrorResponse"
        Me.ChkUseHttpErrorResponse.Size = New System.Drawing.Size(420, 20)
        Me.ChkUseHttpErrorResponse.Text = "Read the server's ExportErrors XML response"
        '
        'UltraGroupBox17
        '
        Me.UltraGroupBox17.Controls.Add(Me.HttpReadTimeOutUltraNumericEditor)
        Me.UltraGroupBox17.Location = New System.Drawing.Point(458, 356)
        Me.UltraGroupBox17.Name = "UltraGroupBox17"
        Me.UltraGroupBox17.Size = New System.Drawing.Size(230, 52)
        Me.UltraGroupBox17.Text = "Read Time-Out (seconds)"
        '
        'HttpReadTimeOutUltraNumericEditor
        '
        Me.HttpReadTimeOutUltraNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "HttpReadTimeOut", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HttpReadTimeOutUltraNumericEditor.Location = New System.Drawing.Point(12, 21)
        Me.HttpReadTimeOutUltraNumericEditor.MinValue = 0
        Me.HttpReadTimeOutUltraNumericEditor.Name = "HttpReadTimeOutUltraNumericEditor"
        Me.HttpReadTimeOutUltraNumericEditor.Size = New System.Drawing.Size(100, 21)
        Me.HttpReadTimeOutUltraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
    End Sub

End Class
