Partial Class JobWizard
    Inherits System.Windows.Forms.Form

    'Called by InitializeComponent: the page listing the job's Sage tables (GridSelectedSageFields
    'over BsTableMapping, with GridSorter1 ordering the rows by SortOrder).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutWizardExportSelections()
        Dim TableMapping As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TableMapping", -1)
        Dim TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim IsEnabled As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IsEnabled")
        Dim TableID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableID")
        Dim SortOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SortOrder")
        Dim Fields As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fields", 0)
        Dim Filter As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Filter", 1)
        Dim Options As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Options", 2)
        Dim Delete As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Delete", 3)
        '
        'WizardExportSelections
        '
        Me.WizardExportSelections.Controls.Add(Me.UltraGroupBox10)
        Me.WizardExportSelections.Controls.Add(Me.Header2)
        Me.WizardExportSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardExportSelections.HelpTopic = ""
        Me.WizardExportSelections.IsFinishPage = False
        Me.WizardExportSelections.Name = "WizardExportSelections"
        '
        'Header2
        '
        Me.Header2.CausesValidation = False
        Me.Header2.Description = "Choose the Sage tables and fields to export"
        Me.Header2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header2.Image = My.Resources.Resources.SE48
        Me.Header2.Name = "Header2"
        Me.Header2.Size = New System.Drawing.Size(700, 60)
        Me.Header2.Title = "Export Selections"
        '
        'UltraGroupBox10
        '
        Me.UltraGroupBox10.Controls.Add(Me.GridSelectedSageFields)
        Me.UltraGroupBox10.Controls.Add(Me.GridSorter1)
        Me.UltraGroupBox10.Controls.Add(Me.SageTableUltraComboEditor)
        Me.UltraGroupBox10.Controls.Add(Me.Button1)
        Me.UltraGroupBox10.Controls.Add(Me.UltraButton5)
        Me.UltraGroupBox10.Controls.Add(Me.BtnSOIDataSource)
        Me.UltraGroupBox10.Controls.Add(Me.UltraCheckEditor12)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(676, 372)
        Me.UltraGroupBox10.Text = "Sage Tables"
        '
        'SageTableUltraComboEditor (the list the TableID cells of the grids pick from)
        '
        Me.SageTableUltraComboEditor.DataSource = Me.BsSageTables
        Me.SageTableUltraComboEditor.DisplayMember = "Description"
        Me.SageTableUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SageTableUltraComboEditor.Location = New System.Drawing.Point(12, 21)
        Me.SageTableUltraComboEditor.Name = "SageTableUltraComboEditor"
        Me.SageTableUltraComboEditor.Size = New System.Drawing.Size(200, 21)
        Me.SageTableUltraComboEditor.ValueMember = "TableID"
        Me.SageTableUltraComboEditor.Visible = False
        '
        'GridSelectedSageFields
        '
        Me.GridSelectedSageFields.DataSource = Me.BsTableMapping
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
        TableID.Width = 300
        SortOrder.Header.VisiblePosition = 8
        SortOrder.Hidden = True
        Fields.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Fields.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.Fields}
        Fields.Header.Caption = "Fields"
        Fields.Header.VisiblePosition = 4
        Fields.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Fields.Width = 50
        Filter.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Filter.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.Filter}
        Filter.Header.Caption = "Filter"
        Filter.Header.VisiblePosition = 5
        Filter.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Filter.Width = 50
        Options.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Options.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.NewFile}
        Options.Header.Caption = "Options"
        Options.Header.VisiblePosition = 6
        Options.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Options.Width = 50
        Delete.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Delete.CellButtonAppearance = New Infragistics.Win.Appearance() With {.Image = My.Resources.Resources.Delete}
        Delete.Header.Caption = ""
        Delete.Header.VisiblePosition = 7
        Delete.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Delete.Width = 20
        TableMapping.Columns.AddRange(New Object() {TableMappingID, JobID, IsEnabled, TableID, Fields, Filter, Options, Delete, SortOrder})
        Me.GridSelectedSageFields.DisplayLayout.BandsSerializer.Add(TableMapping)
        Me.GridSelectedSageFields.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GridSelectedSageFields.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridSelectedSageFields.DisplayLayout.NewColumnLoadStyle = Infragistics.Win.UltraWinGrid.NewColumnLoadStyle.Hide
        Me.GridSelectedSageFields.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.GridSelectedSageFields.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSelectedSageFields.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridSelectedSageFields.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.GridSelectedSageFields.Location = New System.Drawing.Point(12, 21)
        Me.GridSelectedSageFields.Name = "GridSelectedSageFields"
        Me.GridSelectedSageFields.Size = New System.Drawing.Size(600, 280)
        Me.GridSelectedSageFields.Text = "Sage Tables"
        '
        'GridSorter1
        '
        Me.GridSorter1.Column = "SortOrder"
        Me.GridSorter1.Grid = Me.GridSelectedSageFields
        Me.GridSorter1.Location = New System.Drawing.Point(618, 21)
        Me.GridSorter1.Name = "GridSorter1"
        Me.GridSorter1.Size = New System.Drawing.Size(38, 280)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 310)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.Text = "Relations"
        '
        'UltraButton5
        '
        Me.UltraButton5.Location = New System.Drawing.Point(108, 310)
        Me.UltraButton5.Name = "UltraButton5"
        Me.UltraButton5.Size = New System.Drawing.Size(90, 23)
        Me.UltraButton5.Text = "Preview"
        '
        'BtnSOIDataSource (shown for Order Importer jobs)
        '
        Me.BtnSOIDataSource.Location = New System.Drawing.Point(204, 310)
        Me.BtnSOIDataSource.Name = "BtnSOIDataSource"
        Me.BtnSOIDataSource.Size = New System.Drawing.Size(90, 23)
        Me.BtnSOIDataSource.Text = "Data Source"
        Me.BtnSOIDataSource.Visible = False
        '
        'UltraCheckEditor12
        '
        Me.UltraCheckEditor12.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.JobsBindingSource, "FiltersEnabled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UltraCheckEditor12.Location = New System.Drawing.Point(12, 340)
        Me.UltraCheckEditor12.Name = "UltraCheckEditor12"
        Me.UltraCheckEditor12.Size = New System.Drawing.Size(300, 20)
        Me.UltraCheckEditor12.Text = "Filters enabled"
    End Sub

End Class
