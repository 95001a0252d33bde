<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ExportAliasLabel As System.Windows.Forms.Label
        Dim FileNameExpressionLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim FileNameExpressionBtn As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim CategoryID As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{categoryid}")
        Dim CategoryName As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{category}")
        Dim JobID As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{jobid}")
        Dim JobName As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{jobname}")
        Dim TableID As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{tableid}")
        Dim TableName As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{table}")
        Dim FileNameBuilder As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("FileNameBuilder")
        Dim CategoryID1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{categoryid}")
        Dim CategoryName1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{category}")
        Dim JobID1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{jobid}")
        Dim JobName1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{jobname}")
        Dim TableID1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{tableid}")
        Dim TableName1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{table}")
        Dim FileNameBuilder1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{date}")
        Dim FileNameBuilder2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{datetime}")
        Dim FileNameBuilder3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{time}")
        Dim DateTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{date}")
        Dim DateTimeTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{datetime}")
        Dim TimeTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("{time}")
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.DataDataSet = New DataDataSet()
        Me.Button3 = New Infragistics.Win.Misc.UltraButton()
        Me.Button2 = New Infragistics.Win.Misc.UltraButton()
        Me.BsTables = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsFTPConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.ExportUpdatedDataOnlyUltraCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ExportAliasUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.FileNameExpressionUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblFileExtension = New Infragistics.Win.Misc.UltraLabel()
        Me._JobWizard_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._JobWizard_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._JobWizard_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._JobWizard_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ExportOptions_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GrpSOIOptions = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LstSOIInvoicePaidFilter = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ExportOptions_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ExportOptions_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ExportOptions_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ExportOptions_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        ExportAliasLabel = New System.Windows.Forms.Label()
        FileNameExpressionLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsFTPConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportAliasUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileNameExpressionUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportOptions_Fill_Panel.SuspendLayout()
        CType(Me.GrpSOIOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSOIOptions.SuspendLayout()
        CType(Me.LstSOIInvoicePaidFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExportAliasLabel
        '
        ExportAliasLabel.AutoSize = True
        ExportAliasLabel.Location = New System.Drawing.Point(97, 47)
        ExportAliasLabel.Name = "ExportAliasLabel"
        ExportAliasLabel.Size = New System.Drawing.Size(62, 13)
        ExportAliasLabel.TabIndex = 16
        ExportAliasLabel.Text = "Export Alias"
        '
        'FileNameExpressionLabel
        '
        FileNameExpressionLabel.AutoSize = True
        FileNameExpressionLabel.Location = New System.Drawing.Point(51, 75)
        FileNameExpressionLabel.Name = "FileNameExpressionLabel"
        FileNameExpressionLabel.Size = New System.Drawing.Size(108, 13)
        FileNameExpressionLabel.TabIndex = 17
        FileNameExpressionLabel.Text = "File Name Expression"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(20, 29)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(139, 13)
        Label1.TabIndex = 18
        Label1.Text = "Filter By Invoice Paid Status"
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(294, 205)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(200, 205)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "OK"
        '
        'BsTables
        '
        Me.BsTables.DataMember = "TableMapping"
        Me.BsTables.DataSource = Me.DataDataSet
        '
        'BsFTPConnections
        '
        Me.BsFTPConnections.DataMember = "FTPServers"
        Me.BsFTPConnections.DataSource = Me.DataDataSet
        '
        'ExportUpdatedDataOnlyUltraCheckEditor
        '
        Me.ExportUpdatedDataOnlyUltraCheckEditor.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.BsTables, "ExportUpdatedDataOnly", True))
        Me.ExportUpdatedDataOnlyUltraCheckEditor.Location = New System.Drawing.Point(165, 17)
        Me.ExportUpdatedDataOnlyUltraCheckEditor.Name = "ExportUpdatedDataOnlyUltraCheckEditor"
        Me.ExportUpdatedDataOnlyUltraCheckEditor.Size = New System.Drawing.Size(201, 20)
        Me.ExportUpdatedDataOnlyUltraCheckEditor.TabIndex = 16
        Me.ExportUpdatedDataOnlyUltraCheckEditor.Text = "Export Updated Data Only"
        '
        'ExportAliasUltraTextEditor
        '
        Me.ExportAliasUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsTables, "ExportAlias", True))
        Me.ExportAliasUltraTextEditor.Location = New System.Drawing.Point(165, 43)
        Me.ExportAliasUltraTextEditor.Name = "ExportAliasUltraTextEditor"
        Me.ExportAliasUltraTextEditor.Size = New System.Drawing.Size(179, 21)
        Me.ExportAliasUltraTextEditor.TabIndex = 17
        '
        'FileNameExpressionUltraTextEditor
        '
        FileNameExpressionBtn.Text = "..."
        Me.FileNameExpressionUltraTextEditor.ButtonsRight.Add(FileNameExpressionBtn)
        Me.FileNameExpressionUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsTables, "FileNameExpression", True))
        Me.FileNameExpressionUltraTextEditor.Location = New System.Drawing.Point(165, 70)
        Me.FileNameExpressionUltraTextEditor.Name = "FileNameExpressionUltraTextEditor"
        Me.FileNameExpressionUltraTextEditor.Size = New System.Drawing.Size(297, 21)
        Me.FileNameExpressionUltraTextEditor.TabIndex = 18
        '
        'LblFileExtension
        '
        Me.LblFileExtension.AutoSize = True
        Me.LblFileExtension.Location = New System.Drawing.Point(468, 73)
        Me.LblFileExtension.Name = "LblFileExtension"
        Me.LblFileExtension.Size = New System.Drawing.Size(7, 14)
        Me.LblFileExtension.TabIndex = 19
        Me.LblFileExtension.Text = "."
        '
        '_JobWizard_Toolbars_Dock_Area_Top
        '
        Me._JobWizard_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._JobWizard_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._JobWizard_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._JobWizard_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._JobWizard_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._JobWizard_Toolbars_Dock_Area_Top.Name = "_JobWizard_Toolbars_Dock_Area_Top"
        Me._JobWizard_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(579, 0)
        Me._JobWizard_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        CategoryID.SharedProps.Caption = "Category ID"
        CategoryName.SharedProps.Caption = "Category Name"
        JobID.SharedProps.Caption = "Job ID"
        JobName.SharedProps.Caption = "Job Name"
        TableID.SharedProps.Caption = "Table ID"
        TableName.SharedProps.Caption = "Table Name"
        FileNameBuilder.SharedProps.Caption = "FileNameBuilder"
        JobID1.InstanceProps.IsFirstInGroup = True
        TableID1.InstanceProps.IsFirstInGroup = True
        FileNameBuilder1.InstanceProps.IsFirstInGroup = True
        FileNameBuilder.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CategoryID1, CategoryName1, JobID1, JobName1, TableID1, TableName1, FileNameBuilder1, FileNameBuilder2, FileNameBuilder3})
        DateTool.SharedProps.Caption = "Date  (dd-MM-yyyy)"
        DateTimeTool.SharedProps.Caption = "Date and Time (dd-MM-yyyy hh-mm)"
        TimeTool.SharedProps.Caption = "Time (hh-mm)"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CategoryID, CategoryName, JobID, JobName, TableID, TableName, FileNameBuilder, DateTool, DateTimeTool, TimeTool})
        '
        '_JobWizard_Toolbars_Dock_Area_Bottom
        '
        Me._JobWizard_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._JobWizard_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._JobWizard_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._JobWizard_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._JobWizard_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 241)
        Me._JobWizard_Toolbars_Dock_Area_Bottom.Name = "_JobWizard_Toolbars_Dock_Area_Bottom"
        Me._JobWizard_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(579, 0)
        Me._JobWizard_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_JobWizard_Toolbars_Dock_Area_Left
        '
        Me._JobWizard_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._JobWizard_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._JobWizard_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._JobWizard_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._JobWizard_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._JobWizard_Toolbars_Dock_Area_Left.Name = "_JobWizard_Toolbars_Dock_Area_Left"
        Me._JobWizard_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 241)
        Me._JobWizard_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_JobWizard_Toolbars_Dock_Area_Right
        '
        Me._JobWizard_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._JobWizard_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._JobWizard_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._JobWizard_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._JobWizard_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(579, 0)
        Me._JobWizard_Toolbars_Dock_Area_Right.Name = "_JobWizard_Toolbars_Dock_Area_Right"
        Me._JobWizard_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 241)
        Me._JobWizard_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ExportOptions_Fill_Panel
        '
        Me.ExportOptions_Fill_Panel.Controls.Add(Me.GrpSOIOptions)
        Me.ExportOptions_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.ExportOptions_Fill_Panel.Controls.Add(Me.Button3)
        Me.ExportOptions_Fill_Panel.Controls.Add(Me.Button2)
        Me.ExportOptions_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExportOptions_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExportOptions_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ExportOptions_Fill_Panel.Name = "ExportOptions_Fill_Panel"
        Me.ExportOptions_Fill_Panel.Size = New System.Drawing.Size(579, 241)
        Me.ExportOptions_Fill_Panel.TabIndex = 28
        '
        'GrpSOIOptions
        '
        Me.GrpSOIOptions.Controls.Add(Me.LstSOIInvoicePaidFilter)
        Me.GrpSOIOptions.Controls.Add(Label1)
        Me.GrpSOIOptions.Location = New System.Drawing.Point(12, 135)
        Me.GrpSOIOptions.Name = "GrpSOIOptions"
        Me.GrpSOIOptions.Size = New System.Drawing.Size(554, 64)
        Me.GrpSOIOptions.TabIndex = 21
        Me.GrpSOIOptions.Text = "Order Importer Options"
        '
        'LstSOIInvoicePaidFilter
        '
        Me.LstSOIInvoicePaidFilter.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "SOIInvoicePaidFilter", True))
        Me.LstSOIInvoicePaidFilter.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "1"
        ValueListItem1.DisplayText = "Ignore Paid Status"
        ValueListItem2.DataValue = "2"
        ValueListItem2.DisplayText = "Only Export Paid Invoices"
        ValueListItem3.DataValue = "3"
        ValueListItem3.DisplayText = "Only Export Unpaid Invoices"
        Me.LstSOIInvoicePaidFilter.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.LstSOIInvoicePaidFilter.Location = New System.Drawing.Point(165, 25)
        Me.LstSOIInvoicePaidFilter.Name = "LstSOIInvoicePaidFilter"
        Me.LstSOIInvoicePaidFilter.Size = New System.Drawing.Size(297, 21)
        Me.LstSOIInvoicePaidFilter.TabIndex = 0
        '
        'JobsBindingSource
        '
        Me.JobsBindingSource.DataMember = "Jobs"
        Me.JobsBindingSource.DataSource = Me.DataDataSet
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.ExportUpdatedDataOnlyUltraCheckEditor)
        Me.UltraGroupBox1.Controls.Add(Me.LblFileExtension)
        Me.UltraGroupBox1.Controls.Add(Me.ExportAliasUltraTextEditor)
        Me.UltraGroupBox1.Controls.Add(Me.FileNameExpressionUltraTextEditor)
        Me.UltraGroupBox1.Controls.Add(ExportAliasLabel)
        Me.UltraGroupBox1.Controls.Add(FileNameExpressionLabel)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(554, 117)
        Me.UltraGroupBox1.TabIndex = 20
        Me.UltraGroupBox1.Text = "Options"
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(579, 0)
        Me.UltraToolbarsDockArea1.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(0, 241)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(579, 0)
        Me.UltraToolbarsDockArea2.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(0, 241)
        Me.UltraToolbarsDockArea3.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(579, 0)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(0, 241)
        Me.UltraToolbarsDockArea4.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ExportOptions_Toolbars_Dock_Area_Left
        '
        Me._ExportOptions_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ExportOptions_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._ExportOptions_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ExportOptions_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ExportOptions_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ExportOptions_Toolbars_Dock_Area_Left.Name = "_ExportOptions_Toolbars_Dock_Area_Left"
        Me._ExportOptions_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 241)
        Me._ExportOptions_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ExportOptions_Toolbars_Dock_Area_Right
        '
        Me._ExportOptions_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ExportOptions_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._ExportOptions_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ExportOptions_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ExportOptions_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(579, 0)
        Me._ExportOptions_Toolbars_Dock_Area_Right.Name = "_ExportOptions_Toolbars_Dock_Area_Right"
        Me._ExportOptions_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 241)
        Me._ExportOptions_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ExportOptions_Toolbars_Dock_Area_Top
        '
        Me._ExportOptions_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ExportOptions_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._ExportOptions_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ExportOptions_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ExportOptions_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ExportOptions_Toolbars_Dock_Area_Top.Name = "_ExportOptions_Toolbars_Dock_Area_Top"
        Me._ExportOptions_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(579, 0)
        Me._ExportOptions_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ExportOptions_Toolbars_Dock_Area_Bottom
        '
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 241)
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.Name = "_ExportOptions_Toolbars_Dock_Area_Bottom"
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(579, 0)
        Me._ExportOptions_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ExportOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(579, 241)
        Me.Controls.Add(Me.ExportOptions_Fill_Panel)
        Me.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ExportOptions_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ExportOptions_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._JobWizard_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ExportOptions_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._ExportOptions_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Options"
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsFTPConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportAliasUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileNameExpressionUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportOptions_Fill_Panel.ResumeLayout(False)
        CType(Me.GrpSOIOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSOIOptions.ResumeLayout(False)
        Me.GrpSOIOptions.PerformLayout()
        CType(Me.LstSOIInvoicePaidFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DataDataSet As DataDataSet
    Friend WithEvents BsTables As System.Windows.Forms.BindingSource
    Friend WithEvents BsFTPConnections As System.Windows.Forms.BindingSource
    Friend WithEvents ExportUpdatedDataOnlyUltraCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ExportAliasUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FileNameExpressionUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblFileExtension As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExportOptions_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _JobWizard_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ExportOptions_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ExportOptions_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ExportOptions_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ExportOptions_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GrpSOIOptions As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LstSOIInvoicePaidFilter As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
End Class
