<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JobWizardImages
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
        Me.components = New System.ComponentModel.Container()
        Dim Label1 As System.Windows.Forms.Label
        Dim MaxImageWidthLabel As System.Windows.Forms.Label
        Dim MaxImageHeightLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JobWizardImages))
        Dim Label3 As System.Windows.Forms.Label
        Dim GeneralValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("General")
        Dim SageValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Sage")
        Dim XmlValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Xml")
        Dim UrlValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Url")
        Dim CsvValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Csv")
        Dim DatabaseValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Database")
        Dim WordValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Word")
        Dim ExcelValidationGroup As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Excel")
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ImageThumbnails As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ImageThumbnails", -1)
        Dim ThumbID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ThumbID")
        Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim DirectoryPath As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DirectoryPath")
        Dim MaxWidth As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaxWidth")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ImgCompressionLevel As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImgCompressionLevel")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim MaxHeight As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaxHeight")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Delete", 0)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SageSchema1 = New SageSchema()
        Me.UltraValidator1 = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.HttpUrl = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New GarnoRa.DataDataSet()
        Me.ExportToComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LstSageConnections = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BsSageConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.JobCategoryUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BsJobCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.JobName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.BsFTPConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Wizard1 = New NorvatorUI.Wizard.Wizard()
        Me.WizardStart = New NorvatorUI.Wizard.WizardPage()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraCheckEditor8 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraCheckEditor3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.BtnCategories = New Infragistics.Win.Misc.UltraButton()
        Me.Label14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Header1 = New NorvatorUI.Wizard.Header()
        Me.WizardURL = New NorvatorUI.Wizard.WizardPage()
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkUseHttpErrorResponse = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.HttpPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.HttpNTLM = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.HttpUsername = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.Header5 = New NorvatorUI.Wizard.Header()
        Me.WizardFTP = New NorvatorUI.Wizard.WizardPage()
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.LstFtpConnection = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Header11 = New NorvatorUI.Wizard.Header()
        Me.WizardDirectory = New NorvatorUI.Wizard.WizardPage()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraTextEditor18 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.Header6 = New NorvatorUI.Wizard.Header()
        Me.WizardExportOptions = New NorvatorUI.Wizard.WizardPage()
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblImgQuality = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.MaxImageWidthUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.MaxImageHeightUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Header2 = New NorvatorUI.Wizard.Header()
        Me.WizardFinish = New NorvatorUI.Wizard.WizardPage()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Header4 = New NorvatorUI.Wizard.Header()
        Me.WizardThumbNails = New NorvatorUI.Wizard.WizardPage()
        Me.GrpThumbNails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridThumbNails = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BsThumbnails = New System.Windows.Forms.BindingSource(Me.components)
        Me.Header3 = New NorvatorUI.Wizard.Header()
        Label1 = New System.Windows.Forms.Label()
        MaxImageWidthLabel = New System.Windows.Forms.Label()
        MaxImageHeightLabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        CType(Me.SageSchema1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HttpUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportToComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstSageConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsSageConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobCategoryUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsJobCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsFTPConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard1.SuspendLayout()
        Me.WizardStart.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraCheckEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TxtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardURL.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.ChkUseHttpErrorResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.HttpPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HttpNTLM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HttpUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardFTP.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.LstFtpConnection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardDirectory.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraTextEditor18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardExportOptions.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RestrictImagesWithWebPublishFlagUltraCheckEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxImageWidthUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxImageHeightUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardFinish.SuspendLayout()
        Me.WizardThumbNails.SuspendLayout()
        CType(Me.GrpThumbNails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpThumbNails.SuspendLayout()
        CType(Me.GridThumbNails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsThumbnails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(57, 36)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(58, 13)
        Label1.TabIndex = 12
        Label1.Text = "Export To:"
        '
        'MaxImageWidthLabel
        '
        MaxImageWidthLabel.AutoSize = True
        MaxImageWidthLabel.Location = New System.Drawing.Point(22, 121)
        MaxImageWidthLabel.Name = "MaxImageWidthLabel"
        MaxImageWidthLabel.Size = New System.Drawing.Size(58, 13)
        MaxImageWidthLabel.TabIndex = 11
        MaxImageWidthLabel.Text = "Max Width"
        '
        'MaxImageHeightLabel
        '
        MaxImageHeightLabel.AutoSize = True
        MaxImageHeightLabel.Location = New System.Drawing.Point(19, 149)
        MaxImageHeightLabel.Name = "MaxImageHeightLabel"
        MaxImageHeightLabel.Size = New System.Drawing.Size(61, 13)
        MaxImageHeightLabel.TabIndex = 12
        MaxImageHeightLabel.Text = "Max Height"
        '
        'Label2
        '
        Label2.Location = New System.Drawing.Point(19, 70)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(636, 41)
        Label2.TabIndex = 15
        Label2.Text = resources.GetString("Label2.Text")
        '
        'Label3
        '
        Label3.Location = New System.Drawing.Point(19, 178)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(636, 41)
        Label3.TabIndex = 17
        Label3.Text = resources.GetString("Label3.Text")
        '
        'SageSchema1
        '
        Me.SageSchema1.DataSetName = "SageSchema"
        Me.SageSchema1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UltraValidator1
        '
        Me.UltraValidator1.ErrorImageBlinkRate = 500
        Me.UltraValidator1.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.None
        Me.UltraValidator1.NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.IconWithPopup
        Me.UltraValidator1.NotificationSettings.Image = My.Resources.Resources._Error
        GeneralValidationGroup.Key = "General"
        SageValidationGroup.Key = "Sage"
        XmlValidationGroup.Key = "Xml"
        UrlValidationGroup.Key = "Url"
        CsvValidationGroup.Key = "Csv"
        DatabaseValidationGroup.Key = "Database"
        WordValidationGroup.Key = "Word"
        ExcelValidationGroup.Key = "Excel"
        Me.UltraValidator1.ValidationGroups.Add(GeneralValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(SageValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(XmlValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(UrlValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(CsvValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(DatabaseValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(WordValidationGroup)
        Me.UltraValidator1.ValidationGroups.Add(ExcelValidationGroup)
        '
        'HttpUrl
        '
        Me.HttpUrl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "HttpUrl", True))
        Me.HttpUrl.Location = New System.Drawing.Point(16, 22)
        Me.HttpUrl.Name = "HttpUrl"
        Me.HttpUrl.Size = New System.Drawing.Size(628, 22)
        Me.HttpUrl.TabIndex = 11
        Me.UltraValidator1.GetValidationSettings(Me.HttpUrl).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.HttpUrl).ValidationGroupKey = "Url"
        '
        'JobsBindingSource
        '
        Me.JobsBindingSource.DataMember = "Jobs"
        Me.JobsBindingSource.DataSource = Me.DataDataSet
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ExportToComboEditor
        '
        Me.ExportToComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "ExportTo", True))
        Me.ExportToComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Appearance11.Image = My.Resources.Resources.FolderClosed
        ValueListItem1.Appearance = Appearance11
        ValueListItem1.DataValue = "9"
        ValueListItem1.DisplayText = "Directory"
        Appearance12.Image = My.Resources.Resources.IE
        ValueListItem2.Appearance = Appearance12
        ValueListItem2.DataValue = "1"
        ValueListItem2.DisplayText = "Http"
        Appearance13.Image = My.Resources.Resources.ftp
        ValueListItem3.Appearance = Appearance13
        ValueListItem3.DataValue = "8"
        ValueListItem3.DisplayText = "FTP"
        Me.ExportToComboEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.ExportToComboEditor.Location = New System.Drawing.Point(121, 30)
        Me.ExportToComboEditor.Name = "ExportToComboEditor"
        Me.ExportToComboEditor.Size = New System.Drawing.Size(212, 22)
        Me.ExportToComboEditor.TabIndex = 13
        Me.UltraValidator1.GetValidationSettings(Me.ExportToComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.ExportToComboEditor).ValidationGroupKey = "General"
        '
        'LstSageConnections
        '
        Me.LstSageConnections.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "SageConnectionID", True))
        Me.LstSageConnections.DataSource = Me.BsSageConnections
        Me.LstSageConnections.DisplayMember = "SageCompany"
        Me.LstSageConnections.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstSageConnections.Location = New System.Drawing.Point(121, 29)
        Me.LstSageConnections.Name = "LstSageConnections"
        Me.LstSageConnections.Size = New System.Drawing.Size(383, 22)
        Me.LstSageConnections.TabIndex = 7
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).ValidationGroupKey = "General"
        Me.LstSageConnections.ValueMember = "SageConnectionID"
        '
        'BsSageConnections
        '
        Me.BsSageConnections.DataMember = "SageConnections"
        Me.BsSageConnections.DataSource = Me.DataDataSet
        '
        'JobCategoryUltraComboEditor
        '
        Me.JobCategoryUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "CategoryID", True))
        Me.JobCategoryUltraComboEditor.DataSource = Me.BsJobCategories
        Me.JobCategoryUltraComboEditor.DisplayMember = "CategoryName"
        Me.JobCategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.JobCategoryUltraComboEditor.Location = New System.Drawing.Point(400, 26)
        Me.JobCategoryUltraComboEditor.Name = "JobCategoryUltraComboEditor"
        Me.JobCategoryUltraComboEditor.Size = New System.Drawing.Size(160, 22)
        Me.JobCategoryUltraComboEditor.TabIndex = 12
        Me.UltraValidator1.GetValidationSettings(Me.JobCategoryUltraComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.JobCategoryUltraComboEditor).ValidationGroupKey = "General"
        Me.JobCategoryUltraComboEditor.ValueMember = "CategoryID"
        '
        'BsJobCategories
        '
        Me.BsJobCategories.DataMember = "JobCategories"
        Me.BsJobCategories.DataSource = Me.DataDataSet
        '
        'JobName
        '
        Me.JobName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "JobName", True))
        Me.JobName.Location = New System.Drawing.Point(95, 26)
        Me.JobName.Name = "JobName"
        Me.JobName.Size = New System.Drawing.Size(166, 22)
        Me.JobName.TabIndex = 1
        Me.UltraValidator1.GetValidationSettings(Me.JobName).DataType = GetType(String)
        Me.UltraValidator1.GetValidationSettings(Me.JobName).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NotAllowEmptyOrWhiteSpace
        Me.UltraValidator1.GetValidationSettings(Me.JobName).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.JobName).NotificationSettings.Caption = "Job Name"
        Me.UltraValidator1.GetValidationSettings(Me.JobName).NotificationSettings.Text = "Required"
        Me.UltraValidator1.GetValidationSettings(Me.JobName).ValidationGroupKey = "General"
        '
        'BsFTPConnections
        '
        Me.BsFTPConnections.DataMember = "FTPServers"
        Me.BsFTPConnections.DataSource = Me.DataDataSet
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "doc"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Wizard1
        '
        Me.Wizard1.Controls.Add(Me.WizardFinish)
        Me.Wizard1.Controls.Add(Me.WizardThumbNails)
        Me.Wizard1.Controls.Add(Me.WizardExportOptions)
        Me.Wizard1.Controls.Add(Me.WizardDirectory)
        Me.Wizard1.Controls.Add(Me.WizardFTP)
        Me.Wizard1.Controls.Add(Me.WizardURL)
        Me.Wizard1.Controls.Add(Me.WizardStart)
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.Pages.AddRange(New NorvatorUI.Wizard.WizardPage() {Me.WizardStart, Me.WizardURL, Me.WizardFTP, Me.WizardDirectory, Me.WizardExportOptions, Me.WizardThumbNails, Me.WizardFinish})
        Me.Wizard1.Size = New System.Drawing.Size(685, 457)
        Me.Wizard1.TabIndex = 10
        '
        'WizardStart
        '
        Me.WizardStart.Controls.Add(Me.UltraGroupBox4)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox2)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox1)
        Me.WizardStart.Controls.Add(Me.Header1)
        Me.WizardStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardStart.HelpTopic = ""
        Me.WizardStart.IsFinishPage = False
        Me.WizardStart.Location = New System.Drawing.Point(0, 0)
        Me.WizardStart.Name = "WizardStart"
        Me.WizardStart.Size = New System.Drawing.Size(685, 409)
        Me.WizardStart.TabIndex = 1
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.UltraCheckEditor8)
        Me.UltraGroupBox4.Controls.Add(Me.ExportToComboEditor)
        Me.UltraGroupBox4.Controls.Add(Label1)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(12, 311)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(661, 89)
        Me.UltraGroupBox4.TabIndex = 14
        Me.UltraGroupBox4.Text = "Export Format"
        '
        'UltraCheckEditor8
        '
        Me.UltraCheckEditor8.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "ShowExportPreview", True))
        Me.UltraCheckEditor8.Location = New System.Drawing.Point(121, 58)
        Me.UltraCheckEditor8.Name = "UltraCheckEditor8"
        Me.UltraCheckEditor8.Size = New System.Drawing.Size(212, 20)
        Me.UltraCheckEditor8.TabIndex = 15
        Me.UltraCheckEditor8.Text = "Preview the data on export"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.LstSageConnections)
        Me.UltraGroupBox2.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 230)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(661, 75)
        Me.UltraGroupBox2.TabIndex = 13
        Me.UltraGroupBox2.Text = "Sage"
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(510, 29)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 20)
        Me.UltraButton1.TabIndex = 8
        Me.UltraButton1.Text = "Add/Edit"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(55, 32)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(60, 15)
        Me.UltraLabel2.TabIndex = 11
        Me.UltraLabel2.Text = "Connection"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox1.Controls.Add(Me.TxtDescription)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCheckEditor3)
        Me.UltraGroupBox1.Controls.Add(Me.JobCategoryUltraComboEditor)
        Me.UltraGroupBox1.Controls.Add(Me.BtnCategories)
        Me.UltraGroupBox1.Controls.Add(Me.JobName)
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(661, 158)
        Me.UltraGroupBox1.TabIndex = 12
        Me.UltraGroupBox1.Text = "Job Details"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.Location = New System.Drawing.Point(29, 54)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(60, 15)
        Me.UltraLabel14.TabIndex = 18
        Me.UltraLabel14.Text = "Description"
        '
        'TxtDescription
        '
        Me.TxtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "Description", True))
        Me.TxtDescription.Location = New System.Drawing.Point(95, 54)
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.TxtDescription.Size = New System.Drawing.Size(546, 71)
        Me.TxtDescription.TabIndex = 17
        '
        'UltraCheckEditor3
        '
        Me.UltraCheckEditor3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "JobEnabled", True))
        Me.UltraCheckEditor3.Location = New System.Drawing.Point(95, 131)
        Me.UltraCheckEditor3.Name = "UltraCheckEditor3"
        Me.UltraCheckEditor3.Size = New System.Drawing.Size(89, 20)
        Me.UltraCheckEditor3.TabIndex = 16
        Me.UltraCheckEditor3.Text = "Enabled"
        '
        'BtnCategories
        '
        Me.BtnCategories.Location = New System.Drawing.Point(566, 26)
        Me.BtnCategories.Name = "BtnCategories"
        Me.BtnCategories.Size = New System.Drawing.Size(75, 22)
        Me.BtnCategories.TabIndex = 12
        Me.BtnCategories.Text = "Add/Edit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(56, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Name"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(345, 29)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(49, 15)
        Me.UltraLabel1.TabIndex = 13
        Me.UltraLabel1.Text = "Category"
        '
        'Header1
        '
        Me.Header1.BackColor = System.Drawing.SystemColors.Control
        Me.Header1.CausesValidation = False
        Me.Header1.Description = "General Settings"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Image = My.Resources.Resources.SE48
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(685, 60)
        Me.Header1.TabIndex = 9
        Me.Header1.Title = "Export Product Images"
        '
        'WizardURL
        '
        Me.WizardURL.Controls.Add(Me.UltraGroupBox7)
        Me.WizardURL.Controls.Add(Me.UltraGroupBox6)
        Me.WizardURL.Controls.Add(Me.UltraGroupBox5)
        Me.WizardURL.Controls.Add(Me.Header5)
        Me.WizardURL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardURL.HelpTopic = ""
        Me.WizardURL.IsFinishPage = False
        Me.WizardURL.Location = New System.Drawing.Point(0, 0)
        Me.WizardURL.Name = "WizardURL"
        Me.WizardURL.Size = New System.Drawing.Size(685, 409)
        Me.WizardURL.TabIndex = 9
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Controls.Add(Me.ChkUseHttpErrorResponse)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(12, 131)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(660, 60)
        Me.UltraGroupBox7.TabIndex = 24
        Me.UltraGroupBox7.Text = "HTTP Options"
        '
        'ChkUseHttpErrorResponse
        '
        Me.ChkUseHttpErrorResponse.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "UseHttpErrorResponse", True))
        Me.ChkUseHttpErrorResponse.Location = New System.Drawing.Point(16, 26)
        Me.ChkUseHttpErrorResponse.Name = "ChkUseHttpErrorResponse"
        Me.ChkUseHttpErrorResponse.Size = New System.Drawing.Size(161, 20)
        Me.ChkUseHttpErrorResponse.TabIndex = 22
        Me.ChkUseHttpErrorResponse.Text = "Use Http Error Response"
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Controls.Add(Me.HttpUrl)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(660, 59)
        Me.UltraGroupBox6.TabIndex = 23
        Me.UltraGroupBox6.Text = "URL"
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel22)
        Me.UltraGroupBox5.Controls.Add(Me.HttpPassword)
        Me.UltraGroupBox5.Controls.Add(Me.HttpNTLM)
        Me.UltraGroupBox5.Controls.Add(Me.HttpUsername)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(12, 197)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(660, 158)
        Me.UltraGroupBox5.TabIndex = 21
        Me.UltraGroupBox5.Text = "HTTP Authentication"
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Location = New System.Drawing.Point(16, 21)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(638, 71)
        Me.UltraLabel22.TabIndex = 21
        Me.UltraLabel22.Text = resources.GetString("UltraLabel22.Text")
        '
        'HttpPassword
        '
        Me.HttpPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "HttpPassword", True))
        Me.HttpPassword.Location = New System.Drawing.Point(344, 101)
        Me.HttpPassword.Name = "HttpPassword"
        Me.HttpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.HttpPassword.Size = New System.Drawing.Size(170, 22)
        Me.HttpPassword.TabIndex = 15
        '
        'HttpNTLM
        '
        Me.HttpNTLM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "HttpNtlmAuth", True))
        Me.HttpNTLM.Location = New System.Drawing.Point(73, 130)
        Me.HttpNTLM.Name = "HttpNTLM"
        Me.HttpNTLM.Size = New System.Drawing.Size(366, 20)
        Me.HttpNTLM.TabIndex = 20
        Me.HttpNTLM.Text = "NTLM Authentication (Integrated Windows Authentication)"
        '
        'HttpUsername
        '
        Me.HttpUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "HttpUsername", True))
        Me.HttpUsername.Location = New System.Drawing.Point(73, 102)
        Me.HttpUsername.Name = "HttpUsername"
        Me.HttpUsername.Size = New System.Drawing.Size(170, 22)
        Me.HttpUsername.TabIndex = 13
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(16, 105)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(56, 15)
        Me.UltraLabel5.TabIndex = 14
        Me.UltraLabel5.Text = "Username"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(287, 104)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(54, 15)
        Me.UltraLabel6.TabIndex = 16
        Me.UltraLabel6.Text = "Password"
        '
        'Header5
        '
        Me.Header5.BackColor = System.Drawing.SystemColors.Control
        Me.Header5.CausesValidation = False
        Me.Header5.Description = "Define the URL connection settings and how you want the data posted"
        Me.Header5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header5.Image = My.Resources.Resources.SE48
        Me.Header5.Location = New System.Drawing.Point(0, 0)
        Me.Header5.Name = "Header5"
        Me.Header5.Size = New System.Drawing.Size(685, 60)
        Me.Header5.TabIndex = 10
        Me.Header5.Title = "Export Product Images to Web URL"
        '
        'WizardFTP
        '
        Me.WizardFTP.Controls.Add(Me.UltraGroupBox8)
        Me.WizardFTP.Controls.Add(Me.Header11)
        Me.WizardFTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardFTP.HelpTopic = ""
        Me.WizardFTP.IsFinishPage = False
        Me.WizardFTP.Location = New System.Drawing.Point(0, 0)
        Me.WizardFTP.Name = "WizardFTP"
        Me.WizardFTP.Size = New System.Drawing.Size(685, 409)
        Me.WizardFTP.TabIndex = 15
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox8.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox8.Controls.Add(Me.LstFtpConnection)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox8.Controls.Add(Me.UltraTextEditor1)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(661, 97)
        Me.UltraGroupBox8.TabIndex = 20
        Me.UltraGroupBox8.Text = "FTP Settings"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(21, 33)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(86, 15)
        Me.UltraLabel8.TabIndex = 49
        Me.UltraLabel8.Text = "FTP Connection"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(423, 30)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(75, 20)
        Me.UltraButton2.TabIndex = 48
        Me.UltraButton2.Text = "Add/Edit"
        '
        'LstFtpConnection
        '
        Me.LstFtpConnection.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "FTPConnectionID", True))
        Me.LstFtpConnection.DataSource = Me.BsFTPConnections
        Me.LstFtpConnection.DisplayMember = "Server"
        Me.LstFtpConnection.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstFtpConnection.Location = New System.Drawing.Point(109, 29)
        Me.LstFtpConnection.Name = "LstFtpConnection"
        Me.LstFtpConnection.Size = New System.Drawing.Size(308, 22)
        Me.LstFtpConnection.TabIndex = 47
        Me.LstFtpConnection.ValueMember = "FTPConnectionID"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(37, 60)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(66, 15)
        Me.UltraLabel9.TabIndex = 46
        Me.UltraLabel9.Text = "Upload Path"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "FtpDirectory", True))
        Me.UltraTextEditor1.Location = New System.Drawing.Point(109, 56)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(389, 22)
        Me.UltraTextEditor1.TabIndex = 45
        '
        'Header11
        '
        Me.Header11.BackColor = System.Drawing.SystemColors.Control
        Me.Header11.CausesValidation = False
        Me.Header11.Description = "Choose an FTP connection and set the upload path"
        Me.Header11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header11.Image = My.Resources.Resources.SE48
        Me.Header11.Location = New System.Drawing.Point(0, 0)
        Me.Header11.Name = "Header11"
        Me.Header11.Size = New System.Drawing.Size(685, 60)
        Me.Header11.TabIndex = 12
        Me.Header11.Title = "Export Product Images to FTP"
        '
        'WizardDirectory
        '
        Me.WizardDirectory.Controls.Add(Me.UltraGroupBox3)
        Me.WizardDirectory.Controls.Add(Me.Header6)
        Me.WizardDirectory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardDirectory.HelpTopic = ""
        Me.WizardDirectory.IsFinishPage = False
        Me.WizardDirectory.Location = New System.Drawing.Point(0, 0)
        Me.WizardDirectory.Name = "WizardDirectory"
        Me.WizardDirectory.Size = New System.Drawing.Size(685, 409)
        Me.WizardDirectory.TabIndex = 17
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.UltraTextEditor18)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel28)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(661, 69)
        Me.UltraGroupBox3.TabIndex = 41
        Me.UltraGroupBox3.Text = "Exported Images"
        '
        'UltraTextEditor18
        '
        EditorButton1.Text = "..."
        Me.UltraTextEditor18.ButtonsRight.Add(EditorButton1)
        Me.UltraTextEditor18.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SaveIn", True))
        Me.UltraTextEditor18.Location = New System.Drawing.Point(65, 27)
        Me.UltraTextEditor18.Name = "UltraTextEditor18"
        Me.UltraTextEditor18.Size = New System.Drawing.Size(470, 22)
        Me.UltraTextEditor18.TabIndex = 39
        '
        'UltraLabel28
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel28.Appearance = Appearance7
        Me.UltraLabel28.AutoSize = True
        Me.UltraLabel28.Location = New System.Drawing.Point(17, 32)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(42, 15)
        Me.UltraLabel28.TabIndex = 40
        Me.UltraLabel28.Text = "Save In"
        '
        'Header6
        '
        Me.Header6.BackColor = System.Drawing.SystemColors.Control
        Me.Header6.CausesValidation = False
        Me.Header6.Description = "Define the settings to export your product images"
        Me.Header6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header6.Image = My.Resources.Resources.SE48
        Me.Header6.Location = New System.Drawing.Point(0, 0)
        Me.Header6.Name = "Header6"
        Me.Header6.Size = New System.Drawing.Size(685, 60)
        Me.Header6.TabIndex = 11
        Me.Header6.Title = "Export Product Images to a directory"
        '
        'WizardExportOptions
        '
        Me.WizardExportOptions.AutoScroll = True
        Me.WizardExportOptions.Controls.Add(Me.UltraGroupBox9)
        Me.WizardExportOptions.Controls.Add(Me.Header2)
        Me.WizardExportOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardExportOptions.HelpTopic = ""
        Me.WizardExportOptions.IsFinishPage = False
        Me.WizardExportOptions.Location = New System.Drawing.Point(0, 0)
        Me.WizardExportOptions.Name = "WizardExportOptions"
        Me.WizardExportOptions.Size = New System.Drawing.Size(685, 409)
        Me.WizardExportOptions.TabIndex = 7
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Controls.Add(Me.UltraCheckEditor1)
        Me.UltraGroupBox9.Controls.Add(Me.LblImgQuality)
        Me.UltraGroupBox9.Controls.Add(Me.UltraTrackBar1)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox9.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox9.Controls.Add(Label3)
        Me.UltraGroupBox9.Controls.Add(Label2)
        Me.UltraGroupBox9.Controls.Add(MaxImageWidthLabel)
        Me.UltraGroupBox9.Controls.Add(Me.RestrictImagesWithWebPublishFlagUltraCheckEditor)
        Me.UltraGroupBox9.Controls.Add(Me.MaxImageWidthUltraNumericEditor)
        Me.UltraGroupBox9.Controls.Add(Me.MaxImageHeightUltraNumericEditor)
        Me.UltraGroupBox9.Controls.Add(MaxImageHeightLabel)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(661, 281)
        Me.UltraGroupBox9.TabIndex = 18
        Me.UltraGroupBox9.Text = "Image Upload Settings"
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.JobsBindingSource, "PublishNewUpdatedImagesOnly", True))
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(22, 41)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(514, 20)
        Me.UltraCheckEditor1.TabIndex = 25
        Me.UltraCheckEditor1.Text = "Only export images created or updated since the last export date"
        '
        'LblImgQuality
        '
        Appearance8.TextHAlignAsString = "Center"
        Me.LblImgQuality.Appearance = Appearance8
        Me.LblImgQuality.Location = New System.Drawing.Point(293, 258)
        Me.LblImgQuality.Name = "LblImgQuality"
        Me.LblImgQuality.Size = New System.Drawing.Size(76, 15)
        Me.LblImgQuality.TabIndex = 19
        Me.LblImgQuality.Text = "UltraLabel4"
        '
        'UltraTrackBar1
        '
        Me.UltraTrackBar1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "ImgCompressionLevel", True))
        Me.UltraTrackBar1.Location = New System.Drawing.Point(22, 238)
        Me.UltraTrackBar1.MaxValue = 100
        Me.UltraTrackBar1.MinValue = 1
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Size = New System.Drawing.Size(617, 29)
        Me.UltraTrackBar1.TabIndex = 18
        Me.UltraTrackBar1.Value = 1
        Me.UltraTrackBar1.ValueObject = 1
        '
        'UltraLabel12
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.UltraLabel12.Appearance = Appearance9
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Location = New System.Drawing.Point(462, 225)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(34, 15)
        Me.UltraLabel12.TabIndex = 24
        Me.UltraLabel12.Text = "Better"
        '
        'UltraLabel11
        '
        Appearance10.TextHAlignAsString = "Center"
        Me.UltraLabel11.Appearance = Appearance10
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(167, 225)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(28, 15)
        Me.UltraLabel11.TabIndex = 23
        Me.UltraLabel11.Text = "Poor"
        '
        'UltraLabel10
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.UltraLabel10.Appearance = Appearance3
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(308, 225)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(45, 15)
        Me.UltraLabel10.TabIndex = 22
        Me.UltraLabel10.Text = "Medium"
        '
        'UltraLabel7
        '
        Appearance4.TextHAlignAsString = "Center"
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(608, 225)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(27, 15)
        Me.UltraLabel7.TabIndex = 21
        Me.UltraLabel7.Text = "Best"
        '
        'UltraLabel4
        '
        Appearance5.TextHAlignAsString = "Center"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(22, 225)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(34, 15)
        Me.UltraLabel4.TabIndex = 20
        Me.UltraLabel4.Text = "Worst"
        '
        'RestrictImagesWithWebPublishFlagUltraCheckEditor
        '
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.JobsBindingSource, "RestrictImagesWithWebPublishFlag", True))
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor.Location = New System.Drawing.Point(22, 20)
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor.Name = "RestrictImagesWithWebPublishFlagUltraCheckEditor"
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor.Size = New System.Drawing.Size(514, 20)
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor.TabIndex = 11
        Me.RestrictImagesWithWebPublishFlagUltraCheckEditor.Text = "Only export images where the associated Sage product has ""Publish To Web"" selecte" & _
            "d"
        '
        'MaxImageWidthUltraNumericEditor
        '
        Me.MaxImageWidthUltraNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "MaxImageWidth", True))
        Me.MaxImageWidthUltraNumericEditor.Location = New System.Drawing.Point(86, 117)
        Me.MaxImageWidthUltraNumericEditor.MinValue = -1
        Me.MaxImageWidthUltraNumericEditor.Name = "MaxImageWidthUltraNumericEditor"
        Me.MaxImageWidthUltraNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MaxImageWidthUltraNumericEditor.Size = New System.Drawing.Size(100, 22)
        Me.MaxImageWidthUltraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.MaxImageWidthUltraNumericEditor.SpinIncrement = 1
        Me.MaxImageWidthUltraNumericEditor.TabIndex = 12
        '
        'MaxImageHeightUltraNumericEditor
        '
        Me.MaxImageHeightUltraNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "MaxImageHeight", True))
        Me.MaxImageHeightUltraNumericEditor.Location = New System.Drawing.Point(86, 145)
        Me.MaxImageHeightUltraNumericEditor.MinValue = -1
        Me.MaxImageHeightUltraNumericEditor.Name = "MaxImageHeightUltraNumericEditor"
        Me.MaxImageHeightUltraNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MaxImageHeightUltraNumericEditor.Size = New System.Drawing.Size(100, 22)
        Me.MaxImageHeightUltraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.MaxImageHeightUltraNumericEditor.SpinIncrement = 1
        Me.MaxImageHeightUltraNumericEditor.TabIndex = 13
        '
        'Header2
        '
        Me.Header2.BackColor = System.Drawing.SystemColors.Control
        Me.Header2.CausesValidation = False
        Me.Header2.Description = "Define the settings to control how your images are saved"
        Me.Header2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header2.Image = My.Resources.Resources.SE48
        Me.Header2.Location = New System.Drawing.Point(0, 0)
        Me.Header2.Name = "Header2"
        Me.Header2.Size = New System.Drawing.Size(685, 60)
        Me.Header2.TabIndex = 10
        Me.Header2.Title = "Image Settings"
        '
        'WizardFinish
        '
        Me.WizardFinish.Controls.Add(Me.UltraLabel3)
        Me.WizardFinish.Controls.Add(Me.Header4)
        Me.WizardFinish.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardFinish.HelpTopic = ""
        Me.WizardFinish.IsFinishPage = False
        Me.WizardFinish.Location = New System.Drawing.Point(0, 0)
        Me.WizardFinish.Name = "WizardFinish"
        Me.WizardFinish.Size = New System.Drawing.Size(685, 409)
        Me.WizardFinish.TabIndex = 6
        '
        'UltraLabel3
        '
        Appearance6.FontData.BoldAsString = "True"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 78)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(600, 108)
        Me.UltraLabel3.TabIndex = 11
        Me.UltraLabel3.Text = "You have completed the job editor wizard, to review/change your setting use the """ & _
            "Back"" button, to save your settings click the ""Finish"" button or to discard your c" & _
            "hanges click the ""Cancel"" button."
        '
        'Header4
        '
        Me.Header4.BackColor = System.Drawing.SystemColors.Control
        Me.Header4.CausesValidation = False
        Me.Header4.Description = "Click the finish button to save changes."
        Me.Header4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header4.Image = My.Resources.Resources.SE48
        Me.Header4.Location = New System.Drawing.Point(0, 0)
        Me.Header4.Name = "Header4"
        Me.Header4.Size = New System.Drawing.Size(685, 60)
        Me.Header4.TabIndex = 10
        Me.Header4.Title = "Finished"
        '
        'WizardThumbNails
        '
        Me.WizardThumbNails.Controls.Add(Me.GrpThumbNails)
        Me.WizardThumbNails.Controls.Add(Me.Header3)
        Me.WizardThumbNails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardThumbNails.HelpTopic = ""
        Me.WizardThumbNails.IsFinishPage = False
        Me.WizardThumbNails.Location = New System.Drawing.Point(0, 0)
        Me.WizardThumbNails.Name = "WizardThumbNails"
        Me.WizardThumbNails.Size = New System.Drawing.Size(685, 409)
        Me.WizardThumbNails.TabIndex = 16
        '
        'GrpThumbNails
        '
        Me.GrpThumbNails.ContentPadding.Bottom = 10
        Me.GrpThumbNails.ContentPadding.Left = 10
        Me.GrpThumbNails.ContentPadding.Right = 10
        Me.GrpThumbNails.ContentPadding.Top = 5
        Me.GrpThumbNails.Controls.Add(Me.GridThumbNails)
        Me.GrpThumbNails.Location = New System.Drawing.Point(12, 66)
        Me.GrpThumbNails.Name = "GrpThumbNails"
        Me.GrpThumbNails.Size = New System.Drawing.Size(661, 284)
        Me.GrpThumbNails.TabIndex = 17
        Me.GrpThumbNails.Text = "Thumbnails"
        '
        'GridThumbNails
        '
        Me.GridThumbNails.DataSource = Me.BsThumbnails
        Me.GridThumbNails.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ThumbID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        ThumbID.Header.VisiblePosition = 0
        ThumbID.Hidden = True
        ThumbID.Width = 51
        JobID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        JobID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        JobID.Header.VisiblePosition = 1
        JobID.Hidden = True
        DirectoryPath.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DirectoryPath.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        DirectoryPath.Header.Caption = "Save To"
        DirectoryPath.Header.VisiblePosition = 2
        DirectoryPath.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        DirectoryPath.Width = 344
        MaxWidth.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        MaxWidth.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        Appearance15.TextHAlignAsString = "Right"
        MaxWidth.CellAppearance = Appearance15
        MaxWidth.DefaultCellValue = "0"
        MaxWidth.Header.Caption = "Max Width"
        MaxWidth.Header.VisiblePosition = 3
        MaxWidth.LockedWidth = True
        MaxWidth.MaxWidth = 80
        MaxWidth.MinValue = 0
        MaxWidth.MinWidth = 80
        MaxWidth.Nullable = Infragistics.Win.UltraWinGrid.Nullable.[Nothing]
        MaxWidth.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        MaxWidth.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegativeWithSpin
        MaxWidth.Width = 80
        ImgCompressionLevel.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        ImgCompressionLevel.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        Appearance16.TextHAlignAsString = "Right"
        ImgCompressionLevel.CellAppearance = Appearance16
        ImgCompressionLevel.Header.Caption = "Quality"
        ImgCompressionLevel.Header.VisiblePosition = 5
        ImgCompressionLevel.LockedWidth = True
        ImgCompressionLevel.MaxValue = 100
        ImgCompressionLevel.MaxWidth = 90
        ImgCompressionLevel.MinValue = 1
        ImgCompressionLevel.MinWidth = 90
        ImgCompressionLevel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ImgCompressionLevel.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerPositive
        ImgCompressionLevel.Width = 90
        MaxHeight.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        MaxHeight.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        Appearance17.TextHAlignAsString = "Right"
        MaxHeight.CellAppearance = Appearance17
        MaxHeight.DefaultCellValue = "0"
        MaxHeight.Header.Caption = "Max Height"
        MaxHeight.Header.VisiblePosition = 4
        MaxHeight.LockedWidth = True
        MaxHeight.MaxWidth = 80
        MaxHeight.MinValue = 0
        MaxHeight.MinWidth = 80
        MaxHeight.Nullable = Infragistics.Win.UltraWinGrid.Nullable.[Nothing]
        MaxHeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        MaxHeight.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegativeWithSpin
        MaxHeight.Width = 80
        Delete.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Delete.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        Delete.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.Image = My.Resources.Resources.Delete
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Delete.CellButtonAppearance = Appearance2
        Delete.Header.Caption = ""
        Delete.Header.VisiblePosition = 6
        Delete.LockedWidth = True
        Delete.MaxWidth = 20
        Delete.MinWidth = 20
        Delete.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Delete.Width = 20
        ImageThumbnails.Columns.AddRange(New Object() {ThumbID, JobID, DirectoryPath, MaxWidth, ImgCompressionLevel, MaxHeight, Delete})
        Me.GridThumbNails.DisplayLayout.BandsSerializer.Add(ImageThumbnails)
        Me.GridThumbNails.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridThumbNails.DisplayLayout.NewColumnLoadStyle = Infragistics.Win.UltraWinGrid.NewColumnLoadStyle.Hide
        Me.GridThumbNails.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.GridThumbNails.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridThumbNails.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridThumbNails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridThumbNails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridThumbNails.Location = New System.Drawing.Point(13, 22)
        Me.GridThumbNails.Name = "GridThumbNails"
        Me.GridThumbNails.Size = New System.Drawing.Size(635, 249)
        Me.GridThumbNails.TabIndex = 16
        Me.GridThumbNails.Text = "UltraGrid1"
        '
        'BsThumbnails
        '
        Me.BsThumbnails.DataMember = "ImageThumbnails"
        Me.BsThumbnails.DataSource = Me.DataDataSet
        '
        'Header3
        '
        Me.Header3.BackColor = System.Drawing.SystemColors.Control
        Me.Header3.CausesValidation = False
        Me.Header3.Description = "You can define settings here to create thumbnails"
        Me.Header3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header3.Image = My.Resources.Resources.SE48
        Me.Header3.Location = New System.Drawing.Point(0, 0)
        Me.Header3.Name = "Header3"
        Me.Header3.Size = New System.Drawing.Size(685, 60)
        Me.Header3.TabIndex = 11
        Me.Header3.Title = "Image Thumbnails"
        '
        'JobWizardImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(685, 457)
        Me.Controls.Add(Me.Wizard1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JobWizardImages"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Product Images"
        CType(Me.SageSchema1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HttpUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportToComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstSageConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsSageConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobCategoryUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsJobCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsFTPConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard1.ResumeLayout(False)
        Me.WizardStart.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraCheckEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TxtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardURL.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        CType(Me.ChkUseHttpErrorResponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.HttpPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HttpNTLM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HttpUsername, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardFTP.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.UltraGroupBox8.PerformLayout()
        CType(Me.LstFtpConnection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardDirectory.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraTextEditor18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardExportOptions.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RestrictImagesWithWebPublishFlagUltraCheckEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxImageWidthUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxImageHeightUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardFinish.ResumeLayout(False)
        Me.WizardThumbNails.ResumeLayout(False)
        CType(Me.GrpThumbNails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpThumbNails.ResumeLayout(False)
        CType(Me.GridThumbNails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsThumbnails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents JobName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DataDataSet As GarnoRa.DataDataSet
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraValidator1 As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LstSageConnections As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BsSageConnections As System.Windows.Forms.BindingSource
    Friend WithEvents Wizard1 As NorvatorUI.Wizard.Wizard
    Friend WithEvents WizardStart As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardFinish As NorvatorUI.Wizard.WizardPage
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Header1 As NorvatorUI.Wizard.Header
    Friend WithEvents Header4 As NorvatorUI.Wizard.Header
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents WizardExportOptions As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header2 As NorvatorUI.Wizard.Header
    Friend WithEvents ExportToComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BsJobCategories As System.Windows.Forms.BindingSource
    Friend WithEvents JobCategoryUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BtnCategories As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SageSchema1 As GarnoRa.SageSchema
    Friend WithEvents WizardURL As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header5 As NorvatorUI.Wizard.Header
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HttpPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HttpUsername As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents HttpUrl As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents WizardFTP As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header11 As NorvatorUI.Wizard.Header
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents HttpNTLM As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ChkUseHttpErrorResponse As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BsFTPConnections As System.Windows.Forms.BindingSource
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LstFtpConnection As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents RestrictImagesWithWebPublishFlagUltraCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents MaxImageHeightUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MaxImageWidthUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents BsThumbnails As System.Windows.Forms.BindingSource
    Friend WithEvents GrpThumbNails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents WizardThumbNails As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header3 As NorvatorUI.Wizard.Header
    Friend WithEvents WizardDirectory As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header6 As NorvatorUI.Wizard.Header
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor18 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraCheckEditor8 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckEditor3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents LblImgQuality As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TxtDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents GridThumbNails As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
