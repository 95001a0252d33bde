<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JobWizard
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
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("CustomDefaultValues", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageField")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DefaultValue")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Delete", 0)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JobWizard))
        Dim General As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("General")
        Dim Sage As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Sage")
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.SageFields1 = New FenriLix.SageFields()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.LstSageConnections = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New FenriLix.DataDataSet()
        Me.BsSageConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label14 = New Infragistics.Win.Misc.UltraLabel()
        Me.JobName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BsCustomDefaultValues = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraValidator1 = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.TaxCodeUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BsProductDefaults = New System.Windows.Forms.BindingSource(Me.components)
        Me.DepartmentUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.SalesNomCodeUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ReOrderQtyUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ReOrderLevelUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.WeightUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.CategoryUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraComboEditor3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Wizard1 = New NorvatorUI.Wizard.Wizard()
        Me.WizardFinish = New NorvatorUI.Wizard.WizardPage()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Header4 = New NorvatorUI.Wizard.Header()
        Me.WizardCustomDefaults = New NorvatorUI.Wizard.WizardPage()
        Me.Header3 = New NorvatorUI.Wizard.Header()
        Me.WizardDefaults = New NorvatorUI.Wizard.WizardPage()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UnitOfSaleUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.SupplierUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CommodityCodeUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LocationUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Header6 = New NorvatorUI.Wizard.Header()
        Me.WizardStart = New NorvatorUI.Wizard.WizardPage()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.StockCodeSuffixUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.StockCodePrefixUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Header1 = New NorvatorUI.Wizard.Header()
        Me.SageVersionTextBox = New System.Windows.Forms.TextBox()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SageFields1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstSageConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsSageConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsCustomDefaultValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsProductDefaults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalesNomCodeUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReOrderQtyUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReOrderLevelUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WeightUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard1.SuspendLayout()
        Me.WizardFinish.SuspendLayout()
        Me.WizardCustomDefaults.SuspendLayout()
        Me.WizardDefaults.SuspendLayout()
        CType(Me.UnitOfSaleUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommodityCodeUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardStart.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.StockCodeSuffixUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockCodePrefixUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(71, 129)
        Label1.Name = "LocationLabel"
        Label1.Size = New System.Drawing.Size(51, 13)
        Label1.TabIndex = 11
        Label1.Text = "Location:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(67, 73)
        Label2.Name = "CategoryLabel"
        Label2.Size = New System.Drawing.Size(56, 13)
        Label2.TabIndex = 12
        Label2.Text = "Category:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(401, 104)
        Label3.Name = "CommodityCodeLabel"
        Label3.Size = New System.Drawing.Size(92, 13)
        Label3.TabIndex = 13
        Label3.Text = "Commodity Code:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(448, 76)
        Label4.Name = "WeightLabel"
        Label4.Size = New System.Drawing.Size(45, 13)
        Label4.TabIndex = 14
        Label4.Text = "Weight:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(410, 160)
        Label5.Name = "ReOrderLevelLabel"
        Label5.Size = New System.Drawing.Size(83, 13)
        Label5.TabIndex = 21
        Label5.Text = "Re Order Level:"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(417, 188)
        Label6.Name = "ReOrderQtyLabel"
        Label6.Size = New System.Drawing.Size(76, 13)
        Label6.TabIndex = 23
        Label6.Text = "Re Order Qty:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(34, 185)
        Label7.Name = "SalesNomCodeLabel"
        Label7.Size = New System.Drawing.Size(88, 13)
        Label7.TabIndex = 25
        Label7.Text = "Sales Nom Code:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(54, 101)
        Label8.Name = "DepartmentLabel"
        Label8.Size = New System.Drawing.Size(68, 13)
        Label8.TabIndex = 26
        Label8.Text = "Department:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(73, 157)
        Label9.Name = "SupplierLabel"
        Label9.Size = New System.Drawing.Size(49, 13)
        Label9.TabIndex = 27
        Label9.Text = "Supplier:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(425, 132)
        Label10.Name = "UnitOfSaleLabel"
        Label10.Size = New System.Drawing.Size(68, 13)
        Label10.TabIndex = 28
        Label10.Text = "Unit Of Sale:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(66, 216)
        Label11.Name = "Label1"
        Label11.Size = New System.Drawing.Size(57, 13)
        Label11.TabIndex = 56
        Label11.Text = "Tax Code:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(19, 113)
        Label12.Name = "StockCodePrefixLabel"
        Label12.Size = New System.Drawing.Size(92, 13)
        Label12.TabIndex = 13
        Label12.Text = "Stock Code Prefix"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(243, 113)
        Label13.Name = "StockCodeSuffixLabel"
        Label13.Size = New System.Drawing.Size(92, 13)
        Label13.TabIndex = 14
        Label13.Text = "Stock Code Suffix"
        '
        'UltraComboEditor2
        '
        Me.UltraComboEditor2.DataMember = "Products"
        Me.UltraComboEditor2.DataSource = Me.SageFields1
        Me.UltraComboEditor2.DisplayMember = "NameOdbc"
        Me.UltraComboEditor2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor2.Location = New System.Drawing.Point(350, 157)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(144, 22)
        Me.UltraComboEditor2.SortStyle = Infragistics.Win.ValueListSortStyle.Ascending
        Me.UltraComboEditor2.TabIndex = 1
        Me.UltraComboEditor2.ValueMember = "NameOdbc"
        Me.UltraComboEditor2.Visible = False
        '
        'SageFields1
        '
        Me.SageFields1.DataSetName = "SageFields"
        Me.SageFields1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(510, 23)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 20)
        Me.UltraButton1.TabIndex = 8
        Me.UltraButton1.Text = "Add/Edit"
        '
        'LstSageConnections
        '
        Me.LstSageConnections.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "SageConnectionID", True))
        Me.LstSageConnections.DataSource = Me.BsSageConnections
        Me.LstSageConnections.DisplayMember = "SageCompany"
        Me.LstSageConnections.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstSageConnections.Location = New System.Drawing.Point(121, 23)
        Me.LstSageConnections.Name = "LstSageConnections"
        Me.LstSageConnections.Size = New System.Drawing.Size(383, 22)
        Me.LstSageConnections.TabIndex = 7
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.LstSageConnections).ValidationGroupKey = "General"
        Me.LstSageConnections.ValueMember = "SageConnectionID"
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
        'BsSageConnections
        '
        Me.BsSageConnections.DataMember = "SageConnections"
        Me.BsSageConnections.DataSource = Me.DataDataSet
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(82, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Name"
        '
        'JobName
        '
        Me.JobName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "JobName", True))
        Me.JobName.Location = New System.Drawing.Point(121, 20)
        Me.JobName.Name = "JobName"
        Me.JobName.Size = New System.Drawing.Size(228, 22)
        Me.JobName.TabIndex = 1
        Me.UltraValidator1.GetValidationSettings(Me.JobName).DataType = GetType(String)
        Me.UltraValidator1.GetValidationSettings(Me.JobName).EmptyValueCriteria = Infragistics.Win.Misc.EmptyValueCriteria.NullOrEmptyString
        Me.UltraValidator1.GetValidationSettings(Me.JobName).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.JobName).NotificationSettings.Caption = "Job Name"
        Me.UltraValidator1.GetValidationSettings(Me.JobName).NotificationSettings.Text = "Required"
        Me.UltraValidator1.GetValidationSettings(Me.JobName).ValidationGroupKey = "General"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(26, 54)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(89, 15)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "Add/Update Rule"
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "AddUpdateRule", True))
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "1"
        ValueListItem1.DisplayText = "Add And Update"
        ValueListItem2.DataValue = "2"
        ValueListItem2.DisplayText = "Add Only"
        ValueListItem3.DataValue = "3"
        ValueListItem3.DisplayText = "Update Only"
        Me.UltraComboEditor1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.UltraComboEditor1.Location = New System.Drawing.Point(121, 51)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(172, 22)
        Me.UltraComboEditor1.TabIndex = 3
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "FirstRowIsFieldNames", True))
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(121, 18)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(199, 20)
        Me.UltraCheckEditor1.TabIndex = 2
        Me.UltraCheckEditor1.Text = "First Row Contains Field Names"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.BsCustomDefaultValues
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Hidden = True
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn6.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        UltraGridColumn6.EditorControl = Me.UltraComboEditor2
        UltraGridColumn6.Header.Caption = "Sage Field"
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.MaxWidth = 300
        UltraGridColumn6.MinWidth = 300
        UltraGridColumn6.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn6.Width = 300
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn7.Header.Caption = "Value"
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 304
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridColumn1.CellButtonAppearance = Appearance3
        UltraGridColumn1.Header.Caption = ""
        UltraGridColumn1.Header.VisiblePosition = 3
        UltraGridColumn1.LockedWidth = True
        UltraGridColumn1.MaxWidth = 20
        UltraGridColumn1.MinWidth = 20
        UltraGridColumn1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn1.Width = 20
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn6, UltraGridColumn7, UltraGridColumn1})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 60)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(624, 277)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'BsCustomDefaultValues
        '
        Me.BsCustomDefaultValues.DataMember = "CustomDefaultValues"
        Me.BsCustomDefaultValues.DataSource = Me.DataDataSet
        '
        'UltraValidator1
        '
        Me.UltraValidator1.ErrorImageBlinkRate = 500
        Me.UltraValidator1.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.None
        Me.UltraValidator1.NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.Image
        General.Key = "General"
        Sage.Key = "Sage"
        Me.UltraValidator1.ValidationGroups.Add(General)
        Me.UltraValidator1.ValidationGroups.Add(Sage)
        '
        'TaxCodeUltraComboEditor
        '
        Me.TaxCodeUltraComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.TaxCodeUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "TaxCode", True))
        Me.TaxCodeUltraComboEditor.DropDownListWidth = -1
        Me.TaxCodeUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TaxCodeUltraComboEditor.LimitToList = True
        Me.TaxCodeUltraComboEditor.Location = New System.Drawing.Point(128, 213)
        Me.TaxCodeUltraComboEditor.Name = "TaxCodeUltraComboEditor"
        Me.TaxCodeUltraComboEditor.Size = New System.Drawing.Size(255, 22)
        Me.TaxCodeUltraComboEditor.TabIndex = 57
        Me.UltraValidator1.GetValidationSettings(Me.TaxCodeUltraComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.TaxCodeUltraComboEditor).ValidationGroupKey = "Sage"
        '
        'BsProductDefaults
        '
        Me.BsProductDefaults.DataMember = "ProductDefaults"
        Me.BsProductDefaults.DataSource = Me.DataDataSet
        '
        'DepartmentUltraComboEditor
        '
        Me.DepartmentUltraComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.DepartmentUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "Department", True))
        Me.DepartmentUltraComboEditor.DropDownListWidth = -1
        Me.DepartmentUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.DepartmentUltraComboEditor.LimitToList = True
        Me.DepartmentUltraComboEditor.Location = New System.Drawing.Point(128, 98)
        Me.DepartmentUltraComboEditor.Name = "DepartmentUltraComboEditor"
        Me.DepartmentUltraComboEditor.Size = New System.Drawing.Size(255, 22)
        Me.DepartmentUltraComboEditor.TabIndex = 27
        Me.UltraValidator1.GetValidationSettings(Me.DepartmentUltraComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.DepartmentUltraComboEditor).ValidationGroupKey = "Sage"
        '
        'SalesNomCodeUltraComboEditor
        '
        Me.SalesNomCodeUltraComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.SalesNomCodeUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "SalesNomCode", True))
        Me.SalesNomCodeUltraComboEditor.DropDownListWidth = -1
        Me.SalesNomCodeUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SalesNomCodeUltraComboEditor.LimitToList = True
        Me.SalesNomCodeUltraComboEditor.Location = New System.Drawing.Point(128, 182)
        Me.SalesNomCodeUltraComboEditor.Name = "SalesNomCodeUltraComboEditor"
        Me.SalesNomCodeUltraComboEditor.Size = New System.Drawing.Size(255, 22)
        Me.SalesNomCodeUltraComboEditor.TabIndex = 26
        Me.UltraValidator1.GetValidationSettings(Me.SalesNomCodeUltraComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.SalesNomCodeUltraComboEditor).ValidationGroupKey = "Sage"
        '
        'ReOrderQtyUltraNumericEditor
        '
        Me.ReOrderQtyUltraNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "ReOrderQty", True))
        Me.ReOrderQtyUltraNumericEditor.Location = New System.Drawing.Point(499, 185)
        Me.ReOrderQtyUltraNumericEditor.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ReOrderQtyUltraNumericEditor.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ReOrderQtyUltraNumericEditor.Name = "ReOrderQtyUltraNumericEditor"
        Me.ReOrderQtyUltraNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ReOrderQtyUltraNumericEditor.Size = New System.Drawing.Size(100, 22)
        Me.ReOrderQtyUltraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.ReOrderQtyUltraNumericEditor.SpinWrap = True
        Me.ReOrderQtyUltraNumericEditor.TabIndex = 24
        Me.UltraValidator1.GetValidationSettings(Me.ReOrderQtyUltraNumericEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.ReOrderQtyUltraNumericEditor).ValidationGroupKey = "Sage"
        '
        'ReOrderLevelUltraNumericEditor
        '
        Me.ReOrderLevelUltraNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "ReOrderLevel", True))
        Me.ReOrderLevelUltraNumericEditor.Location = New System.Drawing.Point(499, 157)
        Me.ReOrderLevelUltraNumericEditor.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ReOrderLevelUltraNumericEditor.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ReOrderLevelUltraNumericEditor.Name = "ReOrderLevelUltraNumericEditor"
        Me.ReOrderLevelUltraNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ReOrderLevelUltraNumericEditor.Size = New System.Drawing.Size(100, 22)
        Me.ReOrderLevelUltraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.ReOrderLevelUltraNumericEditor.SpinWrap = True
        Me.ReOrderLevelUltraNumericEditor.TabIndex = 22
        Me.UltraValidator1.GetValidationSettings(Me.ReOrderLevelUltraNumericEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.ReOrderLevelUltraNumericEditor).ValidationGroupKey = "Sage"
        '
        'WeightUltraNumericEditor
        '
        Me.WeightUltraNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "Weight", True))
        Me.WeightUltraNumericEditor.Location = New System.Drawing.Point(499, 73)
        Me.WeightUltraNumericEditor.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.WeightUltraNumericEditor.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.WeightUltraNumericEditor.Name = "WeightUltraNumericEditor"
        Me.WeightUltraNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.WeightUltraNumericEditor.Size = New System.Drawing.Size(100, 22)
        Me.WeightUltraNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.WeightUltraNumericEditor.SpinWrap = True
        Me.WeightUltraNumericEditor.TabIndex = 15
        Me.UltraValidator1.GetValidationSettings(Me.WeightUltraNumericEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.WeightUltraNumericEditor).ValidationGroupKey = "Sage"
        '
        'CategoryUltraComboEditor
        '
        Me.CategoryUltraComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.CategoryUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "Category", True))
        Me.CategoryUltraComboEditor.DropDownListWidth = -1
        Me.CategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CategoryUltraComboEditor.LimitToList = True
        Me.CategoryUltraComboEditor.Location = New System.Drawing.Point(128, 70)
        Me.CategoryUltraComboEditor.Name = "CategoryUltraComboEditor"
        Me.CategoryUltraComboEditor.Size = New System.Drawing.Size(255, 22)
        Me.CategoryUltraComboEditor.TabIndex = 13
        Me.UltraValidator1.GetValidationSettings(Me.CategoryUltraComboEditor).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.CategoryUltraComboEditor).ValidationGroupKey = "Sage"
        '
        'UltraComboEditor3
        '
        Me.UltraComboEditor3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "MatchProductsBy", True))
        Me.UltraComboEditor3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem4.DataValue = "STOCK_CODE"
        ValueListItem4.DisplayText = "Stock Code"
        ValueListItem5.DataValue = "SUPPLIER_PART_NUMBER"
        ValueListItem5.DisplayText = "Supplier Part Number"
        Me.UltraComboEditor3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5})
        Me.UltraComboEditor3.Location = New System.Drawing.Point(121, 79)
        Me.UltraComboEditor3.Name = "UltraComboEditor3"
        Me.UltraComboEditor3.Size = New System.Drawing.Size(172, 22)
        Me.UltraComboEditor3.TabIndex = 12
        Me.UltraValidator1.GetValidationSettings(Me.UltraComboEditor3).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.UltraComboEditor3).ValidationGroupKey = "General"
        '
        'Wizard1
        '
        Me.Wizard1.Controls.Add(Me.WizardCustomDefaults)
        Me.Wizard1.Controls.Add(Me.WizardDefaults)
        Me.Wizard1.Controls.Add(Me.WizardStart)
        Me.Wizard1.Controls.Add(Me.WizardFinish)
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.Pages.AddRange(New NorvatorUI.Wizard.WizardPage() {Me.WizardStart, Me.WizardDefaults, Me.WizardCustomDefaults, Me.WizardFinish})
        Me.Wizard1.Size = New System.Drawing.Size(624, 385)
        Me.Wizard1.TabIndex = 10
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
        Me.WizardFinish.Size = New System.Drawing.Size(624, 337)
        Me.WizardFinish.TabIndex = 6
        '
        'UltraLabel3
        '
        Appearance2.FontData.BoldAsString = "True"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 78)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(600, 108)
        Me.UltraLabel3.TabIndex = 11
        Me.UltraLabel3.Text = "You have completed the job editor wizard, to review/change your setting use the ""B" & _
            "ack"" button, to save your settings click the ""Finish"" button or to discard your changes" & _
            " click the ""Cancel"" button."
        '
        'Header4
        '
        Me.Header4.BackColor = System.Drawing.SystemColors.Control
        Me.Header4.CausesValidation = False
        Me.Header4.Description = "Click the finish button to save changes."
        Me.Header4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header4.Image = Global.FenriLix.My.Resources.Resources.SPI48
        Me.Header4.Location = New System.Drawing.Point(0, 0)
        Me.Header4.Name = "Header4"
        Me.Header4.Size = New System.Drawing.Size(624, 60)
        Me.Header4.TabIndex = 10
        Me.Header4.Title = "Finished"
        '
        'WizardCustomDefaults
        '
        Me.WizardCustomDefaults.Controls.Add(Me.UltraComboEditor2)
        Me.WizardCustomDefaults.Controls.Add(Me.UltraGrid1)
        Me.WizardCustomDefaults.Controls.Add(Me.Header3)
        Me.WizardCustomDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardCustomDefaults.HelpTopic = ""
        Me.WizardCustomDefaults.IsFinishPage = False
        Me.WizardCustomDefaults.Location = New System.Drawing.Point(0, 0)
        Me.WizardCustomDefaults.Name = "WizardCustomDefaults"
        Me.WizardCustomDefaults.Size = New System.Drawing.Size(624, 337)
        Me.WizardCustomDefaults.TabIndex = 5
        '
        'Header3
        '
        Me.Header3.BackColor = System.Drawing.SystemColors.Control
        Me.Header3.CausesValidation = False
        Me.Header3.Description = "You can optionally define default values to apply to new products for any sage fi" & _
            "eld."
        Me.Header3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header3.Image = Global.FenriLix.My.Resources.Resources.SPI48
        Me.Header3.Location = New System.Drawing.Point(0, 0)
        Me.Header3.Name = "Header3"
        Me.Header3.Size = New System.Drawing.Size(624, 60)
        Me.Header3.TabIndex = 10
        Me.Header3.Title = "Custom Default Values"
        '
        'WizardDefaults
        '
        Me.WizardDefaults.AutoScroll = True
        Me.WizardDefaults.Controls.Add(Me.UltraButton2)
        Me.WizardDefaults.Controls.Add(Label11)
        Me.WizardDefaults.Controls.Add(Me.TaxCodeUltraComboEditor)
        Me.WizardDefaults.Controls.Add(Label10)
        Me.WizardDefaults.Controls.Add(Me.UnitOfSaleUltraTextEditor)
        Me.WizardDefaults.Controls.Add(Label9)
        Me.WizardDefaults.Controls.Add(Me.SupplierUltraComboEditor)
        Me.WizardDefaults.Controls.Add(Label8)
        Me.WizardDefaults.Controls.Add(Me.DepartmentUltraComboEditor)
        Me.WizardDefaults.Controls.Add(Label7)
        Me.WizardDefaults.Controls.Add(Me.SalesNomCodeUltraComboEditor)
        Me.WizardDefaults.Controls.Add(Label6)
        Me.WizardDefaults.Controls.Add(Me.ReOrderQtyUltraNumericEditor)
        Me.WizardDefaults.Controls.Add(Label5)
        Me.WizardDefaults.Controls.Add(Me.ReOrderLevelUltraNumericEditor)
        Me.WizardDefaults.Controls.Add(Label4)
        Me.WizardDefaults.Controls.Add(Me.WeightUltraNumericEditor)
        Me.WizardDefaults.Controls.Add(Label3)
        Me.WizardDefaults.Controls.Add(Me.CommodityCodeUltraTextEditor)
        Me.WizardDefaults.Controls.Add(Label2)
        Me.WizardDefaults.Controls.Add(Me.CategoryUltraComboEditor)
        Me.WizardDefaults.Controls.Add(Label1)
        Me.WizardDefaults.Controls.Add(Me.LocationUltraTextEditor)
        Me.WizardDefaults.Controls.Add(Me.Header6)
        Me.WizardDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardDefaults.HelpTopic = ""
        Me.WizardDefaults.IsFinishPage = False
        Me.WizardDefaults.Location = New System.Drawing.Point(0, 0)
        Me.WizardDefaults.Name = "WizardDefaults"
        Me.WizardDefaults.Size = New System.Drawing.Size(624, 337)
        Me.WizardDefaults.TabIndex = 8
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(499, 213)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(100, 21)
        Me.UltraButton2.TabIndex = 58
        Me.UltraButton2.Text = "Reset Defaults"
        '
        'UnitOfSaleUltraTextEditor
        '
        Me.UnitOfSaleUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "UnitOfSale", True))
        Me.UnitOfSaleUltraTextEditor.Location = New System.Drawing.Point(499, 129)
        Me.UnitOfSaleUltraTextEditor.Name = "UnitOfSaleUltraTextEditor"
        Me.UnitOfSaleUltraTextEditor.Size = New System.Drawing.Size(100, 22)
        Me.UnitOfSaleUltraTextEditor.TabIndex = 29
        '
        'SupplierUltraComboEditor
        '
        Me.SupplierUltraComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.SupplierUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "Supplier", True))
        Me.SupplierUltraComboEditor.DropDownListWidth = -1
        Me.SupplierUltraComboEditor.Location = New System.Drawing.Point(128, 154)
        Me.SupplierUltraComboEditor.Name = "SupplierUltraComboEditor"
        Me.SupplierUltraComboEditor.Size = New System.Drawing.Size(255, 22)
        Me.SupplierUltraComboEditor.TabIndex = 28
        '
        'CommodityCodeUltraTextEditor
        '
        Me.CommodityCodeUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "CommodityCode", True))
        Me.CommodityCodeUltraTextEditor.Location = New System.Drawing.Point(499, 101)
        Me.CommodityCodeUltraTextEditor.Name = "CommodityCodeUltraTextEditor"
        Me.CommodityCodeUltraTextEditor.Size = New System.Drawing.Size(100, 22)
        Me.CommodityCodeUltraTextEditor.TabIndex = 14
        '
        'LocationUltraTextEditor
        '
        Me.LocationUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsProductDefaults, "Location", True))
        Me.LocationUltraTextEditor.Location = New System.Drawing.Point(128, 126)
        Me.LocationUltraTextEditor.Name = "LocationUltraTextEditor"
        Me.LocationUltraTextEditor.Size = New System.Drawing.Size(255, 22)
        Me.LocationUltraTextEditor.TabIndex = 12
        '
        'Header6
        '
        Me.Header6.BackColor = System.Drawing.SystemColors.Control
        Me.Header6.CausesValidation = False
        Me.Header6.Description = "Define default values to apply to new products."
        Me.Header6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header6.Image = Global.FenriLix.My.Resources.Resources.SPI48
        Me.Header6.Location = New System.Drawing.Point(0, 0)
        Me.Header6.Name = "Header6"
        Me.Header6.Size = New System.Drawing.Size(624, 60)
        Me.Header6.TabIndex = 11
        Me.Header6.Title = "New Product Default Values"
        '
        'WizardStart
        '
        Me.WizardStart.AutoScroll = True
        Me.WizardStart.Controls.Add(Me.UltraGroupBox3)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox2)
        Me.WizardStart.Controls.Add(Me.UltraGroupBox1)
        Me.WizardStart.Controls.Add(Me.Header1)
        Me.WizardStart.Controls.Add(Me.SageVersionTextBox)
        Me.WizardStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardStart.HelpTopic = ""
        Me.WizardStart.IsFinishPage = False
        Me.WizardStart.Location = New System.Drawing.Point(0, 0)
        Me.WizardStart.Name = "WizardStart"
        Me.WizardStart.Size = New System.Drawing.Size(624, 337)
        Me.WizardStart.TabIndex = 1
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.UltraCheckEditor1)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(12, 275)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(600, 45)
        Me.UltraGroupBox3.TabIndex = 14
        Me.UltraGroupBox3.Text = "Import File"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Label13)
        Me.UltraGroupBox2.Controls.Add(Me.StockCodeSuffixUltraTextEditor)
        Me.UltraGroupBox2.Controls.Add(Label12)
        Me.UltraGroupBox2.Controls.Add(Me.StockCodePrefixUltraTextEditor)
        Me.UltraGroupBox2.Controls.Add(Me.UltraComboEditor3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Controls.Add(Me.LstSageConnections)
        Me.UltraGroupBox2.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraComboEditor1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 126)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(600, 149)
        Me.UltraGroupBox2.TabIndex = 13
        Me.UltraGroupBox2.Text = "Sage"
        '
        'StockCodeSuffixUltraTextEditor
        '
        Me.StockCodeSuffixUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "StockCodeSuffix", True))
        Me.StockCodeSuffixUltraTextEditor.Location = New System.Drawing.Point(341, 107)
        Me.StockCodeSuffixUltraTextEditor.Name = "StockCodeSuffixUltraTextEditor"
        Me.StockCodeSuffixUltraTextEditor.Size = New System.Drawing.Size(100, 22)
        Me.StockCodeSuffixUltraTextEditor.TabIndex = 15
        '
        'StockCodePrefixUltraTextEditor
        '
        Me.StockCodePrefixUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "StockCodePrefix", True))
        Me.StockCodePrefixUltraTextEditor.Location = New System.Drawing.Point(121, 107)
        Me.StockCodePrefixUltraTextEditor.Name = "StockCodePrefixUltraTextEditor"
        Me.StockCodePrefixUltraTextEditor.Size = New System.Drawing.Size(100, 22)
        Me.StockCodePrefixUltraTextEditor.TabIndex = 14
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(18, 82)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(97, 15)
        Me.UltraLabel4.TabIndex = 13
        Me.UltraLabel4.Text = "Match Products By"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(55, 26)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(60, 15)
        Me.UltraLabel2.TabIndex = 11
        Me.UltraLabel2.Text = "Connection"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.JobName)
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(600, 54)
        Me.UltraGroupBox1.TabIndex = 12
        Me.UltraGroupBox1.Text = "Job Details"
        '
        'Header1
        '
        Me.Header1.BackColor = System.Drawing.SystemColors.Control
        Me.Header1.CausesValidation = False
        Me.Header1.Description = "General"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Image = Global.FenriLix.My.Resources.Resources.SPI48
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(624, 60)
        Me.Header1.TabIndex = 9
        Me.Header1.Title = "Job Editor"
        '
        'SageVersionTextBox
        '
        Me.SageVersionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.JobsBindingSource, "SageVersion", True))
        Me.SageVersionTextBox.Location = New System.Drawing.Point(328, 294)
        Me.SageVersionTextBox.Name = "SageVersionTextBox"
        Me.SageVersionTextBox.Size = New System.Drawing.Size(100, 21)
        Me.SageVersionTextBox.TabIndex = 16
        '
        'JobWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(624, 385)
        Me.Controls.Add(Me.Wizard1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JobWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Job Editor"
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SageFields1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstSageConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsSageConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsCustomDefaultValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsProductDefaults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalesNomCodeUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReOrderQtyUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReOrderLevelUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WeightUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard1.ResumeLayout(False)
        Me.WizardFinish.ResumeLayout(False)
        Me.WizardCustomDefaults.ResumeLayout(False)
        Me.WizardCustomDefaults.PerformLayout()
        Me.WizardDefaults.ResumeLayout(False)
        Me.WizardDefaults.PerformLayout()
        CType(Me.UnitOfSaleUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommodityCodeUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardStart.ResumeLayout(False)
        Me.WizardStart.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.StockCodeSuffixUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockCodePrefixUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents JobName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DataDataSet As FenriLix.DataDataSet
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraValidator1 As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BsCustomDefaultValues As System.Windows.Forms.BindingSource
    Friend WithEvents UltraComboEditor2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents SageFields1 As FenriLix.SageFields
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LstSageConnections As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BsSageConnections As System.Windows.Forms.BindingSource
    Friend WithEvents Wizard1 As NorvatorUI.Wizard.Wizard
    Friend WithEvents WizardStart As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardCustomDefaults As NorvatorUI.Wizard.WizardPage
    Friend WithEvents WizardFinish As NorvatorUI.Wizard.WizardPage
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Header1 As NorvatorUI.Wizard.Header
    Friend WithEvents Header3 As NorvatorUI.Wizard.Header
    Friend WithEvents Header4 As NorvatorUI.Wizard.Header
    Friend WithEvents WizardDefaults As NorvatorUI.Wizard.WizardPage
    Friend WithEvents Header6 As NorvatorUI.Wizard.Header

    Friend WithEvents BsProductDefaults As System.Windows.Forms.BindingSource
    Friend WithEvents ReOrderQtyUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ReOrderLevelUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents WeightUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CommodityCodeUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CategoryUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LocationUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SalesNomCodeUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents SupplierUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DepartmentUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UnitOfSaleUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TaxCodeUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraComboEditor3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StockCodeSuffixUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents StockCodePrefixUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SageVersionTextBox As System.Windows.Forms.TextBox
End Class
