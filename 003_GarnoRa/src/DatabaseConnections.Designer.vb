<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseConnections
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
        Me.components = New System.ComponentModel.Container
        Dim ConnectionNameLabel As System.Windows.Forms.Label
        Dim UsernameLabel As System.Windows.Forms.Label
        Dim PasswordLabel As System.Windows.Forms.Label
        Dim ServerLabel As System.Windows.Forms.Label
        Dim DatabaseTypeLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Browse")
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DatabaseConnections", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbConnectionID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ConnectionName")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Database")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Username")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Password")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Server")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DatabaseType")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CommandTimeout")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Port")
        Me.DatabaseLabel = New System.Windows.Forms.Label
        Me.GrpSagePath = New Infragistics.Win.Misc.UltraGroupBox
        Me.TxtPort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BsDatabaseConnections = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New GarnoRa.DataDataSet
        Me.CommandTimeoutTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton
        Me.DatabaseTypeUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ConnectionNameUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DatabaseUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UsernameUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PasswordUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ServerUltraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Button3 = New Infragistics.Win.Misc.UltraButton
        Me.Button2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        ConnectionNameLabel = New System.Windows.Forms.Label
        UsernameLabel = New System.Windows.Forms.Label
        PasswordLabel = New System.Windows.Forms.Label
        ServerLabel = New System.Windows.Forms.Label
        DatabaseTypeLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        CType(Me.GrpSagePath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSagePath.SuspendLayout()
        CType(Me.TxtPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsDatabaseConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandTimeoutTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseTypeUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionNameUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsernameUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerUltraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConnectionNameLabel
        '
        ConnectionNameLabel.AutoSize = True
        ConnectionNameLabel.Location = New System.Drawing.Point(59, 29)
        ConnectionNameLabel.Name = "ConnectionNameLabel"
        ConnectionNameLabel.Size = New System.Drawing.Size(95, 13)
        ConnectionNameLabel.TabIndex = 2
        ConnectionNameLabel.Text = "Connection Name:"
        '
        'UsernameLabel
        '
        UsernameLabel.AutoSize = True
        UsernameLabel.Location = New System.Drawing.Point(96, 190)
        UsernameLabel.Name = "UsernameLabel"
        UsernameLabel.Size = New System.Drawing.Size(58, 13)
        UsernameLabel.TabIndex = 6
        UsernameLabel.Text = "Username:"
        '
        'PasswordLabel
        '
        PasswordLabel.AutoSize = True
        PasswordLabel.Location = New System.Drawing.Point(98, 216)
        PasswordLabel.Name = "PasswordLabel"
        PasswordLabel.Size = New System.Drawing.Size(56, 13)
        PasswordLabel.TabIndex = 8
        PasswordLabel.Text = "Password:"
        '
        'ServerLabel
        '
        ServerLabel.AutoSize = True
        ServerLabel.Location = New System.Drawing.Point(113, 83)
        ServerLabel.Name = "ServerLabel"
        ServerLabel.Size = New System.Drawing.Size(41, 13)
        ServerLabel.TabIndex = 10
        ServerLabel.Text = "Server:"
        '
        'DatabaseTypeLabel
        '
        DatabaseTypeLabel.AutoSize = True
        DatabaseTypeLabel.Location = New System.Drawing.Point(71, 56)
        DatabaseTypeLabel.Name = "DatabaseTypeLabel"
        DatabaseTypeLabel.Size = New System.Drawing.Size(83, 13)
        DatabaseTypeLabel.TabIndex = 11
        DatabaseTypeLabel.Text = "Database Type:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(24, 164)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(130, 13)
        Label1.TabIndex = 19
        Label1.Text = "Query Timeout (Seconds):"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(125, 137)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(29, 13)
        Label2.TabIndex = 21
        Label2.Text = "Port:"
        '
        'DatabaseLabel
        '
        Me.DatabaseLabel.Location = New System.Drawing.Point(39, 110)
        Me.DatabaseLabel.Name = "DatabaseLabel"
        Me.DatabaseLabel.Size = New System.Drawing.Size(115, 21)
        Me.DatabaseLabel.TabIndex = 4
        Me.DatabaseLabel.Text = "Database:"
        Me.DatabaseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpSagePath
        '
        Me.GrpSagePath.Controls.Add(Me.TxtPort)
        Me.GrpSagePath.Controls.Add(Label2)
        Me.GrpSagePath.Controls.Add(Me.CommandTimeoutTextEditor)
        Me.GrpSagePath.Controls.Add(Label1)
        Me.GrpSagePath.Controls.Add(Me.UltraButton3)
        Me.GrpSagePath.Controls.Add(DatabaseTypeLabel)
        Me.GrpSagePath.Controls.Add(Me.DatabaseTypeUltraComboEditor)
        Me.GrpSagePath.Controls.Add(ConnectionNameLabel)
        Me.GrpSagePath.Controls.Add(Me.ConnectionNameUltraTextEditor)
        Me.GrpSagePath.Controls.Add(Me.DatabaseLabel)
        Me.GrpSagePath.Controls.Add(Me.DatabaseUltraTextEditor)
        Me.GrpSagePath.Controls.Add(UsernameLabel)
        Me.GrpSagePath.Controls.Add(Me.UsernameUltraTextEditor)
        Me.GrpSagePath.Controls.Add(PasswordLabel)
        Me.GrpSagePath.Controls.Add(Me.PasswordUltraTextEditor)
        Me.GrpSagePath.Controls.Add(ServerLabel)
        Me.GrpSagePath.Controls.Add(Me.ServerUltraTextEditor)
        Me.GrpSagePath.Enabled = False
        Me.GrpSagePath.Location = New System.Drawing.Point(244, 15)
        Me.GrpSagePath.Name = "GrpSagePath"
        Me.GrpSagePath.Size = New System.Drawing.Size(538, 277)
        Me.GrpSagePath.TabIndex = 12
        Me.GrpSagePath.Text = "Connection Details"
        '
        'TxtPort
        '
        Me.TxtPort.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "Port", True))
        Me.TxtPort.Location = New System.Drawing.Point(160, 133)
        Me.TxtPort.Name = "TxtPort"
        Me.TxtPort.Size = New System.Drawing.Size(56, 21)
        Me.TxtPort.TabIndex = 22
        '
        'BsDatabaseConnections
        '
        Me.BsDatabaseConnections.DataMember = "DatabaseConnections"
        Me.BsDatabaseConnections.DataSource = Me.DataDataSet
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CommandTimeoutTextEditor
        '
        Me.CommandTimeoutTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "CommandTimeout", True))
        Me.CommandTimeoutTextEditor.Location = New System.Drawing.Point(160, 160)
        Me.CommandTimeoutTextEditor.Name = "CommandTimeoutTextEditor"
        Me.CommandTimeoutTextEditor.Size = New System.Drawing.Size(56, 21)
        Me.CommandTimeoutTextEditor.TabIndex = 20
        '
        'UltraButton3
        '
        Me.UltraButton3.Location = New System.Drawing.Point(160, 237)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton3.TabIndex = 18
        Me.UltraButton3.Text = "Test"
        '
        'DatabaseTypeUltraComboEditor
        '
        Me.DatabaseTypeUltraComboEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "DatabaseType", True))
        Me.DatabaseTypeUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "1"
        ValueListItem1.DisplayText = "Miscrosoft Access"
        ValueListItem2.DataValue = "2"
        ValueListItem2.DisplayText = "Microsoft SQL Server"
        ValueListItem3.DataValue = "3"
        ValueListItem3.DisplayText = "MySQL"
        ValueListItem4.DataValue = "4"
        ValueListItem4.DisplayText = "Odbc"
        Me.DatabaseTypeUltraComboEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        Me.DatabaseTypeUltraComboEditor.Location = New System.Drawing.Point(160, 52)
        Me.DatabaseTypeUltraComboEditor.Name = "DatabaseTypeUltraComboEditor"
        Me.DatabaseTypeUltraComboEditor.Size = New System.Drawing.Size(215, 21)
        Me.DatabaseTypeUltraComboEditor.TabIndex = 12
        '
        'ConnectionNameUltraTextEditor
        '
        Me.ConnectionNameUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "ConnectionName", True))
        Me.ConnectionNameUltraTextEditor.Location = New System.Drawing.Point(160, 25)
        Me.ConnectionNameUltraTextEditor.Name = "ConnectionNameUltraTextEditor"
        Me.ConnectionNameUltraTextEditor.Size = New System.Drawing.Size(215, 21)
        Me.ConnectionNameUltraTextEditor.TabIndex = 3
        '
        'DatabaseUltraTextEditor
        '
        EditorButton1.Key = "Browse"
        EditorButton1.Text = "Browse"
        Me.DatabaseUltraTextEditor.ButtonsRight.Add(EditorButton1)
        Me.DatabaseUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "Database", True))
        Me.DatabaseUltraTextEditor.Location = New System.Drawing.Point(160, 106)
        Me.DatabaseUltraTextEditor.Name = "DatabaseUltraTextEditor"
        Me.DatabaseUltraTextEditor.Size = New System.Drawing.Size(363, 21)
        Me.DatabaseUltraTextEditor.TabIndex = 5
        '
        'UsernameUltraTextEditor
        '
        Me.UsernameUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "Username", True))
        Me.UsernameUltraTextEditor.Location = New System.Drawing.Point(160, 186)
        Me.UsernameUltraTextEditor.Name = "UsernameUltraTextEditor"
        Me.UsernameUltraTextEditor.Size = New System.Drawing.Size(171, 21)
        Me.UsernameUltraTextEditor.TabIndex = 7
        '
        'PasswordUltraTextEditor
        '
        Me.PasswordUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "Password", True))
        Me.PasswordUltraTextEditor.Location = New System.Drawing.Point(160, 212)
        Me.PasswordUltraTextEditor.Name = "PasswordUltraTextEditor"
        Me.PasswordUltraTextEditor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordUltraTextEditor.Size = New System.Drawing.Size(171, 21)
        Me.PasswordUltraTextEditor.TabIndex = 9
        '
        'ServerUltraTextEditor
        '
        Me.ServerUltraTextEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsDatabaseConnections, "Server", True))
        Me.ServerUltraTextEditor.Location = New System.Drawing.Point(160, 79)
        Me.ServerUltraTextEditor.Name = "ServerUltraTextEditor"
        Me.ServerUltraTextEditor.Size = New System.Drawing.Size(215, 21)
        Me.ServerUltraTextEditor.TabIndex = 11
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.BsDatabaseConnections
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Hidden = True
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.Header.Caption = "Connection"
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Hidden = True
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn1, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn2, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(12, 15)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(214, 308)
        Me.UltraGrid1.TabIndex = 13
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(694, 298)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(600, 298)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "OK"
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(244, 298)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton1.TabIndex = 16
        Me.UltraButton1.Text = "New"
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(338, 298)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(88, 25)
        Me.UltraButton2.TabIndex = 17
        Me.UltraButton2.Text = "Delete"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'DatabaseConnections
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 330)
        Me.Controls.Add(Me.UltraButton2)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.GrpSagePath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DatabaseConnections"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Database Connections"
        CType(Me.GrpSagePath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSagePath.ResumeLayout(False)
        Me.GrpSagePath.PerformLayout()
        CType(Me.TxtPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsDatabaseConnections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandTimeoutTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseTypeUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionNameUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsernameUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerUltraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpSagePath As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BsDatabaseConnections As System.Windows.Forms.BindingSource
    Friend WithEvents DataDataSet As GarnoRa.DataDataSet
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ConnectionNameUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DatabaseUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UsernameUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PasswordUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ServerUltraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DatabaseTypeUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UltraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DatabaseLabel As System.Windows.Forms.Label
    Friend WithEvents CommandTimeoutTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtPort As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
