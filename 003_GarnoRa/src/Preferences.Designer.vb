<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Preferences))
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CheckBox2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkUseIEProxy = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PanelProxySettings = New System.Windows.Forms.Panel()
        Me.Label9 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label8 = New Infragistics.Win.Misc.UltraLabel()
        Me.TextBox5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TextBox4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TextBox3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label7 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label6 = New Infragistics.Win.Misc.UltraLabel()
        Me.TextBox2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ChkUseProxy = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GrpSmtp = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtSmtpPort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Button2 = New Infragistics.Win.Misc.UltraButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button3 = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage2.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.ChkUseIEProxy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProxySettings.SuspendLayout()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkUseProxy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GrpSmtp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSmtp.SuspendLayout()
        CType(Me.TxtSmtpPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UltraGroupBox4)
        Me.TabPage2.Controls.Add(Me.UltraGroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(1, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(670, 329)
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.UltraComboEditor1)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(15, 250)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(640, 60)
        Me.UltraGroupBox4.TabIndex = 16
        Me.UltraGroupBox4.Text = "Start Page Content"
        Me.UltraGroupBox4.Visible = False
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "True"
        ValueListItem1.DisplayText = "All Articles"
        ValueListItem2.DataValue = "False"
        ValueListItem2.DisplayText = "Articles specific to Exporter for Sage only"
        Me.UltraComboEditor1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.UltraComboEditor1.Location = New System.Drawing.Point(298, 22)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(248, 21)
        Me.UltraComboEditor1.TabIndex = 16
        Me.UltraComboEditor1.Text = "True"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(23, 26)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(283, 14)
        Me.UltraLabel11.TabIndex = 15
        Me.UltraLabel11.Text = "Select the RSS feed articles to display in the start page."
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox2.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(15, 93)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(640, 151)
        Me.UltraGroupBox2.TabIndex = 15
        Me.UltraGroupBox2.Text = "Simultaneous exports"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(23, 26)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(611, 82)
        Me.UltraLabel9.TabIndex = 15
        Me.UltraLabel9.Text = resources.GetString("UltraLabel9.Text")
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.GarnoRa.My.MySettings.Default, "MaxActiveJobs", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(143, 114)
        Me.UltraNumericEditor1.MaxValue = 100
        Me.UltraNumericEditor1.MinValue = 1
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(70, 21)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.UltraNumericEditor1.TabIndex = 3
        Me.UltraNumericEditor1.Value = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(23, 118)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(114, 14)
        Me.UltraLabel2.TabIndex = 14
        Me.UltraLabel2.Text = "Maximum Active Jobs"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.UltraCheckEditor1)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(640, 75)
        Me.GroupBox7.TabIndex = 2
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.Checked = Global.GarnoRa.My.MySettings.Default.EnableLogging
        Me.UltraCheckEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.GarnoRa.My.MySettings.Default, "EnableLogging", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(23, 42)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(114, 17)
        Me.UltraCheckEditor1.TabIndex = 1
        Me.UltraCheckEditor1.Text = "Enable Logging"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = Global.GarnoRa.My.MySettings.Default.CheckForUpdatesOnStartUp
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.GarnoRa.My.MySettings.Default, "CheckForUpdatesOnStartUp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox2.Location = New System.Drawing.Point(23, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(270, 17)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "Check for updates when application starts"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl2.Controls.Add(Me.GroupBox6)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(670, 329)
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraTextEditor1)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(12, 217)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(640, 108)
        Me.UltraGroupBox3.TabIndex = 17
        Me.UltraGroupBox3.Text = "Browser User Agent"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(15, 19)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(619, 55)
        Me.UltraLabel10.TabIndex = 16
        Me.UltraLabel10.Text = resources.GetString("UltraLabel10.Text")
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 81)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel1.TabIndex = 13
        Me.UltraLabel1.Text = "User Agent"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "HttpUserAgent", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor1.Location = New System.Drawing.Point(79, 77)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(540, 21)
        Me.UltraTextEditor1.TabIndex = 12
        Me.UltraTextEditor1.Text = Global.GarnoRa.My.MySettings.Default.HttpUserAgent
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ChkUseIEProxy)
        Me.GroupBox6.Controls.Add(Me.PanelProxySettings)
        Me.GroupBox6.Controls.Add(Me.ChkUseProxy)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 14)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(640, 197)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.Text = "Proxy Server"
        '
        'ChkUseIEProxy
        '
        Me.ChkUseIEProxy.Checked = Global.GarnoRa.My.MySettings.Default.UseIEProxySettings
        Me.ChkUseIEProxy.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.GarnoRa.My.MySettings.Default, "UseIEProxySettings", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkUseIEProxy.Location = New System.Drawing.Point(112, 19)
        Me.ChkUseIEProxy.Name = "ChkUseIEProxy"
        Me.ChkUseIEProxy.Size = New System.Drawing.Size(271, 17)
        Me.ChkUseIEProxy.TabIndex = 9
        Me.ChkUseIEProxy.Text = "Use Internet Explorer Proxy Settings"
        '
        'PanelProxySettings
        '
        Me.PanelProxySettings.Controls.Add(Me.Label9)
        Me.PanelProxySettings.Controls.Add(Me.Label8)
        Me.PanelProxySettings.Controls.Add(Me.TextBox5)
        Me.PanelProxySettings.Controls.Add(Me.TextBox4)
        Me.PanelProxySettings.Controls.Add(Me.TextBox3)
        Me.PanelProxySettings.Controls.Add(Me.Label7)
        Me.PanelProxySettings.Controls.Add(Me.Label6)
        Me.PanelProxySettings.Controls.Add(Me.TextBox2)
        Me.PanelProxySettings.Location = New System.Drawing.Point(6, 65)
        Me.PanelProxySettings.Name = "PanelProxySettings"
        Me.PanelProxySettings.Size = New System.Drawing.Size(433, 114)
        Me.PanelProxySettings.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(73, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 14)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Port"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(56, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 14)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Domain"
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "ProxyDomain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox5.Location = New System.Drawing.Point(105, 3)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(162, 21)
        Me.TextBox5.TabIndex = 9
        Me.TextBox5.Text = Global.GarnoRa.My.MySettings.Default.ProxyDomain
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "ProxyPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox4.Location = New System.Drawing.Point(105, 29)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(89, 21)
        Me.TextBox4.TabIndex = 8
        Me.TextBox4.Text = Global.GarnoRa.My.MySettings.Default.ProxyPort
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "ProxyPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox3.Location = New System.Drawing.Point(105, 82)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox3.Size = New System.Drawing.Size(162, 21)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Text = Global.GarnoRa.My.MySettings.Default.ProxyPassword
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(48, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 14)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 14)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Username"
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "ProxyUserName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox2.Location = New System.Drawing.Point(105, 56)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(162, 21)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = Global.GarnoRa.My.MySettings.Default.ProxyUserName
        '
        'ChkUseProxy
        '
        Me.ChkUseProxy.Checked = Global.GarnoRa.My.MySettings.Default.UseProxy
        Me.ChkUseProxy.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.GarnoRa.My.MySettings.Default, "UseProxy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkUseProxy.Location = New System.Drawing.Point(112, 42)
        Me.ChkUseProxy.Name = "ChkUseProxy"
        Me.ChkUseProxy.Size = New System.Drawing.Size(181, 17)
        Me.ChkUseProxy.TabIndex = 0
        Me.ChkUseProxy.Text = "Use A Proxy Server"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(670, 329)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.GrpSmtp)
        Me.UltraGroupBox1.Controls.Add(Me.UltraOptionSet1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(640, 296)
        Me.UltraGroupBox1.TabIndex = 3
        Me.UltraGroupBox1.Text = "E-Mail Reports"
        '
        'GrpSmtp
        '
        Me.GrpSmtp.Controls.Add(Me.TxtSmtpPort)
        Me.GrpSmtp.Controls.Add(Me.UltraLabel8)
        Me.GrpSmtp.Controls.Add(Me.UltraTextEditor2)
        Me.GrpSmtp.Controls.Add(Me.UltraLabel7)
        Me.GrpSmtp.Controls.Add(Me.UltraLabel3)
        Me.GrpSmtp.Controls.Add(Me.UltraTextEditor6)
        Me.GrpSmtp.Controls.Add(Me.UltraTextEditor3)
        Me.GrpSmtp.Controls.Add(Me.UltraLabel6)
        Me.GrpSmtp.Controls.Add(Me.UltraLabel4)
        Me.GrpSmtp.Controls.Add(Me.UltraTextEditor5)
        Me.GrpSmtp.Controls.Add(Me.UltraTextEditor4)
        Me.GrpSmtp.Controls.Add(Me.UltraLabel5)
        Me.GrpSmtp.Location = New System.Drawing.Point(16, 88)
        Me.GrpSmtp.Name = "GrpSmtp"
        Me.GrpSmtp.Size = New System.Drawing.Size(353, 184)
        Me.GrpSmtp.TabIndex = 24
        '
        'TxtSmtpPort
        '
        Me.TxtSmtpPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "SmtpPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtSmtpPort.Location = New System.Drawing.Point(105, 37)
        Me.TxtSmtpPort.Name = "TxtSmtpPort"
        Me.TxtSmtpPort.Size = New System.Drawing.Size(44, 21)
        Me.TxtSmtpPort.TabIndex = 24
        Me.TxtSmtpPort.Text = Global.GarnoRa.My.MySettings.Default.SmtpPort
        '
        'UltraLabel8
        '
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(27, 41)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(72, 14)
        Me.UltraLabel8.TabIndex = 25
        Me.UltraLabel8.Text = "SMTP Server"
        '
        'UltraTextEditor2
        '
        Me.UltraTextEditor2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "SmtpServer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor2.Location = New System.Drawing.Point(105, 11)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Size = New System.Drawing.Size(232, 21)
        Me.UltraTextEditor2.TabIndex = 14
        Me.UltraTextEditor2.Text = Global.GarnoRa.My.MySettings.Default.SmtpServer
        '
        'UltraLabel7
        '
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(37, 149)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(62, 14)
        Me.UltraLabel7.TabIndex = 23
        Me.UltraLabel7.Text = "From Email"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(27, 14)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(72, 14)
        Me.UltraLabel3.TabIndex = 15
        Me.UltraLabel3.Text = "SMTP Server"
        '
        'UltraTextEditor6
        '
        Me.UltraTextEditor6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "FromEmail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor6.Location = New System.Drawing.Point(105, 146)
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Size = New System.Drawing.Size(232, 21)
        Me.UltraTextEditor6.TabIndex = 22
        Me.UltraTextEditor6.Text = Global.GarnoRa.My.MySettings.Default.FromEmail
        '
        'UltraTextEditor3
        '
        Me.UltraTextEditor3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "SmtpUser", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor3.Location = New System.Drawing.Point(105, 65)
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(232, 21)
        Me.UltraTextEditor3.TabIndex = 16
        Me.UltraTextEditor3.Text = Global.GarnoRa.My.MySettings.Default.SmtpUser
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(50, 123)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(49, 14)
        Me.UltraLabel6.TabIndex = 21
        Me.UltraLabel6.Text = "To Email"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(36, 68)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(63, 14)
        Me.UltraLabel4.TabIndex = 17
        Me.UltraLabel4.Text = "SMTP User"
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "ToEmail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor5.Location = New System.Drawing.Point(105, 119)
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(232, 21)
        Me.UltraTextEditor5.TabIndex = 20
        Me.UltraTextEditor5.Text = Global.GarnoRa.My.MySettings.Default.ToEmail
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.GarnoRa.My.MySettings.Default, "SmtpPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraTextEditor4.Location = New System.Drawing.Point(105, 92)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(232, 21)
        Me.UltraTextEditor4.TabIndex = 18
        Me.UltraTextEditor4.Text = Global.GarnoRa.My.MySettings.Default.SmtpPassword
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(11, 95)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(88, 14)
        Me.UltraLabel5.TabIndex = 19
        Me.UltraLabel5.Text = "SMTP Password"
        '
        'UltraOptionSet1
        '
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = Global.GarnoRa.My.MySettings.Default.Notifications
        Me.UltraOptionSet1.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", Global.GarnoRa.My.MySettings.Default, "Notifications", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        ValueListItem3.DataValue = "0"
        ValueListItem3.DisplayText = "None"
        ValueListItem4.DataValue = "1"
        ValueListItem4.DisplayText = "Always"
        ValueListItem5.DataValue = "2"
        ValueListItem5.DisplayText = "Only when there are errors"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        Me.UltraOptionSet1.ItemSpacingVertical = 5
        Me.UltraOptionSet1.Location = New System.Drawing.Point(16, 25)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(162, 66)
        Me.UltraOptionSet1.TabIndex = 1
        Me.UltraOptionSet1.Text = "None"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(561, 289)
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(480, 290)
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(584, 361)
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button2.Location = New System.Drawing.Point(495, 372)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "OK"
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button3.Location = New System.Drawing.Point(589, 372)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Cancel"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(5, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl1.Size = New System.Drawing.Size(674, 355)
        Me.TabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.TabPage2
        UltraTab1.Text = "General"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Network"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Notifications"
        Me.TabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(670, 329)
        '
        'Preferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 405)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Text = "Application Preferences"
        Me.TabPage2.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.ChkUseIEProxy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProxySettings.ResumeLayout(False)
        Me.PanelProxySettings.PerformLayout()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkUseProxy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.GrpSmtp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSmtp.ResumeLayout(False)
        Me.GrpSmtp.PerformLayout()
        CType(Me.TxtSmtpPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ChkUseProxy As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Label7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextBox3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TextBox2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PanelProxySettings As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CheckBox2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TextBox4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextBox5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ChkUseIEProxy As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GrpSmtp As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtSmtpPort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
