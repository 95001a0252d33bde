' Lets the user build filter rows (clause, field, operator template, value) for one table mapping
' of a job, turns them into SQL, and previews the matching records. Grid rows come from
' AppDataSet.DataFilters through BsDataFilters, narrowed to TableInfo.TableMappingID.
' RefreshGridUI rebuilds each row's operator choices from the field's schema data type and
' Job.ExportTo, and it runs after load, cell updates, row deletes and toolbar adds. Operators are
' composite format strings: {0} is the field name and {1} the value, and GetWhereSQL fills them
' with String.Format. ValidateFilters must pass before OK sets the dialog result or the preview
' runs, and GetSQL combines GetWhereSQL with the mapped field list.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class FrmDataFilters
    ''' <summary>
    ''' A connector is created on each preview click and disconnected when that preview ends.
    ''' </summary>
    Private Sage As SageSDOObjects.Sage.SageConnector
    ''' <summary>
    ''' Its TableMappingID scopes filter rows, field mappings and custom fields, and its TableID
    ''' keys the schema lookups.
    ''' </summary>
    Private TableInfo As DataDataSet.TableMappingRow
    Private SageSchema As SageSchema
    ''' <summary>
    ''' The schema table row for TableInfo.TableID; its NameOdbc is the FROM target in GetSQL.
    ''' </summary>
    Private SageTableInfo As SageSchema.SageTablesRow
    ''' <summary>
    ''' ExportTo decides which operators are offered and how the select list is built; LastExported
    ''' feeds the last-export date fallback.
    ''' </summary>
    Private Job As DataDataSet.JobsRow

    ''' <summary>
    ''' The schema must contain a table with TableInfo.TableID, because indexing (0) on an empty
    ''' Select result throws before the form is built.
    ''' </summary>
    Public Sub New(ByVal ObjJob As DataDataSet.JobsRow, ByVal ObjTableInfo As DataDataSet.TableMappingRow, ByVal ActiveSageSchema As SageSchema)
        TableInfo = ObjTableInfo
        Me.SageSchema = ActiveSageSchema
        Me.Job = ObjJob
        SageTableInfo = Me.SageSchema.SageTables.Select("TableID=" & TableInfo.TableID)(0)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both sources are bound before RefreshGridUI so the grid already holds this mapping's rows
    ''' when their operator lists are built.
    ''' </summary>
    Private Sub FrmDataFilters_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        BsDataFilters.DataSource = New DataView( _
            AppDataSet.DataFilters, _
            "TableMappingID=" & TableInfo.TableMappingID, _
            "", _
            DataViewRowState.CurrentRows _
        )

        ' Field choices are sorted by "Common Desc", then by NameOdbc.
        BsSageFields.DataSource = New DataView( _
            Me.SageSchema.SageFields, _
            "TableID=" & TableInfo.TableID, _
            "Common Desc,NameOdbc", _
            DataViewRowState.CurrentRows _
        )
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BsDataFilters.Filter = "TableMappingID=" & TableInfo.TableMappingID
        BsSageFields.Filter = "TableID=" & TableInfo.TableID

        ' Rows the user adds in the grid get this mapping's ID, so they stay inside the
        ' TableMappingID filter.
        UltraGrid1.DisplayLayout.Bands(0).Columns("TableMappingID").DefaultCellValue = TableInfo.TableMappingID
        ' Only an empty placeholder at column level; RefreshGridUI attaches the real choices cell
        ' by cell.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Operator").ValueList = New ValueList()
        RefreshGridUI()
    End Sub

    ''' <summary>
    ''' Walks every grid row in order. It forces row 0's clause to WHERE and turns an empty or WHERE
    ''' clause on any later row into AND, so OR and other clauses are kept. It then lists the
    ''' operators valid for the row's field and clears an operator not in that list. For example,
    ''' rows holding "AND", "" and "OR" become "WHERE", "AND" and "OR".
    ''' </summary>
    Public Sub RefreshGridUI()
        Dim Rows As RowEnumerator = UltraGrid1.Rows.GetEnumerator
        While Rows.MoveNext
            ' A fresh list per row, because the choices depend on that row's field type.
            Dim ValueL As New ValueList
            Dim objRow As UltraGridRow = Rows.Current()
            objRow.Cells("Operator").ValueList = ValueL
            ' The value dropdown is cleared on every pass and only the Date, DateTime and Boolean
            ' branches set it again, so a row whose field changes to a string loses its old
            ' expression or True/False choices.
            objRow.Cells("Value").ValueList = Nothing
            If objRow.Index = 0 Then
                'First row is always where 
                If "" & objRow.Cells("Clause").Value <> "WHERE" Then
                    objRow.Cells("Clause").Value = "WHERE"
                End If
            Else
                ' Concatenating with "" lets a DBNull cell compare as an empty string.
                Dim _clause As String = "" & objRow.Cells("Clause").Value
                If _clause = "WHERE" Or _clause = "" Then
                    objRow.Cells("Clause").Value = "AND"
                End If
            End If

            ' A row with no field gets an empty operator list, so any stored operator is cleared
            ' below.
            If "" & objRow.Cells("FieldName").Value <> "" Then
                'Dynamic fields
                If "" & objRow.Cells("FieldName").Value = "RECORD_MODIFY_DATE" Then
                    ' Doubled braces survive String.Format as literal braces, so this yields an
                    ' ODBC timestamp escape such as RECORD_MODIFY_DATE>={ts 'value'}.
                    ValueL.ValueListItems.Add("{0}>={{ts '{1}'}}", "Updated Since Last Export")
                End If
                If "" & objRow.Cells("FieldName").Value = "RECORD_CREATE_DATE" Then
                    ValueL.ValueListItems.Add("{0}>={{ts '{1}'}}", "Created Since Last Export")
                End If
                ' Null tests are offered for every named field, even one not found in the schema.
                ValueL.ValueListItems.Add("{0} Is Null", "Is Null")
                ValueL.ValueListItems.Add("{0} Is Not Null", "Is Not Null")
                ' The lookup is restricted to this table's fields; the first match sets the type.
                Dim Fields() As SageSchema.SageFieldsRow = Me.SageSchema.SageFields.Select("TableID=" & TableInfo.TableID & " AND NameOdbc='" & objRow.Cells("FieldName").Value & "'")
                If Fields.Length > 0 Then
                    Dim ObjValueList As New ValueList
                    Select Case CType(Fields(0).DataType, SageDataType)
                        Case SageDataType.Char, SageDataType.String
                            ' String templates quote the value. With field NAME and value ABC,
                            ' "Starts With" gives NAME LIKE 'ABC%'.
                            ValueL.ValueListItems.Add("{0}=''", "Is Empty String")
                            ValueL.ValueListItems.Add("{0}<>''", "Is Not Empty String")
                            ValueL.ValueListItems.Add("{0}='{1}'", "Equals")
                            ValueL.ValueListItems.Add("{0}<>'{1}'", "Not Equals")
                            ' For OrderImporter jobs, IN, NOT IN and raw SQL operators are not
                            ' offered.
                            If Job.ExportTo <> ExportTo.OrderImporter Then
                                ValueL.ValueListItems.Add("{0} IN({1})", "In")
                                ValueL.ValueListItems.Add("{0} NOT IN({1})", "Not In")
                            End If
                            ValueL.ValueListItems.Add("{0} LIKE '{1}%'", "Starts With")
                            ValueL.ValueListItems.Add("{0} NOT LIKE '{1}%'", "Does Not Start With")
                            ValueL.ValueListItems.Add("{0} LIKE '%{1}%'", "Contains")
                            ValueL.ValueListItems.Add("{0} NOT LIKE '%{1}%'", "Does Not Contain")
                            ValueL.ValueListItems.Add("{0} LIKE '%{1}'", "Ends With")
                            ValueL.ValueListItems.Add("{0} NOT LIKE '%{1}'", "Does Not End With")
                            ' The "SQL" template is just {1}, so the typed value becomes the whole
                            ' condition.
                            If Job.ExportTo <> ExportTo.OrderImporter Then
                                ValueL.ValueListItems.Add("{1}", "SQL")
                            End If
                        ' Date templates wrap the value in an ODBC date escape, {d '...'}.
                        ' GetWhereSQL reformats a parseable value to yyyy-MM-dd to fit it.
                        Case SageDataType.Date
                            ValueL.ValueListItems.Add("{0}={{d '{1}'}}", "Equals")
                            ValueL.ValueListItems.Add("{0}<>{{d '{1}'}}", "Not Equals")
                            ValueL.ValueListItems.Add("{0}<{{d '{1}'}}", "Less Than")
                            ValueL.ValueListItems.Add("{0}>{{d '{1}'}}", "More Than")
                            ValueL.ValueListItems.Add("{0}<={{d '{1}'}}", "Less Than Or Equals")
                            ValueL.ValueListItems.Add("{0}>={{d '{1}'}}", "More Than Or Equals")
                            ' The editor control is removed and the keys from GetExpressions are
                            ' attached as value choices. A chosen key is swapped for its mapped
                            ' text in GetWhereSQL.
                            objRow.Cells("Value").EditorControl = Nothing
                            Dim Expressions As Dictionary(Of String, String) = GetExpressions(Job)
                            For Each key As String In Expressions.Keys
                                ObjValueList.ValueListItems.Add(key, key)
                            Next
                            objRow.Cells("Value").ValueList = ObjValueList
                            If Job.ExportTo <> ExportTo.OrderImporter Then
                                ValueL.ValueListItems.Add("{1}", "SQL")
                            End If
                        ' Same as Date but with the {ts '...'} escape. GetWhereSQL formats the
                        ' value as yyyy-MM-dd HH:mm:ss.
                        Case SageDataType.DateTime
                            ValueL.ValueListItems.Add("{0}={{ts '{1}'}}", "Equals")
                            ValueL.ValueListItems.Add("{0}<>{{ts '{1}'}}", "Not Equals")
                            ValueL.ValueListItems.Add("{0}<{{ts '{1}'}}", "Less Than")
                            ValueL.ValueListItems.Add("{0}>{{ts '{1}'}}", "More Than")
                            ValueL.ValueListItems.Add("{0}<={{ts '{1}'}}", "Less Than Or Equals")
                            ValueL.ValueListItems.Add("{0}>={{ts '{1}'}}", "More Than Or Equals")
                            objRow.Cells("Value").EditorControl = Nothing
                            Dim Expressions As Dictionary(Of String, String) = GetExpressions(Job)
                            For Each key As String In Expressions.Keys
                                ObjValueList.ValueListItems.Add(key, key)
                            Next
                            objRow.Cells("Value").ValueList = ObjValueList
                            If Job.ExportTo <> ExportTo.OrderImporter Then
                                ValueL.ValueListItems.Add("{1}", "SQL")
                            End If
                        ' The value dropdown stores 1 or 0 while showing True or False, so Equals
                        ' renders as, for example, FLAG=1.
                        Case SageDataType.Boolean
                            ValueL.ValueListItems.Add("{0}={1}", "Equals")
                            ValueL.ValueListItems.Add("{0}<>{1}", "Not Equals")
                            If Job.ExportTo <> ExportTo.OrderImporter Then
                                ValueL.ValueListItems.Add("{1}", "SQL")
                            End If
                            objRow.Cells("Value").EditorControl = Nothing
                            Dim objValueList2 As New ValueList
                            objValueList2.ValueListItems.Add("1", "True")
                            objValueList2.ValueListItems.Add("0", "False")
                            objRow.Cells("Value").ValueList = objValueList2
                        ' Numeric templates leave the value unquoted, so it is inserted as typed.
                        Case SageDataType.SByte, SageDataType.Byte, _
                            SageDataType.Int16, SageDataType.UInt16, _
                            SageDataType.Int32, SageDataType.UInt32, _
                            SageDataType.Int64, SageDataType.UInt64, _
                            SageDataType.Single, SageDataType.Double, _
                            SageDataType.Decimal
                            ValueL.ValueListItems.Add("{0}={1}", "Equals")
                            ValueL.ValueListItems.Add("{0}<>{1}", "Not Equals")
                            ValueL.ValueListItems.Add("{0}<{1}", "Less Than")
                            ValueL.ValueListItems.Add("{0}>{1}", "More Than")
                            ValueL.ValueListItems.Add("{0}<={1}", "Less Than Or Equals")
                            ValueL.ValueListItems.Add("{0}>={1}", "More Than Or Equals")
                            If Job.ExportTo <> ExportTo.OrderImporter Then
                                ValueL.ValueListItems.Add("{0} IN({1})", "In")
                                ValueL.ValueListItems.Add("{0} NOT IN({1})", "Not In")
                                ValueL.ValueListItems.Add("{1}", "SQL")
                            End If
                    End Select
                End If
            End If
            ' An operator kept from an earlier field type may no longer fit. For example,
            ' "{0}='{1}'" is not in a Date list, so it is reset to DBNull and ValidateFilters then
            ' marks the row.
            Dim ValueFound As Boolean = False
            For Each Clause As ValueListItem In ValueL.ValueListItems()
                If Clause.DataValue.ToString() = "" & objRow.Cells("Operator").Value Then
                    ValueFound = True
                    Exit For
                End If
            Next

            If Not ValueFound Then
                objRow.Cells("Operator").Value = DBNull.Value
            End If

            ' The match is on the displayed text. Operators that need no typed value disable the
            ' Value cell: the since-last-export pair gets its value set automatically, and the
            ' null and empty tests ignore it.
            If objRow.Cells("Operator").Value IsNot DBNull.Value Then
                If objRow.Cells("Operator").Text = "Created Since Last Export" Or objRow.Cells("Operator").Text = "Updated Since Last Export" Or objRow.Cells("Operator").Text = "Is Null" Or objRow.Cells("Operator").Text = "Is Not Null" Or objRow.Cells("Operator").Text = "Is Empty String" Or objRow.Cells("Operator").Text = "Is Not Empty String" Then
                    objRow.Cells("Value").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                Else
                    objRow.Cells("Value").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                End If
            Else
                objRow.Cells("Value").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            End If
        End While
    End Sub
     
    ''' <summary>
    ''' After a FieldName or Operator dropdown closes, a since-last-export pair stores the token
    ''' "{lastexported}" as the value. GetWhereSQL swaps the token for mapped text only if
    ''' GetExpressions has a matching key.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellListCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellListCloseUp
        Select Case e.Cell.Column.Key
            Case "FieldName", "Operator"
                ' Select Case True runs the first case whose condition holds; both cases write the
                ' same token.
                Select Case True
                    Case e.Cell.Row.Cells("FieldName").Text = "RECORD_MODIFY_DATE" And e.Cell.Row.Cells("Operator").Text = "Updated Since Last Export"
                        'Replace value with {lastexported}
                        e.Cell.Row.Cells("Value").Value = "{lastexported}"
                    Case e.Cell.Row.Cells("FieldName").Text = "RECORD_CREATE_DATE" And e.Cell.Row.Cells("Operator").Text = "Created Since Last Export"
                        'Replace value with {lastexported}
                        e.Cell.Row.Cells("Value").Value = "{lastexported}"
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Editing a cell clears the Required marking that ValidateFilters put on it. A newly chosen
    ''' field with no operator gets its type's Equals template: String, Char, Date, Boolean and
    ''' numeric types get one, and other types leave the operator empty.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        e.Cell.ToolTipText = ""
        e.Cell.Appearance.BackColor = Color.Empty
        If e.Cell.Column.Key = "FieldName" Then
            If e.Cell.Row.Cells("Operator").Value Is DBNull.Value Then
                ' This lookup matches NameOdbc across all schema tables, not only this table, and
                ' uses the first hit.
                Dim Fields() As SageSchema.SageFieldsRow = Me.SageSchema.SageFields.Select("NameOdbc='" & e.Cell.Value & "'")
                If Fields.Length > 0 Then
                    Select Case CType(Fields(0).DataType, SageDataType)
                        Case SageDataType.Char, SageDataType.String
                            e.Cell.Row.Cells("Operator").Value = "{0}='{1}'"
                        Case SageDataType.Date
                            e.Cell.Row.Cells("Operator").Value = "{0}={{d '{1}'}}"
                        Case SageDataType.Boolean
                            e.Cell.Row.Cells("Operator").Value = "{0}={1}"
                        Case SageDataType.SByte, SageDataType.Byte, _
                            SageDataType.Int16, SageDataType.UInt16, _
                            SageDataType.Int32, SageDataType.UInt32, _
                            SageDataType.Int64, SageDataType.UInt64, _
                            SageDataType.Single, SageDataType.Double, _
                            SageDataType.Decimal
                            e.Cell.Row.Cells("Operator").Value = "{0}={1}"
                    End Select
                End If
            End If
        End If

        ' Rebuilds operator lists and clause rules after every cell change, including the default
        ' operator just set.
        Me.RefreshGridUI()
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        ' Rows are deleted without the grid's confirmation prompt.
        e.DisplayPromptMsg = False
    End Sub

    ''' <summary>
    ''' Checks every row instead of stopping at the first error, so all empty Clause, FieldName and
    ''' Operator cells turn pink with a "Required" tooltip at once. Value is not checked because
    ''' null and empty tests need none.
    ''' </summary>
    Public Function ValidateFilters() As Boolean
        Dim ret As Boolean = True
        Dim Rows As RowEnumerator = UltraGrid1.Rows.GetEnumerator
        While Rows.MoveNext
            Dim row As UltraGridRow = Rows.Current()
            If "" & row.Cells("Clause").Value = "" Then
                ret = False
                row.Cells("Clause").ToolTipText = "Required"
                row.Cells("Clause").Appearance.BackColor = Color.Pink
            End If

            If "" & row.Cells("FieldName").Value = "" Then
                ret = False
                row.Cells("FieldName").ToolTipText = "Required"
                row.Cells("FieldName").Appearance.BackColor = Color.Pink
            End If

            If "" & row.Cells("Operator").Value = "" Then
                ret = False
                row.Cells("Operator").ToolTipText = "Required"
                row.Cells("Operator").Appearance.BackColor = Color.Pink
            End If
        End While
        Return ret
    End Function

    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton1.Click
        ' The dialog closes as OK only when every row is valid; otherwise the marked cells stay on
        ' screen.
        If ValidateFilters() Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Builds the record query and a matching count query that share the same WHERE text. The
    ''' select list comes from this mapping's field mappings, de-duplicated and sorted. For example,
    ''' with mappings ACCOUNT_REF (alias Ref) and NAME on a non-Database job, the query is SELECT
    ''' ACCOUNT_REF AS 'Ref',NAME FROM T followed by the clauses.
    ''' </summary>
    Public Function GetSQL() As SqlQueriesCollection
        Dim Output As New SqlQueriesCollection
        Dim Clauses As String = GetWhereSQL()
        Dim Fields As New List(Of String)
        Dim FieldsMapping As DataDataSet.FieldMappingRow() = AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID)

        ' Database jobs select bare field names, so duplicate names from several mappings collapse
        ' into one column.
        If Job.ExportTo = ExportTo.Database Then
            For Each ObjRow As DataDataSet.FieldMappingRow In FieldsMapping
                If Not Fields.Contains(ObjRow.FieldName) Then
                    Fields.Add(ObjRow.FieldName)
                End If
            Next
        Else
            For Each objRow As DataDataSet.FieldMappingRow In FieldsMapping
                ' An alias produces "FIELD AS 'Alias'". For Database jobs, bare field names are
                ' used instead, so result columns then carry field names rather than aliases.
                Dim FieldAlias As String = IIf(objRow.ExportAlias <> "", objRow.FieldName & " AS '" & objRow.ExportAlias & "'", objRow.FieldName)
                If Not Fields.Contains(FieldAlias) Then
                    Fields.Add(FieldAlias)
                End If
            Next
        End If
        ' Sorting fixes the column order no matter how the mapping rows are ordered.
        Fields.Sort()

        Dim FieldsBody As String = "SELECT " & String.Join(",", Fields.ToArray()) & " FROM " & SageTableInfo.NameOdbc
        Dim RecordCountBody As String = "SELECT COUNT(*) FROM " & SageTableInfo.NameOdbc
        ' GetWhereSQL starts each clause with a space, so it appends directly; an empty filter
        ' grid leaves both queries without a WHERE.
        Output.SelectSQL = FieldsBody & Clauses
        Output.RecordCountSQL = RecordCountBody & Clauses
        Return Output
    End Function

    ''' <summary>
    ''' Appends one " CLAUSE condition" fragment per grid row, in grid order. Row 0 carries WHERE
    ''' because RefreshGridUI enforces it. For example, clause AND, operator "{0} LIKE '{1}%'",
    ''' field NAME and value ABC give " AND NAME LIKE 'ABC%'", provided FixForSQL leaves ABC
    ''' unchanged.
    ''' </summary>
    Public Function GetWhereSQL() As String
        Dim Output As String = ""
        Dim Expressions As Dictionary(Of String, String) = GetExpressions(Job)
        Dim Rows As RowEnumerator = UltraGrid1.Rows.GetEnumerator()
        While Rows.MoveNext()
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Rows.Current()
            ' Callers run ValidateFilters first, because a DBNull operator or field name cannot
            ' convert to String.
            Dim operators As String = row.Cells("Operator").Value
            Dim FieldName As String = row.Cells("FieldName").Value
            Dim ValueString As String = "" & row.Cells("Value").Value

            Dim LastExportd As DateTime
            If Not DateTime.TryParse(Job.LastExported, LastExportd) Then
                LastExportd = DateTime.Now.AddYears(-20)
            End If
            ' The field must exist in the schema for this table; indexing (0) on an empty result
            ' throws.
            Dim Field As SageSchema.SageFieldsRow = Me.SageSchema.SageFields.Select("TableID=" & SageTableInfo.TableID & " AND NameOdbc='" & FieldName & "'")(0)
            Dim ExpressionMatch As IEnumerable(Of KeyValuePair(Of String, String))
            ' Expression keys match case-insensitively, so a value "{LastExported}" still finds
            ' the key "{lastexported}".
            ExpressionMatch = Expressions.Where(Function(items) items.Key.ToLower = ValueString.ToLower())

            Dim MatchedValue As String = (From items In ExpressionMatch Select items.Value).FirstOrDefault()
            If MatchedValue IsNot Nothing Then
                ValueString = MatchedValue
            Else
                ' Used only when no expression matched. A date value is parsed with the current
                ' culture and rewritten in the layout the ODBC escape needs; an unparseable value
                ' stays as typed.
                Select Case CType(Field.DataType, SageDataType)
                    Case SageDataType.Date
                        Dim Value As DateTime
                        If DateTime.TryParse(ValueString, Value) Then
                            ValueString = Convert.ToDateTime(ValueString).ToString("yyyy-MM-dd")
                        End If
                    Case SageDataType.DateTime
                        Dim Value As DateTime
                        If DateTime.TryParse(ValueString, Value) Then
                            ValueString = Convert.ToDateTime(ValueString).ToString("yyyy-MM-dd HH:mm:ss")
                        End If
                End Select
            End If

            ' The value goes through FixForSQL before being placed at {1}; the field name is
            ' placed at {0} unchanged.
            Output &= " " & row.Cells("Clause").Value & " " & String.Format(operators, FieldName, FixForSQL(ValueString))
        End While

        Return Output
    End Function

    ''' <summary>
    ''' Preview: validates the rows, connects over ODBC with the job's stored connection details,
    ''' and runs SelectSQL. It then applies fixed values and custom fields to the result before
    ''' showing the rows and their count. A failure inside the Try shows a message box and still
    ''' shows whatever the table holds.
    ''' </summary>
    Private Sub UltraButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton3.Click
        If Me.ValidateFilters Then
            UltraLabel1.Text = "0 Results"
            Dim objSageDetails As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)
            Sage = New SageSDOObjects.Sage.SageConnector
            Sage.CompanyPath = objSageDetails.SageAccDataPath
            Sage.UserName = objSageDetails.UserName
            Sage.Password = objSageDetails.Password
            Sage.ConnectWithODBC()

            ' The old result is unbound before the new table is filled.
            UltraGrid2.DataSource = Nothing

            Dim queries As SqlQueriesCollection = GetSQL()
            Dim ResultTable As New DataTable()
            Try
                Sage.OdbcFill(queries.SelectSQL, ResultTable)

                'Check for any fixed values on fields mapping if they are matching filter value
                Dim FieldsMapping As DataDataSet.FieldMappingRow() = AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID)
                For Each FieldMapping As DataDataSet.FieldMappingRow In FieldsMapping
                    Dim Field As String
                    ' The column name follows GetSQL's select list: the alias for non-Database
                    ' jobs, where "AS 'Alias'" names the column, and the field name otherwise.
                    If FieldMapping.ExportAlias <> "" AndAlso Job.ExportTo <> ExportTo.Database Then
                        Field = FieldMapping.ExportAlias
                    Else
                        Field = FieldMapping.FieldName
                    End If
                    If FieldMapping.FixedValue <> "" Then
                        ' UseWhenNoExportValue fills only DBNull or empty cells, while
                        ' AlwaysUseFixedValue overwrites every row. Other modes leave the column
                        ' untouched.
                        Select Case CType(FieldMapping.FixedValueMode, FixedValueMode)
                            Case FixedValueMode.UseWhenNoExportValue
                                For Each Row As DataRow In ResultTable.Rows
                                    If Row(Field) Is DBNull.Value OrElse CStr(Row(Field)) = "" Then
                                        Row(Field) = FieldMapping.FixedValue
                                    End If
                                Next
                            Case FixedValueMode.AlwaysUseFixedValue
                                For Each Row As DataRow In ResultTable.Rows
                                    Row(Field) = FieldMapping.FixedValue
                                Next
                        End Select
                    End If
                Next

                ' Deleted rows are skipped because reading the fields of a deleted DataRow throws.
                Dim CustomFields As IEnumerable(Of DataDataSet.CustomFieldsRow) = AppDataSet.CustomFields.Where(Function(rows) rows.RowState <> DataRowState.Deleted AndAlso rows.TableMappingID = TableInfo.TableMappingID)

                For Each CustomField As DataDataSet.CustomFieldsRow In CustomFields
                    Dim fieldValue As String = CustomField.Value
                    Dim blnStaticValue As Boolean = True
                    ' A custom field missing from the query result gets a new column typed by
                    ' GetDataTypeForCustomField.
                    If Not ResultTable.Columns.Contains(CustomField.FieldName) Then
                        Dim col As New DataColumn(CustomField.FieldName)
                        col.DataType = GetDataTypeForCustomField(CustomField)
                        ResultTable.Columns.Add(col)
                    End If
                    ' The {currentdate} and {lastexported} tokens become one static string. A
                    ' DataFormat such as "DateTime:dd/MM/yyyy" supplies the pattern after its
                    ' 9-character prefix; without that prefix the date is formatted as yyyy-MM-dd.
                    If CustomField.IsExpression Then
                        Select Case CustomField.Value.ToLower()
                            Case "{currentdate}"
                                If CustomField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                    fieldValue = DateTime.Now.ToString(CustomField.DataFormat.Substring(9))
                                Else
                                    fieldValue = DateTime.Now.ToString("yyyy-MM-dd")
                                End If
                            Case "{lastexported}"
                                Dim lastExport As DateTime
                                If Not DateTime.TryParse(Job.LastExported, lastExport) Then
                                    lastExport = DateTime.Now.AddYears(-20)
                                End If
                                If CustomField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                                    fieldValue = lastExport.ToString(CustomField.DataFormat.Substring(9))
                                Else
                                    fieldValue = lastExport.ToString("yyyy-MM-dd")
                                End If
                            ' Any other expression becomes a computed DataColumn.Expression
                            ' evaluated per row. The row loop below is then skipped, because a
                            ' computed column is read-only.
                            Case Else
                                blnStaticValue = False
                                ResultTable.Columns(CustomField.FieldName).Expression = CustomField.Value
                        End Select
                    ElseIf ResultTable.Columns(CustomField.FieldName).DataType Is GetType(String) AndAlso CustomField.DataFormat <> "None" Then
                        If CustomField.DataFormat.StartsWith("DateTime:", StringComparison.OrdinalIgnoreCase) Then
                            Dim dateValue As DateTime = Convert.ToDateTime(fieldValue)
                            fieldValue = dateValue.ToString(CustomField.DataFormat.Substring(9))
                        ElseIf CustomField.DataFormat.StartsWith("Double:", StringComparison.OrdinalIgnoreCase) Then
                            Dim dbFormat As Double = Double.Parse(fieldValue)
                            fieldValue = dbFormat.ToString(CustomField.DataFormat.Substring(7))
                        End If
                    End If
                    ' A static value is written into every result row.
                    If blnStaticValue Then
                        For Each row As DataRow In ResultTable.Rows
                            row(CustomField.FieldName) = fieldValue
                        Next
                    End If
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try
            UltraGrid2.DataSource = ResultTable
            ' The count shows the rows actually fetched, after fixed values and custom fields are
            ' applied.
            UltraLabel1.Text = ResultTable.Rows.Count & " Results"
            Sage.Disconnect()
        End If
    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid1.AfterRowsDeleted
        RefreshGridUI()
    End Sub

    Private Sub UltraGrid2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraGrid2.MouseDown
        ' Hit-tests the point under the mouse. The FilterBySelection tool is enabled only when a
        ' cell is there, so ToolClick has an active cell to read.
        Dim cell As UltraGridCell = CType(UltraGrid2.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y)).GetContext(GetType(UltraGridCell)), UltraGridCell)
        If cell Is Nothing = False Then
            cell.Activate()
            UltraToolbarsManager1.Tools.Item("FilterBySelection").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("FilterBySelection").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' FilterBySelection turns the active preview cell into a filter row: field from the column,
    ''' type's Equals operator, and the cell text as value. A column named by an export alias is
    ''' traced back through the field mappings to its field name. The row starts as WHERE, and
    ''' RefreshGridUI turns it into AND unless it is the first row.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "FilterBySelection"
                Dim NewRow As DataDataSet.DataFiltersRow = AppDataSet.DataFilters.NewRow
                NewRow.TableMappingID = TableInfo.TableMappingID
                NewRow.Clause = "WHERE"
                Dim Fields() As SageSchema.SageFieldsRow = Me.SageSchema.SageFields.Select("TableID=" & SageTableInfo.TableID & " AND NameOdbc='" & UltraGrid2.ActiveCell.Column.Key & "'")
                'Check for export alias on column header?
                If Fields.Length = 0 Then
                    Dim FieldMapping As DataDataSet.FieldMappingRow() = AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID & " AND ExportAlias='" & UltraGrid2.ActiveCell.Column.Key & "'")
                    If FieldMapping.Length > 0 Then
                        Fields = Me.SageSchema.SageFields.Select("TableID=" & SageTableInfo.TableID & " AND NameOdbc='" & FieldMapping(0).FieldName & "'")
                    End If
                End If

                ' If no schema field matches, FieldName and the operator stay unset, and
                ' ValidateFilters marks the row.
                If Fields.Length > 0 Then
                    NewRow.FieldName = Fields(0).NameOdbc
                    Select Case CType(Fields(0).DataType, SageDataType)
                        Case SageDataType.Char, SageDataType.String
                            NewRow._Operator = "{0}='{1}'"
                        Case SageDataType.Date
                            NewRow._Operator = "{0}={{d '{1}'}}"
                        Case SageDataType.Boolean
                            NewRow._Operator = "{0}={1}"
                        Case SageDataType.SByte, SageDataType.Byte, _
                            SageDataType.Int16, SageDataType.UInt16, _
                            SageDataType.Int32, SageDataType.UInt32, _
                            SageDataType.Int64, SageDataType.UInt64, _
                            SageDataType.Single, SageDataType.Double, _
                            SageDataType.Decimal
                            NewRow._Operator = "{0}={1}"
                    End Select
                End If
                NewRow.Value = "" & UltraGrid2.ActiveCell.Value
                AppDataSet.DataFilters.AddDataFiltersRow(NewRow)
                RefreshGridUI()
                ' Commits the grid row at the last position so the new filter's pending state is
                ' written back to the bound table.
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Update()
        End Select
    End Sub

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        ' The cell button deletes its row without a prompt; AfterRowsDeleted then promotes the new
        ' first row's clause to WHERE.
        e.Cell.Row.Delete(False)
    End Sub

End Class
