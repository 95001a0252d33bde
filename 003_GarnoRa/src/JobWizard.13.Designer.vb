Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the database page (connection and GridDbFieldMap over
    'BsTableMapping) and its "Database" validation group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardDatabase()
        Dim TableMapping As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TableMapping", -1)
        Dim TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim IsEnabled As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IsEnabled")
        Dim TableID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableID")
        Dim DbTable As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbTable")
        Dim ExportUpdatedDataOnly As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ExportUpdatedDataOnly")
        Dim SortOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SortOrder")
        Dim DbField As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbField", 0)
        Dim Fields As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fields", 1)
        Dim Filter As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Filter", 2)
        Dim Options As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Options", 3)
        Dim Delete As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Delete", 4)
        '
        'WizardDatabase
        '
        Me.WizardDatabase.Controls.Add(Me.UltraGroupBox15)
        Me.WizardDatabase.Controls.Add(Me.UltraGroupBox14)
        Me.WizardDatabase.Controls.Add(Me.Header7)
        Me.WizardDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardDatabase.HelpTopic = ""
        Me.WizardDatabase.IsFinishPage = False
        Me.WizardDatabase.Name = "WizardDatabase"
        '
        'Header7
        '
        Me.Header7.CausesValidation = False
        Me.Header7.Description = "Choose the database and the table each Sage table is written to"
        Me.Header7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header7.Image = My.Resources.Resources.SE48
        Me.Header7.Name = "Header7"
        Me.Header7.Size = New System.Drawing.Size(700, 60)
        Me.Header7.Title = "Export to a Database"
        '
        'UltraGroupBox14
        '
        Me.UltraGroupBox14.Controls.Add(Me.LstDbConnections)
        Me.UltraGroupBox14.Controls.Add(Me.UltraButton3)
        Me.UltraGroupBox14.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox14.Name = "UltraGroupBox14"
        Me.UltraGroupBox14.Size = New System.Drawing.Size(676, 52)
        Me.UltraGroupBox14.Text = "Database Connection"
        '
        'LstDbConnections
        '
        Me.LstDbConnections.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.JobsBindingSource, "DbConnectionID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LstDbConnections.DataSource = Me.BsDatabaseConnections
        Me.LstDbConnections.DisplayMember = "ConnectionName"
        Me.LstDbConnections.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.LstDbConnections.Location = New System.Drawing.Point(12, 21)
        Me.LstDbConnections.Name = "LstDbConnections"
        Me.LstDbConnections.Size = New System.Drawing.Size(300, 21)
        Me.UltraValidator1.GetValidationSettings(Me.LstDbConnections).IsRequired = True
        Me.UltraValidator1.GetValidationSettings(Me.LstDbConnections).NotificationSettings.Caption = "Database Connection"
        Me.UltraValidator1.GetValidationSettings(Me.LstDbConnections).ValidationGroupKey = "Database"
        Me.LstDbConnections.ValueMember = "DbConnectionID"
        '
        'UltraButton3
        '
        Me.UltraButton3.Location = New System.Drawing.Point(318, 20)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton3.Text = "Add/Edit"
        '
        'UltraGroupBox15
        '
        Me.UltraGroupBox15.Controls.Add(Me.GridDbFieldMap)
        Me.UltraGroupBox15.Controls.Add(Me.LstDbTables)
        Me.UltraGroupBox15.Controls.Add(Me.BtnMoveUpDB)
        Me.UltraGroupBox15.Controls.Add(Me.BtnMoveDownDB)
        Me.UltraGroupBox15.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox15.Location = New System.Drawing.Point(12, 124)
        Me.UltraGroupBox15.Name = "UltraGroupBox15"
        Me.UltraGroupBox15.Size = New System.Drawing.Size(676, 316)
        Me.UltraGroupBox15.Text = "Table Mappings"
        '
        'LstDbTables (the list the DbTable cells pick from; BsDbTables gets the connection's tables)
        '
        Me.LstDbTables.DataSource = Me.BsDbTables
        Me.LstDbTables.DisplayMember = "TABLE_NAME"
        Me.LstDbTables.Location = New System.Drawing.Point(12, 21)
        Me.LstDbTables.Name = "LstDbTables"
        Me.LstDbTables.Size = New System.Drawing.Size(200, 21)
        Me.LstDbTables.ValueMember = "TABLE_NAME"
        Me.LstDbTables.Visible = False
        '
        'GridDbFieldMap
        '
        Me.GridDbFieldMap.DataSource = Me.BsTableMapping
        TableMappingID.Header.VisiblePosition = 0
        TableMappingID.Hidden = True
        JobID.Header.VisiblePosition = 1
        JobID.Hidden = True
        IsEnabled.Header.Caption = "Export"
        IsEnabled.Header.VisiblePosition = 2
        IsEnabled.Width = 50
        TableID.EditorComponent = Me.SageTableUltraComboEditor
        TableID.Header.Caption = "Sage Table"
        TableID.Header.VisiblePosition = 3
        TableID.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        TableID.Width = 180
        DbTable.EditorComponent = Me.LstDbTables
        DbTable.Header.Caption = "Database Table"
        DbTable.Header.VisiblePosition = 4
        DbTable.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
        DbTable.Width = 160
        DbField.Header.Caption = ""
        DbField.Header.VisiblePosition = 5
        DbField.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        DbField.Width = 20
        ExportUpdatedDataOnly.Header.Caption = "Updated Only"
        ExportUpdatedDataOnly.Header.VisiblePosition = 6
        ExportUpdatedDataOnly.Width = 60
        Fields.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Fields.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.Fields}
        Fields.Header.Caption = "Fields"
        Fields.Header.VisiblePosition = 7
        Fields.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Fields.Width = 50
        Filter.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Filter.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.Filter}
        Filter.Header.Caption = "Filter"
        Filter.Header.VisiblePosition = 8
        Filter.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Filter.Width = 50
        Options.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Options.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.NewFile}
        Options.Header.Caption = "Options"
        Options.Header.VisiblePosition = 9
        Options.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Options.Width = 50
        Delete.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Delete.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.Delete}
        Delete.Header.Caption = ""
        Delete.Header.VisiblePosition = 10
        Delete.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Delete.Width = 20
        SortOrder.Header.VisiblePosition = 11
        SortOrder.Hidden = True
        TableMapping.Columns.AddRange(New Object() {TableMappingID, JobID, IsEnabled, TableID, DbTable, DbField, ExportUpdatedDataOnly, Fields, Filter, Options, Delete, SortOrder})
        Me.GridDbFieldMap.DisplayLayout.BandsSerializer.Add(TableMapping)
        Me.GridDbFieldMap.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridDbFieldMap.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridDbFieldMap.DisplayLayout.NewColumnLoadStyle = Infragistics.Win.UltraWinGrid.NewColumnLoadStyle.Hide
        Me.GridDbFieldMap.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.GridDbFieldMap.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDbFieldMap.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridDbFieldMap.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.GridDbFieldMap.Location = New System.Drawing.Point(12, 21)
        Me.GridDbFieldMap.Name = "GridDbFieldMap"
        Me.GridDbFieldMap.Size = New System.Drawing.Size(600, 250)
        Me.GridDbFieldMap.Text = "Table Mappings"
        '
        'BtnMoveUpDB
        '
        Me.BtnMoveUpDB.Enabled = False
        Me.BtnMoveUpDB.Location = New System.Drawing.Point(618, 21)
        Me.BtnMoveUpDB.Name = "BtnMoveUpDB"
        Me.BtnMoveUpDB.Size = New System.Drawing.Size(50, 23)
        Me.BtnMoveUpDB.Text = "Up"
        '
        'BtnMoveDownDB
        '
        Me.BtnMoveDownDB.Enabled = False
        Me.BtnMoveDownDB.Location = New System.Drawing.Point(618, 50)
        Me.BtnMoveDownDB.Name = "BtnMoveDownDB"
        Me.BtnMoveDownDB.Size = New System.Drawing.Size(50, 23)
        Me.BtnMoveDownDB.Text = "Down"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(12, 280)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(90, 23)
        Me.UltraButton2.Text = "Relations"
    End Sub

End Class
