<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SageSchamaDataEditor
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
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SageTables", -1)
        Dim UltraGridColumn293 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableID")
        Dim UltraGridColumn294 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NameSdo")
        Dim UltraGridColumn295 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NameOdbc")
        Dim UltraGridColumn296 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrimaryKeySdo")
        Dim UltraGridColumn297 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrimaryKeyOdbc")
        Dim UltraGridColumn298 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageVersion")
        Dim UltraGridColumn299 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChildTable")
        Dim UltraGridColumn300 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description")
        Dim UltraGridColumn301 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CanUseSDO")
        Dim UltraGridColumn302 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IsSdoRecord")
        Dim UltraGridColumn303 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HideFromUI")
        Dim UltraGridColumn304 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SortOrder")
        Dim UltraGridColumn305 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableToFields")
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TableToFields", 0)
        Dim UltraGridColumn306 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableID")
        Dim UltraGridColumn307 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NameOdbc")
        Dim UltraGridColumn308 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NameSdo")
        Dim UltraGridColumn309 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageVersion")
        Dim UltraGridColumn310 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DataType")
        Dim UltraGridColumn311 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaxLength")
        Dim UltraGridColumn312 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description")
        Dim UltraGridColumn313 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Common")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SageSchema1 = New GarnoRa.SageSchema
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.BsDataTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsTables = New System.Windows.Forms.BindingSource(Me.components)
        Me.BsFields = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.SageSchema1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsDataTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BsFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SageSchema1
        '
        Me.SageSchema1.DataSetName = "SageSchema"
        Me.SageSchema1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"DataTypes", "SageTables", "SageFields"})
        Me.ComboBox1.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(1053, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'BsDataTypes
        '
        Me.BsDataTypes.DataMember = "DataTypes"
        Me.BsDataTypes.DataSource = Me.SageSchema1
        '
        'BsTables
        '
        Me.BsTables.DataMember = "SageTables"
        Me.BsTables.DataSource = Me.SageSchema1
        '
        'BsFields
        '
        Me.BsFields.DataMember = "SageFields"
        Me.BsFields.DataSource = Me.SageSchema1
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataMember = "SageTables"
        Me.UltraGrid1.DataSource = Me.SageSchema1
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance36
        UltraGridColumn293.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn293.Header.VisiblePosition = 0
        UltraGridColumn294.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn294.Header.VisiblePosition = 1
        UltraGridColumn295.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn295.Header.VisiblePosition = 3
        UltraGridColumn296.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn296.Header.VisiblePosition = 4
        UltraGridColumn297.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn297.Header.VisiblePosition = 5
        UltraGridColumn298.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn298.Header.VisiblePosition = 6
        UltraGridColumn299.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn299.Header.VisiblePosition = 7
        UltraGridColumn300.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn300.Header.VisiblePosition = 2
        UltraGridColumn301.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn301.Header.VisiblePosition = 8
        UltraGridColumn302.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn302.Header.VisiblePosition = 9
        UltraGridColumn303.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn303.Header.VisiblePosition = 10
        UltraGridColumn304.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn304.Header.VisiblePosition = 11
        UltraGridColumn305.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn305.Header.VisiblePosition = 12
        UltraGridBand13.Columns.AddRange(New Object() {UltraGridColumn293, UltraGridColumn294, UltraGridColumn295, UltraGridColumn296, UltraGridColumn297, UltraGridColumn298, UltraGridColumn299, UltraGridColumn300, UltraGridColumn301, UltraGridColumn302, UltraGridColumn303, UltraGridColumn304, UltraGridColumn305})
        UltraGridColumn306.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn306.Header.VisiblePosition = 0
        UltraGridColumn307.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn307.Header.VisiblePosition = 1
        UltraGridColumn308.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn308.Header.VisiblePosition = 2
        UltraGridColumn309.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn309.Header.VisiblePosition = 3
        UltraGridColumn310.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn310.Header.VisiblePosition = 4
        UltraGridColumn311.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn311.Header.VisiblePosition = 5
        UltraGridColumn312.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn312.Header.VisiblePosition = 6
        UltraGridColumn313.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn313.Header.VisiblePosition = 7
        UltraGridBand14.Columns.AddRange(New Object() {UltraGridColumn306, UltraGridColumn307, UltraGridColumn308, UltraGridColumn309, UltraGridColumn310, UltraGridColumn311, UltraGridColumn312, UltraGridColumn313})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Highlight
        Appearance41.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance43
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Me.UltraGrid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance45.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance46
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance47
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 21)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1053, 692)
        Me.UltraGrid1.TabIndex = 2
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'SageSchamaDataEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1053, 713)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "SageSchamaDataEditor"
        Me.Text = "SageSchamaDataEditor"
        CType(Me.SageSchema1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsDataTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BsFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SageSchema1 As GarnoRa.SageSchema
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents BsDataTypes As System.Windows.Forms.BindingSource
    Friend WithEvents BsTables As System.Windows.Forms.BindingSource
    Friend WithEvents BsFields As System.Windows.Forms.BindingSource
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
