' Lets the user pick which schema fields of one mapped table are exported, keeping each choice as
' a row in the shared FieldMapping table keyed by TableMappingID and field name. On load it binds
' the grid to that table's fields, may seed mappings from fields flagged Common, then copies
' existing mapping values into each grid row. Ticking Selected adds a mapping and unlocks the
' alias and fixed-value cells, while unticking deletes it and locks them. Later cell edits are
' written back by an AfterCellUpdate handler that is attached only at the end of loading, so the
' load-time copy is not written back.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Public Class SelectExportFields
    Private SageSchema As SageSchema
    Private TableInfo As DataDataSet.TableMappingRow
    Private Job As DataDataSet.JobsRow

    ''' <summary>
    ''' Declared WithEvents so the Handles clause below receives its HeaderCheckBoxClicked event
    ''' once the filter is assigned to the grid.
    ''' </summary>
    Private WithEvents aCheckBoxOnHeader_CreationFilter As New CheckBoxOnHeader_CreationFilter
    Public Sub New(ByVal ObjSageSchema As SageSchema, ByVal ObjTableInfo As DataDataSet.TableMappingRow)
        SageSchema = ObjSageSchema
        TableInfo = ObjTableInfo
        ' Indexing the Select result with (0) throws if no Jobs row has this JobID.
        Job = SharedCode.AppDataSet.Jobs.Select("JobID=" & TableInfo.JobID)(0)
        InitializeComponent()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Used only to append the table's description to the window title.
        Dim myMention = (From Rows In SageSchema.SageTables Where Rows.TableID = TableInfo.TableID).FirstOrDefault

        Me.Text = Me.Text & ": " & myMention.Description
        UltraGrid1.CreationFilter = aCheckBoxOnHeader_CreationFilter
        ' The view keeps just this table's fields, sorted by NameOdbc, which sets the grid's row
        ' order.
        BindingSource1.DataSource = New DataView(SageSchema.SageFields, "TableID=" & TableInfo.TableID, "NameOdbc", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BindingSource1.Filter = "TableID=" & TableInfo.TableID

        ' Used only to decide whether to offer the default selection.
        Dim FieldMappings As DataDataSet.FieldMappingRow() = SharedCode.AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID)

        ' Because AndAlso short-circuits, the question is asked only for jobs not exporting to
        ' OrderImporter that have no mappings yet.
        If (Job.ExportTo <> ExportTo.OrderImporter) AndAlso (FieldMappings.Length = 0) AndAlso MsgBox("As there are no fields selected yet would you like the most commonly used fields selected as a starting point", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Select Fields") = MsgBoxResult.Yes Then
            For Each Row As UltraGridRow In UltraGrid1.Rows
                If Convert.ToBoolean(Row.Cells("Common").Value) Then
                    ' Only TableMappingID and FieldName are set here, so seeded fields start
                    ' without an alias or fixed value.
                    Dim MyMapping As DataDataSet.FieldMappingRow = SharedCode.AppDataSet.FieldMapping.NewFieldMappingRow()
                    MyMapping.TableMappingID = TableInfo.TableMappingID
                    MyMapping.FieldName = Row.Cells("NameOdbc").Value
                    SharedCode.AppDataSet.FieldMapping.AddFieldMappingRow(MyMapping)
                End If
            Next
        End If
        ' The handler is not attached yet, so these cell writes are not pushed back into the
        ' mappings.
        For Each Row As UltraGridRow In UltraGrid1.Rows
            FieldMappings = SharedCode.AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID & " AND FieldName='" & Row.Cells("NameOdbc").Value & "'")

            If FieldMappings.Length > 0 Then
                Row.Cells("Selected").Value = True
                ' If a field has several mappings, only the first supplies the values shown.
                Row.Cells("ExportAlias").Value = FieldMappings(0).ExportAlias
                Row.Cells("FixedValue").Value = FieldMappings(0).FixedValue
                Row.Cells("FixedValueMode").Value = FieldMappings(0).FixedValueMode
            Else
                Row.Cells("FixedValue").Value = ""
                Row.Cells("FixedValueMode").Value = DBNull.Value
                Row.Cells("Selected").Value = False
            End If
        Next

        AddHandler UltraGrid1.AfterCellUpdate, AddressOf UltraGrid1_AfterCellUpdate
        ' The close button works only when the owning form has the same type as Form1.
        Button3.Enabled = (Me.Owner.GetType Is Form1.GetType)
    End Sub
    Private Sub aCheckBoxOnHeader_CreationFilter_HeaderCheckBoxClicked(ByVal sender As Object, ByVal e As GarnoRa.CheckBoxOnHeader_CreationFilter.HeaderCheckBoxEventArgs) Handles aCheckBoxOnHeader_CreationFilter.HeaderCheckBoxClicked
        Dim Level As Integer = e.Header.Column.Level

        ' Only Boolean columns react to the header checkbox.
        If e.Header.Column.DataType Is GetType(Boolean) Then
            Dim row As UltraGridRow
            For Each row In e.Rows
                ' A row already in that state is skipped: ticking it again would map the field twice.
                If Convert.ToBoolean(row.Cells(e.Header.Column.Index).Value) = e.CheckState.Equals(CheckState.Checked) Then Continue For
                row.Cells(e.Header.Column.Index).Value = e.CheckState.Equals(CheckState.Checked)
                ' CellChange is called directly so each row changed here goes through the same add
                ' or delete path as a user click, e.g. checking the header adds one mapping per
                ' unticked row and none for rows already ticked.
                UltraGrid1_CellChange(UltraGrid1, New CellEventArgs(row.Cells(e.Header.Column.Index)))
            Next
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As System.Object, ByVal e As CellEventArgs)
        ' DataTable.Select skips deleted rows, so after an untick deletes the mapping, the cell
        ' resets that follow find nothing and change nothing. Edits on unselected rows are
        ' likewise ignored.
        Dim FieldMappings As DataDataSet.FieldMappingRow() = SharedCode.AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID & " AND FieldName='" & e.Cell.Row.Cells("NameOdbc").Value & "'")
        If FieldMappings.Length > 0 Then
            Select Case e.Cell.Column.Key
                Case "ExportAlias"
                    ' Concatenating with "" turns a null cell value into an empty string.
                    FieldMappings(0).ExportAlias = "" & e.Cell.Value
                Case "FixedValue"
                    FieldMappings(0).FixedValue = "" & e.Cell.Value
                Case "FixedValueMode"
                    FieldMappings(0).FixedValueMode = CInt(e.Cell.Value)
            End Select
        End If
    End Sub

    Private Sub UltraGrid1_CellChange(ByVal sender As System.Object, ByVal e As CellEventArgs) Handles UltraGrid1.CellChange
        If e.Cell.Column.Key = "Selected" Then
            ' The cell's Text is read here, so the same test works for user clicks and for the
            ' header path.
            If Convert.ToBoolean(e.Cell.Text) Then
                Dim MyMapping As DataDataSet.FieldMappingRow = SharedCode.AppDataSet.FieldMapping.NewFieldMappingRow()
                MyMapping.TableMappingID = TableInfo.TableMappingID
                MyMapping.FieldName = e.Cell.Row.Cells("NameOdbc").Value
                SharedCode.AppDataSet.FieldMapping.AddFieldMappingRow(MyMapping)
                e.Cell.Row.Cells("ExportAlias").Activation = Activation.AllowEdit
                e.Cell.Row.Cells("FixedValue").Activation = Activation.AllowEdit
                ' A newly selected field gets FixedValueMode 1, which the AfterCellUpdate handler
                ' then stores in the new mapping.
                e.Cell.Row.Cells("FixedValueMode").Value = 1
                e.Cell.Row.Cells("FixedValueMode").Activation = Activation.AllowEdit
            Else
                Dim FieldMappings As DataDataSet.FieldMappingRow() = SharedCode.AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID & " AND FieldName='" & e.Cell.Row.Cells("NameOdbc").Value & "'")
                ' Every matching mapping is deleted. The cells are reset inside the loop, so they
                ' are left as they are when none match.
                For Each dr In FieldMappings
                    dr.Delete()
                    e.Cell.Row.Cells("ExportAlias").Value = ""
                    e.Cell.Row.Cells("ExportAlias").Activation = Activation.Disabled
                    e.Cell.Row.Cells("FixedValue").Value = ""
                    e.Cell.Row.Cells("FixedValue").Activation = Activation.Disabled
                    e.Cell.Row.Cells("FixedValueMode").Value = DBNull.Value
                    e.Cell.Row.Cells("FixedValueMode").Activation = Activation.Disabled
                Next
            End If
        End If
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As System.Object, ByVal e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Keeps the alias and fixed-value cells editable only on selected rows whenever the grid
        ' creates or refreshes a row.
        If Convert.ToBoolean(e.Row.Cells("Selected").Text) Then
            e.Row.Cells("ExportAlias").Activation = Activation.AllowEdit
            e.Row.Cells("FixedValue").Activation = Activation.AllowEdit
            e.Row.Cells("FixedValueMode").Activation = Activation.AllowEdit
        Else
            e.Row.Cells("ExportAlias").Activation = Activation.Disabled
            e.Row.Cells("FixedValue").Activation = Activation.Disabled
            e.Row.Cells("FixedValueMode").Activation = Activation.Disabled
        End If
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' The child dialog works on the same schema and table mapping. It is closed and disposed
        ' after ShowDialog returns.
        Dim Frm As New CustomFields(SageSchema, TableInfo)
        Frm.ShowDialog(Me)
        Frm.Close()
        Frm.Dispose()
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        ' Opened the same way as the custom fields dialog, on this table mapping.
        Dim Frm As New ColumnOrder(SageSchema, TableInfo)
        Frm.ShowDialog(Me)
        Frm.Close()
        Frm.Dispose()

    End Sub
End Class
