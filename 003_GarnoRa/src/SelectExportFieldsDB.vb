' Edits, for one table mapping, which SageFields entries feed which columns of a database table,
' using a grid bound to the shared FieldMapping table. The form's Load handler filters
' FieldMapping to the current TableMappingID and binds it, with SageFields and the supplied
' Columns table as lookup sources. Grid events stamp new rows with the mapping ID, tick
' IncludeInWhereSQL for the primary key field and set icons. Button2 checks every row against
' SageSchema and the column metadata and sets DialogResult to OK only when all rows pass.
' UltraButton1 adds or updates a mapping for each Sage field whose NameOdbc equals a column name.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class SelectExportFieldsDB
    Dim SageSchema As SageSchema
    Dim TableInfo As DataDataSet.TableMappingRow
    Dim Columns As DataTable
    ''' <summary>
    ''' Set in the Load handler, so the grid handlers that read PrimaryKeyOdbc depend on Load having
    ''' run first.
    ''' </summary>
    Dim SageTableInfo As SageSchema.SageTablesRow

    ''' <summary>
    ''' The three inputs are stored before InitializeComponent, so they are already set when
    ''' designer setup runs.
    ''' </summary>
    Public Sub New(ObjSageSchema As SageSchema, ObjTableInfo As DataDataSet.TableMappingRow, pColumns As DataTable)
        SageSchema = ObjSageSchema
        TableInfo = ObjTableInfo
        Columns = pColumns
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub DatabaseConnections_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A SageTables row with this TableID must exist, because element 0 of the Select result is
        ' taken without a check.
        SageTableInfo = CType(SageSchema.SageTables.Select("TableID=" & TableInfo.TableID)(0), SageSchema.SageTablesRow)
        ' Only current rows are shown, so a row deleted through the Delete button leaves the grid.
        ' Rows of other mappings are hidden by the TableMappingID filter.
        BindingSource1.DataSource = New DataView(SharedCode.AppDataSet.FieldMapping, "TableMappingID=" & TableInfo.TableMappingID, "", DataViewRowState.CurrentRows)

        BsSageFields.DataSource = New DataView(SageSchema.SageFields, "TableID=" & TableInfo.TableID, "NameOdbc", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BindingSource1.Filter = "TableMappingID=" & TableInfo.TableMappingID
        BsSageFields.Filter = "TableID=" & TableInfo.TableID
        ' Button2 reads COLUMN_NAME and IS_NULLABLE from this table, and also
        ' CHARACTER_MAXIMUM_LENGTH or COLUMN_SIZE when those columns exist.
        BsDbFields.DataSource = Columns


        ' Button3 is enabled only when the owner has the same type as the default Form1 instance.
        Button3.Enabled = Me.Owner.GetType Is My.Forms.Form1.GetType
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ok As Boolean = True
        'validate grid
        For Each row As UltraGridRow In UltraGrid1.Rows
            With row
                ' Earlier error marks are cleared so that each run shows only the problems found
                ' now.
                .Cells("DbField").Appearance.Image = Nothing
                .Cells("DbField").ToolTipText = ""
                ' A row that does not name a field of this Sage table is marked invalid.
                Dim SageFieldRows() As DataRow = SageSchema.SageFields.Select("TableID=" & TableInfo.TableID & " AND NameOdbc='" & .Cells("FieldName").Value & "'")
                Dim SageField As SageSchema.SageFieldsRow = Nothing
                If SageFieldRows.Length > 0 Then SageField = CType(SageFieldRows(0), SageSchema.SageFieldsRow)
                ' The DbField value is matched to COLUMN_NAME by exact name.
                Dim col() As DataRow = Columns.Select("COLUMN_NAME='" & .Cells("DbField").Value & "'")
                If SageField Is Nothing Then
                    .Cells("DbField").Appearance.Image = My.Resources._Error
                    .Cells("DbField").ToolTipText = "Invalid Sage Field Specified"
                    ok = False
                ElseIf col.Length = 0 Then
                    .Cells("DbField").Appearance.Image = My.Resources._Error
                    .Cells("DbField").ToolTipText = "Invalid Field Specified"
                    ok = False
                Else 'check field size
                    ' A value of -1 means the size is unknown. A failed TryParse sets it to 0.
                    ' Either way the size check is skipped.
                    Dim colsize As Integer = -1
                    ' Fall back to COLUMN_SIZE when CHARACTER_MAXIMUM_LENGTH is missing or does not
                    ' parse as an integer.
                    If Not (col(0).Table.Columns.Contains("CHARACTER_MAXIMUM_LENGTH") AndAlso Integer.TryParse("" & col(0)("CHARACTER_MAXIMUM_LENGTH"), colsize)) Then
                        If col(0).Table.Columns.Contains("COLUMN_SIZE") Then
                            Integer.TryParse("" & col(0)("COLUMN_SIZE"), colsize)
                        End If
                    End If
                    If colsize > 0 Then
                        ' Example: a MaxLength of 60 with a colsize of 50 flags the row. A colsize
                        ' of 60 or more passes.
                        If SageField.MaxLength > colsize Then
                            .Cells("DbField").Appearance.Image = My.Resources._Error
                            .Cells("DbField").ToolTipText = "Database field is too small to accept the sage data, the sage field size is:" & SageField.MaxLength & " and your databse field size is:" & colsize
                            ok = False
                        End If
                    End If

                    Dim colNull As Boolean
                    ' The check runs only when IS_NULLABLE parses as True or False. Other text,
                    ' such as YES or NO, skips it.
                    If Boolean.TryParse("" & col(0)("IS_NULLABLE"), colNull) Then
                        If Not colNull Then
                            ' When a row fails both the size check and this check, this tooltip
                            ' replaces the size message.
                            .Cells("DbField").Appearance.Image = My.Resources._Error
                            .Cells("DbField").ToolTipText = "Database field does not allow null values (Required in Access), many sage text fields contain null/empty strings, please edit your database field to allow nulls."
                            ok = False
                        End If
                    End If

                End If
            End With
        Next
        ' If any row failed, DialogResult is not set, so the form stays open with the error icons
        ' showing.
        If ok Then DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UltraGrid1_AfterCellUpdate(sender As Object, e As CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        ' Choosing the primary key field ticks IncludeInWhereSQL. Choosing a different field later
        ' leaves the tick in place.
        If e.Cell.Column.Key = "FieldName" Then
            Dim odbcname As String = e.Cell.Value.ToString
            If odbcname <> "" Then
                If odbcname = SageTableInfo.PrimaryKeyOdbc Then e.Cell.Row.Cells("IncludeInWhereSQL").Value = True
            End If
        End If
    End Sub

    Private Sub UltraGrid1_AfterRowInsert(sender As Object, e As RowEventArgs) Handles UltraGrid1.AfterRowInsert
        ' Without this ID, the new row would not match BindingSource1's filter.
        e.Row.Cells("TableMappingID").Value = TableInfo.TableMappingID
    End Sub

    Private Sub UltraGrid1_ClickCellButton(sender As Object, e As CellEventArgs) Handles UltraGrid1.ClickCellButton
        ' Passing False deletes the row without a confirmation prompt.
        e.Cell.Row.Delete(False)
    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Dim odbcname As String = e.Row.Cells("FieldName").Value.ToString

        ' The primary key field gets the key icon. Every other field, and an empty one, gets the
        ' Sage icon.
        If odbcname <> "" AndAlso odbcname = SageTableInfo.PrimaryKeyOdbc Then
            e.Row.Cells("FieldName").Appearance.Image = My.Resources.key
        Else
            e.Row.Cells("FieldName").Appearance.Image = My.Resources.Sage2008
        End If
        e.Row.Cells("Delete").ToolTipText = "Delete this row"
    End Sub

    Private Sub UltraGrid1_InitializeTemplateAddRow(sender As Object, e As InitializeTemplateAddRowEventArgs) Handles UltraGrid1.InitializeTemplateAddRow
        Try
            With e.TemplateAddRow
                ' The add row's Delete button stays disabled until a cell is edited, because
                ' CellChange re-enables it. Any exception raised here is ignored.
                .Cells("Delete").Activation = Activation.NoEdit
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UltraGrid1_CellChange(sender As Object, e As CellEventArgs) Handles UltraGrid1.CellChange
        ' Any edit in a row enables that row's Delete button.
        e.Cell.Row.Cells("Delete").Activation = Activation.AllowEdit
    End Sub

    Private Sub UltraComboEditor1_InitializeDataItem(sender As Object, e As InitializeDataItemEventArgs) Handles UltraComboEditor1.InitializeDataItem
        e.ValueListItem.Appearance.Image = My.Resources.DB16
    End Sub

    Private Sub UltraCombo1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraCombo1.InitializeRow
        ' The dropdown of Sage fields uses the same icon rule as the grid.
        If e.Row.Cells("NameOdbc").Value.ToString = SageTableInfo.PrimaryKeyOdbc Then
            e.Row.Cells("NameOdbc").Appearance.Image = My.Resources.key
        Else
            e.Row.Cells("NameOdbc").Appearance.Image = My.Resources.Sage2008
        End If
    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Dim Fields = SageSchema.SageFields.Select("TableID=" & TableInfo.TableID)
        For Each row As SageSchema.SageFieldsRow In Fields
            ' Only exact name matches count. A field with no column of the same name is skipped.
            Dim FoundMathingColumn = Columns.Select("COLUMN_NAME='" & row.NameOdbc & "'")
            If FoundMathingColumn.Length > 0 Then
                ' An existing mapping for this field has only its DbField overwritten, so its
                ' IncludeInWhereSQL is kept.
                Dim Found() As DataDataSet.FieldMappingRow = CType(SharedCode.AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID & " AND FieldName='" & row.NameOdbc & "'"), DataDataSet.FieldMappingRow())
                Dim NewFieldMapping As DataDataSet.FieldMappingRow
                If Found.Length > 0 Then
                    NewFieldMapping = Found(0)
                    NewFieldMapping.DbField = CStr(FoundMathingColumn(0)("COLUMN_NAME"))
                Else
                    ' Example: for a Sage field X with a column X and no mapping yet, the new row
                    ' has this TableMappingID, with both DbField and FieldName set to X.
                    NewFieldMapping = SharedCode.AppDataSet.FieldMapping.NewFieldMappingRow()
                    NewFieldMapping.TableMappingID = TableInfo.TableMappingID
                    NewFieldMapping.DbField = CStr(FoundMathingColumn(0)("COLUMN_NAME"))
                    NewFieldMapping.FieldName = row.NameOdbc
                    If row.NameOdbc = SageTableInfo.PrimaryKeyOdbc Then
                        NewFieldMapping.IncludeInWhereSQL = True
                    End If
                    ' The added row matches BindingSource1's filter, so it shows up in the grid.
                    SharedCode.AppDataSet.FieldMapping.AddFieldMappingRow(NewFieldMapping)
                End If
            End If
        Next
    End Sub
End Class
