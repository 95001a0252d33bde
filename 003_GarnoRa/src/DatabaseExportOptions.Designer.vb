<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseExportOptions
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FieldMapping", -1)
        Dim FieldMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FieldMappingID")
        Dim TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim FieldName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FieldName")
        Dim DbField As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbField")
        Dim ExportAlias As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ExportAlias")
        Dim IncludeInWhereSQL As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IncludeInWhereSQL")
        Dim FixedValue As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FixedValue")
        Dim FixedValueMode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FixedValueMode")
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BsWhereFields = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New GarnoRa.DataDataSet()
        Me.Button3 = New Infragistics.Win.Misc.UltraButton()
        Me.Button2 = New Infragistics.Win.Misc.UltraButton()
        Me.BsTables = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label14 = New Infragistics.Win.Misc.UltraLabel()
        Me.GrpWhereOptions = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsWhereFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpWhereOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpWhereOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.BsWhereFields
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        FieldMappingID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        FieldMappingID.Header.VisiblePosition = 0
        FieldMappingID.Hidden = True
        TableMappingID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        TableMappingID.Header.VisiblePosition = 1
        TableMappingID.Hidden = True
        FieldName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        FieldName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        FieldName.Header.Caption = "Field"
        FieldName.Header.VisiblePosition = 3
        DbField.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DbField.Header.VisiblePosition = 4
        DbField.Hidden = True
        ExportAlias.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        ExportAlias.Header.Caption = "Alias"
        ExportAlias.Header.VisiblePosition = 5
        ExportAlias.Hidden = True
        ExportAlias.Width = 136
        IncludeInWhereSQL.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        IncludeInWhereSQL.Header.Caption = ""
        IncludeInWhereSQL.Header.VisiblePosition = 2
        FixedValue.Header.VisiblePosition = 6
        FixedValue.Hidden = True
        FixedValueMode.Header.VisiblePosition = 7
        FixedValueMode.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {FieldMappingID, TableMappingID, FieldName, DbField, ExportAlias, IncludeInWhereSQL, FixedValue, FixedValueMode})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.NewColumnLoadStyle = Infragistics.Win.UltraWinGrid.NewColumnLoadStyle.Hide
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(22, 64)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(292, 129)
        Me.UltraGrid1.TabIndex = 13
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'BsWhereFields
        '
        Me.BsWhereFields.DataMember = "FieldMapping"
        Me.BsWhereFields.DataSource = Me.DataDataSet
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(185, 283)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(91, 283)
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
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BsTables, "DatabaseUpdateMode", True))
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "1"
        ValueListItem1.DisplayText = "Insert And Update "
        ValueListItem2.DataValue = "2"
        ValueListItem2.DisplayText = "Insert Only"
        ValueListItem3.DataValue = "3"
        ValueListItem3.DisplayText = "Update Only"
        ValueListItem4.DataValue = "4"
        ValueListItem4.DisplayText = "Clear And Fill"
        Me.UltraComboEditor1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        Me.UltraComboEditor1.Location = New System.Drawing.Point(143, 38)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(144, 21)
        Me.UltraComboEditor1.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 14)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Database Update Mode"
        '
        'GrpWhereOptions
        '
        Me.GrpWhereOptions.Controls.Add(Me.UltraGrid1)
        Me.GrpWhereOptions.Controls.Add(Me.UltraLabel1)
        Me.GrpWhereOptions.Location = New System.Drawing.Point(12, 65)
        Me.GrpWhereOptions.Name = "GrpWhereOptions"
        Me.GrpWhereOptions.Size = New System.Drawing.Size(336, 212)
        Me.GrpWhereOptions.TabIndex = 18
        Me.GrpWhereOptions.Text = "Existing Records"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(22, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(309, 40)
        Me.UltraLabel1.TabIndex = 18
        Me.UltraLabel1.Text = "Select the field(s) that must match values with the exported data to consider the " & _
    "database record a match for updates."
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BsTables, "ExportUpdatedDataOnly", True))
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(143, 12)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(162, 20)
        Me.UltraCheckEditor1.TabIndex = 19
        Me.UltraCheckEditor1.Text = "Export Updated  Only"
        '
        'DatabaseExportOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(363, 320)
        Me.Controls.Add(Me.UltraCheckEditor1)
        Me.Controls.Add(Me.GrpWhereOptions)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.UltraComboEditor1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DatabaseExportOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Options"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsWhereFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpWhereOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpWhereOptions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BsWhereFields As System.Windows.Forms.BindingSource
    Friend WithEvents DataDataSet As GarnoRa.DataDataSet
    Friend WithEvents BsTables As System.Windows.Forms.BindingSource
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GrpWhereOptions As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
