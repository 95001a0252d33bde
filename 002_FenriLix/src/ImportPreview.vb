''' <summary>
''' A dialog that previews an imported DataTable in a grid and lets the user map each file column to
''' a Sage product field. The mapping is picked from a dropdown in a fixed extra row appended at the
''' bottom in Load. Each change to that picker row updates the job's AppDataSet.CsvMapping rows and
''' revalidates the column. Cells that fail validation are coloured, and ShowHideErrors can hide
''' rows whose cells all keep the default ForeColor. On OK, Button2 checks the picker choices and
''' duplicates, then strips the picker row and unmapped columns, renames mapped ones, and builds a
''' typed copy in ValidatedData. CsvFieldPickerRow stays Nothing until Load sets it, and most
''' handlers depend on it.
''' </summary>
Public Class ImportPreview
    ''' <summary>
    ''' The caller's table is bound to the grid and edited in place: the picker row is added to it
    ''' and later removed, and columns are added, dropped or renamed.
    ''' </summary>
    Dim ImportTable As DataTable
    ''' <summary>
    ''' This is the grid row bound to the empty DataRow that Load appends. It stays Nothing until
    ''' Load assigns it, which is why InitializeRow checks it before use.
    ''' </summary>
    Dim CsvFieldPickerRow As Infragistics.Win.UltraWinGrid.UltraGridRow


    ''' <summary>
    ''' Only the table is stored here. Binding, the picker row and the reloading of saved mappings
    ''' all wait for Load.
    ''' </summary>
    Public Sub New(ByVal Tbl As DataTable)

        ImportTable = Tbl

        InitializeComponent()

    End Sub

    Private Sub ImportPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The dropdown lists only Sage fields whose SageVersion is no higher than the job's. It is
        ' sorted with Common fields first, then by NameOdbc. The version number is concatenated
        ' into the filter expression as it stands.
        BsSageFields.DataSource = New DataView(SageProductFields.Products, "SageVersion <= " & ActiveJob.SageVersion, "[Common] Desc, NameOdbc", DataViewRowState.CurrentRows)

        'Add selection row at the bottom
        Dim EmptyRow As DataRow = ImportTable.NewRow
        ' The blank row becomes the picker row. It is the table's last DataRow, and Button2 relies
        ' on that position when it deletes it.
        ImportTable.Rows.Add(EmptyRow)

        ' Every row, the new blank one included, is marked Unchanged before the table is bound.
        ImportTable.AcceptChanges()
        UltraGrid1.DataSource = ImportTable

        'Setup the Field Picker row at the bottom
        Me.CsvFieldPickerRow = Me.UltraGrid1.Rows(Me.UltraGrid1.Rows.Count - 1)
        ' A fixed row stays pinned in place while the data rows scroll.
        CsvFieldPickerRow.Fixed = True
        CsvFieldPickerRow.Appearance.BackColor = Color.LightGoldenrodYellow

        Dim GridCell As Infragistics.Win.UltraWinGrid.UltraGridCell
        For Each GridCell In CsvFieldPickerRow.Cells
            ' ButtonDisplayStyle is set on the whole column. Style, Activation and ValueList are
            ' set on the picker cell only, so the data cells keep their normal editors.
            GridCell.Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            GridCell.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            GridCell.Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            GridCell.ValueList = UltraDropDown1
        Next

        'Try to map fields that have been mapped previously
        Dim DcCol As DataColumn
        For Each DcCol In ImportTable.Columns

            ' This looks up a saved mapping for this job by the file's column name. Single quotes
            ' are doubled to suit DataTable filter syntax. If several rows match, only the first
            ' SageField is used.
            Dim Mapping As DataDataSet.CsvMappingRow() = CType(AppDataSet.CsvMapping.Select("JobID=" & ActiveJob.JobID & " AND FileField='" & DcCol.ColumnName.Replace("'", "''") & "'"), DataDataSet.CsvMappingRow())
            If Mapping.Length > 0 Then
                CsvFieldPickerRow.Cells(DcCol.ColumnName).Value = Mapping(0).SageField
            Else
                ' An empty string rather than Nothing is stored here. Later tests treat "" as
                ' unmapped.
                CsvFieldPickerRow.Cells(DcCol.ColumnName).Value = ""
            End If
        Next

    End Sub

    ''' <summary>
    ''' This is set by any change in the picker row. It decides whether Button2 cleans up stale
    ''' mapping rows for the job.
    ''' </summary>
    Dim FieldMapChanged As Boolean = False

    ''' <summary>
    ''' The handler treats e.Cell.Text as the newly picked entry and e.Cell.Value as the previous
    ''' one. Comparing the two tells it whether a mapping was removed, added or switched.
    ''' </summary>
    Private Sub UltraGrid1_CellListSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellListSelect
        'A Sage field in the Csv Field Picker row has changed
        If e.Cell.Text <> "" & e.Cell.Value Then
            FieldMapChanged = True

            ' For example, old "" and new "QTY" adds a mapping. Old "QTY" and new "" deletes it.
            ' Old "QTY" and new "PRICE" rewrites SageField on the existing row.
            If e.Cell.Text = "" Then

                'The field has been deliberately unmapped
                'Delete the mapping
                Dim MappingRows As DataDataSet.CsvMappingRow() = CType(AppDataSet.CsvMapping.Select("JobID=" & ActiveJob.JobID & " AND SageField='" & "" & e.Cell.Value & "' AND FileField='" & e.Cell.Column.Key.Replace("'", "''") & "'"), DataDataSet.CsvMappingRow())
                Dim myRow As DataDataSet.CsvMappingRow
                For Each myRow In MappingRows
                    myRow.Delete()
                Next

            ElseIf "" & e.Cell.Value = "" Then

                'New mapping has been added
                Dim myRow As DataDataSet.CsvMappingRow
                ' The new mapping row is keyed by job, Sage field and the grid column key, which
                ' is the file column name.
                myRow = AppDataSet.CsvMapping.NewCsvMappingRow
                myRow.JobID = ActiveJob.JobID
                myRow.SageField = e.Cell.Text
                myRow.FileField = e.Cell.Column.Key
                AppDataSet.CsvMapping.AddCsvMappingRow(myRow)


            Else

                'Selection has changed
                Dim MappingRows As DataDataSet.CsvMappingRow() = CType(AppDataSet.CsvMapping.Select("JobID=" & ActiveJob.JobID & " AND SageField='" & "" & e.Cell.Value & "' AND FileField='" & e.Cell.Column.Key.Replace("'", "''") & "'"), DataDataSet.CsvMappingRow())
                Dim myRow As DataDataSet.CsvMappingRow
                For Each myRow In MappingRows
                    myRow.SageField = e.Cell.Text
                Next

            End If
        End If

        'Validate the new field value
        Dim SwitchedRowStyleToCheckBox As Boolean = False

        If e.Cell.Text <> "" Then

            ' The field definition comes from SageFields1.Products. Indexing with (0) assumes a
            ' row with that NameOdbc exists.
            Dim FieldRow As SageFields.ProductsRow = CType(SageFields1.Products.Select("NameOdbc='" & e.Cell.Text & "'")(0), SageFields.ProductsRow)

            Dim myRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each myRow In UltraGrid1.Rows

                ' The picker row holds field names, not data, so it is skipped.
                If myRow Is e.Cell.Row Then
                    'bypass row where user is selected list item
                ElseIf ActiveJob.MatchProductsBy = "SUPPLIER_PART_NUMBER" And FieldRow.NameSDO = "STOCK_CODE" And "" & myRow.Cells(e.Cell.Column.Key).Value = "" Then
                    'stock code can be blank when matching by supplier part number
                    myRow.Cells(e.Cell.Column.Key).Appearance.ForeColor = Color.Empty
                    myRow.Cells(e.Cell.Column.Key).ToolTipText = ""

                Else
                    'If its a bool field, that is not yet a bool (e.g. it is something like "-1" or "yes"), then 
                    'set it to true/false because othewise the isvalid function will return false

                    If FieldRow.DataType = "Boolean" Then

                        ' Common yes/no spellings are turned into real Booleans before validation.
                        ' For example, "Yes" becomes True and "-1" becomes True. Any other text,
                        ' such as "maybe", is left unchanged for the validator to judge.
                        Select Case ("" & myRow.Cells(e.Cell.Column.Key).Value).ToLower

                            Case "no", "n", "0" : myRow.Cells(e.Cell.Column.Key).Value = False
                            Case "yes", "y", "1", "-1" : myRow.Cells(e.Cell.Column.Key).Value = True

                        End Select

                    End If

                    ' A single failing cell is enough to mark the column header red below. The
                    ' loop still goes on so that every row gets checked.
                    If IsGridCellValueValid(FieldRow, myRow.Cells(e.Cell.Column.Key)) = False Then
                        SwitchedRowStyleToCheckBox = True
                    End If
                End If
            Next
        Else
            'If field was unselected, reset stype of all values in the column
            Dim myRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' When the field is unmapped, the column is no longer validated. Every cell's colour
            ' and tooltip are reset, the picker row's included.
            For Each myRow In UltraGrid1.Rows
                myRow.Cells(e.Cell.Column.Key).Appearance.ForeColor = Color.Empty
                myRow.Cells(e.Cell.Column.Key).ToolTipText = ""
            Next

        End If

        ' Cell colours have just changed, so the error-only filter is applied again.
        ShowHideErrors()

        If SwitchedRowStyleToCheckBox Then
            e.Cell.Column.Header.Appearance.BackColor = Color.Red

            e.Cell.Column.Header.Appearance.ForeColor = Color.White
        Else
            e.Cell.Column.Header.Appearance.BackColor = Color.Empty
            e.Cell.Column.Header.Appearance.ForeColor = Color.Empty
        End If


    End Sub

    ''' <summary>
    ''' Returns True when some column's picker text equals the job's MatchProductsBy field. Button2
    ''' requires this before it does anything else.
    ''' </summary>
    Public Function IsMatchByColumnMapped() As Boolean
        Dim DataColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn

        For Each DataColumn In UltraGrid1.DisplayLayout.Bands(0).Columns
            If CsvFieldPickerRow.Cells(DataColumn.Key).Text = ActiveJob.MatchProductsBy Then Return True
        Next

        Return False

    End Function

    ''' <summary>
    ''' Returns the first column mapped to the match-by field, or Nothing if there is none. Button2
    ''' calls it only after IsMatchByColumnMapped has returned True.
    ''' </summary>
    Public Function GetMatchByColumn() As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim DataColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn

        For Each DataColumn In Me.UltraGrid1.DisplayLayout.Bands(0).Columns
            If CsvFieldPickerRow.Cells(DataColumn.Key).Text = ActiveJob.MatchProductsBy Then Return DataColumn
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Scans the columns for a picker text of exactly "SUPPLIER_PART_NUMBER". The first match wins.
    ''' </summary>
    Public Function GetSupplierPartNumberColumn() As Infragistics.Win.UltraWinGrid.UltraGridColumn
        'If there is a mapping to supplier part number then return the column name, otherwise nothing

        Dim DataColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn

        For Each DataColumn In Me.UltraGrid1.DisplayLayout.Bands(0).Columns
            If CsvFieldPickerRow.Cells(DataColumn.Key).Text = "SUPPLIER_PART_NUMBER" Then Return DataColumn
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' This starts as an empty table. It is replaced only when Button2 gets through every check.
    ''' </summary>
    Public Property ValidatedData As DataTable = New DataTable

    ''' <summary>
    ''' The checks run in order: picker names must be real fields, no Sage field may be mapped
    ''' twice, match-by values must be unique, and every mapped cell must be valid. The first
    ''' failing stage exits before the data is converted.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Once user clicks ok, create a validated data table to pass back to the crawler

        If Me.IsMatchByColumnMapped Then
            'Ensure no field is mapped twice
            Dim NoErrorFound As Boolean = True
            Dim Col As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim DupMapList As New List(Of String)
            Dim DupRowsList As New List(Of String)

            'Ensure Picker selections are all valid sage fields
            For Each Col In UltraGrid1.DisplayLayout.Bands(0).Columns

                ' Cells are read here by Col.Index, while the other methods read them by Col.Key.
                ' Both refer to the same picker cell.
                Dim PickerText As String = "" & CsvFieldPickerRow.Cells(Col.Index).Value

                If PickerText <> "" Then
                    Dim Ror As FenriLix.SageFields.ProductsRow
                    ' This lookup uses the full SageProductFields.Products list, not the
                    ' version-filtered view that feeds the dropdown. Only a name missing from the
                    ' list entirely is rejected.
                    Ror = (From Rows As SageFields.ProductsRow In SageProductFields.Products Where Rows.NameOdbc = PickerText).FirstOrDefault

                    If Ror Is Nothing Then
                        CsvFieldPickerRow.Cells(Col.Index).Appearance.ForeColor = Color.Red
                        CsvFieldPickerRow.Cells(Col.Index).ToolTipText = """" & PickerText & """ is not a valid field"
                        NoErrorFound = False
                    Else
                        CsvFieldPickerRow.Cells(Col.Index).Appearance.ForeColor = Color.Empty
                    End If

                Else
                    CsvFieldPickerRow.Cells(Col.Index).Appearance.ForeColor = Color.Empty
                End If
            Next

            ' Red picker cells stay red with their tooltips so the user can see which names were
            ' rejected.
            If Not NoErrorFound Then Exit Sub

            'Ensure no field is mapped twice
            For Each Col In UltraGrid1.DisplayLayout.Bands(0).Columns
                ' For example, two columns both mapped to "QTY" pass on the first one and raise
                ' the message on the second.
                Dim ft As String = "" & CsvFieldPickerRow.Cells(Col.Index).Value
                If ft <> "" Then
                    If Not DupMapList.Contains(ft) Then
                        DupMapList.Add(ft)
                    Else
                        MsgBox("You have more than one column mapped to the """ & ft & """ sage field", MsgBoxStyle.Exclamation, "Duplicate Column Mapping")
                        Exit Sub
                    End If
                End If
            Next
            ' The two lists are reused for the match-by check. DupMapList holds values already
            ' seen, and DupRowsList holds the values that repeat.
            DupMapList.Clear()
            DupRowsList.Clear()

            'Ensure match by column contains no duplicates
            Dim MatchByColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = GetMatchByColumn()

            Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Only data rows take part. The picker row is skipped.
            For Each Row In UltraGrid1.Rows
                If Not Row Is CsvFieldPickerRow Then
                    Row.Appearance.BackColor = Color.Empty
                    ' For example, match-by values A, B, A leave DupMapList as {A, B} and
                    ' DupRowsList as {A}. Blank values are compared too, so two blank cells count
                    ' as a duplicate.
                    Dim ct As String = "" & Row.Cells(MatchByColumn.Key).Value
                    If Not DupMapList.Contains(ct) Then
                        DupMapList.Add(ct)
                    Else
                        DupRowsList.Add(ct)
                    End If

                    ' Every mapped cell in the row is revalidated, using the same blank-stock-code
                    ' and Boolean rules as CellListSelect.
                    For Each Col In UltraGrid1.DisplayLayout.Bands(0).Columns

                        'For stock code rows where the cell is blank, and supplier part number is mapped
                        'validate the row against the supplier part number sage field  
                        Dim Ct2 As String = "" & CsvFieldPickerRow.Cells(Col.Index).Value
                        If Ct2 <> "" Then
                            Dim FieldRow As SageFields.ProductsRow = CType(SageFields1.Products.Select("NameOdbc='" & Ct2 & "'")(0), SageFields.ProductsRow)

                            If ActiveJob.MatchProductsBy = "SUPPLIER_PART_NUMBER" And FieldRow.NameSDO = "STOCK_CODE" And "" & Row.Cells(Col.Index).Value = "" Then
                                Row.Cells(Col.Index).Appearance.ForeColor = Color.Empty
                                Row.Cells(Col.Index).ToolTipText = ""
                            Else

                                If FieldRow.DataType = "Boolean" Then
                                    Select Case ("" & Row.Cells(Col.Index).Value).ToLower
                                        Case "no", "n", "0" : Row.Cells(Col.Index).Value = False
                                        Case "yes", "y", "1", "-1" : Row.Cells(Col.Index).Value = True
                                    End Select
                                End If


                                ' A failure clears NoErrorFound, but the loops go on so that every
                                ' bad cell is flagged before the user is told.
                                If Not IsGridCellValueValid(FieldRow, Row.Cells(Col.Index)) Then
                                    NoErrorFound = False
                                End If
                            End If
                        End If
                    Next

                End If
            Next

            ' Every row that carries a repeated value is marked, the first occurrence included, so
            ' the user sees all the clashing rows.
            If DupRowsList.Count > 0 Then
                For Each Row In Me.UltraGrid1.Rows
                    Dim ct As String = "" & Row.Cells(MatchByColumn.Key).Value

                    If DupRowsList.Contains(ct) Then
                        Row.Cells(MatchByColumn.Key).Appearance.ForeColor = Color.Red
                        Row.Cells(MatchByColumn.Key).ToolTipText = "This code is duplicated in another row"
                    End If
                Next

                ' The message names SUPPLIER_PART_NUMBER only when matching by it. Every other
                ' match-by setting is reported as STOCK_CODE.
                Dim msg As String = "STOCK_CODE"
                If ActiveJob.MatchProductsBy = "SUPPLIER_PART_NUMBER" Then msg = "SUPPLIER_PART_NUMBER"
                MsgBox("You have rows with duplicate " & msg & " values.", MsgBoxStyle.Exclamation, "Duplicate Products")
                ShowHideErrors()

                Exit Sub
            End If

            'Ensure field selections are valid (i.e. can be converted to values of the required type)
            If NoErrorFound Then


                'Remove the field picker row
                ImportTable.Rows(ImportTable.Rows.Count - 1).Delete()
                ' The picker row is the last DataRow, as appended in Load. AcceptChanges after
                ' Delete takes it out of Rows, so the conversion below sees only data rows.
                ImportTable.AcceptChanges()

                'remove any columns not mapped
                Dim RenameTo As New Dictionary(Of DataColumn, String)
                For colOrd As Integer = ImportTable.Columns.Count - 1 To 0 Step -1

                    Dim AppColOrd As FenriLix.DataDataSet.CsvMappingRow()
                    ' The column is matched to its mapping by the file column name, which the
                    ' column still has at this point.
                    AppColOrd = CType(AppDataSet.CsvMapping.Select("JobID=" & ActiveJob.JobID & " AND FileField='" & ImportTable.Columns(colOrd).ColumnName.Replace("'", "''") & "'"), DataDataSet.CsvMappingRow())

                    ' The loop runs from the last column down, so RemoveAt does not shift the
                    ' columns still to be visited. Unmapped columns are dropped, and mapped ones
                    ' are renamed to their SageField once the loop ends.
                    If AppColOrd.Length = 0 Then
                        ImportTable.Columns.RemoveAt(colOrd)
                    Else
                        'Rename column to reflect sage field name
                        If ImportTable.Columns(colOrd).ColumnName <> AppColOrd(0).SageField Then
                            ' The dictionary is keyed by the DataColumn object itself, so the
                            ' entry still works after the column is given its temporary name.
                            RenameTo.Add(ImportTable.Columns(colOrd), AppColOrd(0).SageField)
                            ' A unique temporary name stops clashes while columns swap names. For
                            ' example, if A maps to B and B maps to A, renaming A to B at once
                            ' would fail because B is still taken. Two GUID renames followed by
                            ' the final pass avoid that.
                            ImportTable.Columns(colOrd).ColumnName = Guid.NewGuid.ToString
                        End If
                    End If

                Next
                For Each kv As KeyValuePair(Of DataColumn, String) In RenameTo
                    kv.Key.ColumnName = kv.Value
                Next

                'remove any mapping rows left behind
                If FieldMapChanged Then
                    Dim AppColOrd As FenriLix.DataDataSet.CsvMappingRow()
                    ' The cleanup covers only this job's mappings. Columns now carry their
                    ' SageField names, so a mapping whose SageField is not a remaining column is
                    ' left over and gets deleted.
                    AppColOrd = CType(AppDataSet.CsvMapping.Select("JobID=" & ActiveJob.JobID), DataDataSet.CsvMappingRow())

                    For Each M As DataDataSet.CsvMappingRow In AppColOrd
                        If M.SageField.Trim = "" Then
                            M.Delete()
                        Else
                            If Not ImportTable.Columns.Contains(M.SageField) Then
                                M.Delete()
                            End If
                        End If
                    Next
                End If

                ' Clone copies the columns, with their final names, but none of the rows.
                Dim vDataTable As DataTable = ImportTable.Clone

                For Each Product As SageFields.ProductsRow In SageFields1.Products
                    'assign column data types based on the sage field data type
                    If vDataTable.Columns.Contains(Product.NameOdbc) Then
                        ' For example, a DataType of "Int32" becomes "System.Int32". GetType is
                        ' called with throwOnError and ignoreCase, so an unknown name throws. Only
                        ' columns named like a field's NameOdbc get a new type. The others keep
                        ' their cloned type.
                        Dim DtTyp As String = "System." & Product.DataType
                        vDataTable.Columns(Product.NameOdbc).DataType = System.Type.GetType(DtTyp, True, True)

                    End If

                Next

                'Convert data to the appropriate types
                For Each OldRow As DataRow In ImportTable.Rows
                    ' Each value is parsed from its text form into the column's type. Text that
                    ' does not parse makes Parse throw, and nothing here catches it.
                    Dim NewRow As DataRow = vDataTable.NewRow
                    For Each dCol As DataColumn In vDataTable.Columns

                        Select Case dCol.DataType
                            ' Boolean.Parse accepts only true or false text. The Boolean
                            ' normalisation done earlier in the grid supplies those for the yes/no
                            ' spellings.
                            Case GetType(Boolean) : NewRow(dCol.ColumnName) = (Boolean.Parse("" & OldRow(dCol.ColumnName)))
                            Case GetType(Int16) : NewRow(dCol.ColumnName) = (Int16.Parse("" & OldRow(dCol.ColumnName)))
                            Case GetType(Int32) : NewRow(dCol.ColumnName) = (Int32.Parse("" & OldRow(dCol.ColumnName)))
                            Case GetType(Int64) : NewRow(dCol.ColumnName) = (Int64.Parse("" & OldRow(dCol.ColumnName)))
                            ' NumberStyles.Any allows signs, thousands separators, decimal points
                            ' and currency symbols of the current culture in Double and Decimal
                            ' values.
                            Case GetType(Double) : NewRow(dCol.ColumnName) = (Double.Parse("" & OldRow(dCol.ColumnName), System.Globalization.NumberStyles.Any))
                            Case GetType(Decimal) : NewRow(dCol.ColumnName) = (Decimal.Parse("" & OldRow(dCol.ColumnName), System.Globalization.NumberStyles.Any))
                            Case GetType(DateTime) : NewRow(dCol.ColumnName) = (DateTime.Parse("" & OldRow(dCol.ColumnName)))
                            Case Else
                                ' Columns with any other type keep their value as text.
                                NewRow(dCol.ColumnName) = "" & OldRow(dCol.ColumnName)
                        End Select
                    Next
                    vDataTable.Rows.Add(NewRow)
                Next

                ' The typed table is exposed to the caller only after every row has converted.
                ValidatedData = vDataTable

                ' Setting DialogResult closes the dialog when it is shown modally, and the caller
                ' sees OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' The error-only filter is reapplied so that rows with newly flagged cells show
                ' up.
                ShowHideErrors()
                MsgBox("There are problems with your data, please correct the problem.", MsgBoxStyle.Exclamation, "Import")
            End If
        Else
            ' No column is mapped to the match-by field, so none of the other checks run.
            MsgBox("You must map a column in the file to the sage " & ActiveJob.MatchProductsBy & " field", MsgBoxStyle.Exclamation, "Invalid Mapping")
        End If


    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cancel leaves ValidatedData as it was. The picker row and any column changes stay in
        ' ImportTable.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraCheckEditor1.CheckedChanged
        ' The checkbox switches the error-only view on and off.
        ShowHideErrors()
    End Sub

    ''' <summary>
    ''' With the checkbox on, a data row stays visible only if one of its cells has a non-default
    ''' ForeColor. That colour is what this method takes as an error. With it off, every row is
    ''' shown. The picker row is never hidden.
    ''' </summary>
    Sub ShowHideErrors()

        Dim myRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each myRow In UltraGrid1.Rows
            If Not myRow Is Me.CsvFieldPickerRow Then

                myRow.Hidden = False
                If UltraCheckEditor1.Checked Then
                    Dim vIsInvalid As Boolean = False
                    Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
                    For Each col In UltraGrid1.DisplayLayout.Bands(0).Columns
                        If myRow.Cells(col.Key).Appearance.ForeColor <> Color.Empty Then
                            vIsInvalid = True
                            Exit For
                        End If
                    Next
                    If Not vIsInvalid Then myRow.Hidden = True

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rows are validated as the grid initialises them. During the first bind in Load,
    ''' CsvFieldPickerRow is still Nothing, so nothing is checked until the picker row exists.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        'Don't validate the Csv picker row, just all the data rows
        If Not CsvFieldPickerRow Is Nothing AndAlso Not e.Row Is CsvFieldPickerRow Then

            'If the field has been selected, validate the data for that grid column
            Dim DataColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
            For Each DataColumn In e.Row.Band.Columns

                If "" & CsvFieldPickerRow.Cells(DataColumn.Key).Value <> "" Then
                    ' This reads the full SageProductFields.Products list and assumes the picked
                    ' name is in it, because FieldRow(0) is indexed without a check.
                    Dim FieldRow As SageFields.ProductsRow() = CType(SageProductFields.Products.Select("NameOdbc='" & CsvFieldPickerRow.Cells(DataColumn.Key).Value & "'"), SageFields.ProductsRow())

                    If ActiveJob.MatchProductsBy = "SUPPLIER_PART_NUMBER" And FieldRow(0).NameSDO = "STOCK_CODE" And "" & e.Row.Cells(DataColumn.Key).Value = "" Then
                        e.Row.Cells(DataColumn.Key).Appearance.ForeColor = Color.Empty
                        e.Row.Cells(DataColumn.Key).ToolTipText = ""
                    Else

                        If FieldRow(0).DataType = "Boolean" Then
                            Select Case ("" & e.Row.Cells(DataColumn.Key).Value).ToLower

                                Case "no", "n", "0" : e.Row.Cells(DataColumn.Key).Value = False
                                Case "yes", "y", "1", "-1" : e.Row.Cells(DataColumn.Key).Value = True

                            End Select

                        End If

                        ' Only the effect on the cell matters here. The Boolean result is not
                        ' used.
                        IsGridCellValueValid(FieldRow(0), e.Row.Cells(DataColumn.Key))

                    End If
                End If
            Next

        End If

    End Sub


    ''' <summary>
    ''' If the selection includes the picker row, the whole deletion is cancelled, not just that one
    ''' row.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted

        Dim myRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each myRow In e.Rows
            If myRow Is Me.CsvFieldPickerRow Then
                e.Cancel = True
                MsgBox("You cannot delete the field picker row", MsgBoxStyle.Exclamation, "Delete Canceled")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies the selected column under the first free numbered name. For example, "Price" becomes
    ''' "Price2", or "Price3" if "Price2" already exists. The column type is kept.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        If UltraGrid1.Selected.Columns.Count > 0 Then

            Dim vInt As Integer = 2
            Dim vKey As String = UltraGrid1.Selected.Columns(0).Column.Key
            While ImportTable.Columns.Contains(vKey & vInt) : vInt += 1 : End While
            Dim vNewName As String = vKey & vInt
            Dim NewColumn As DataColumn = ImportTable.Columns.Add(vNewName, ImportTable.Columns(vKey).DataType)

            For Each row As DataRow In ImportTable.Rows
                ' The copy also covers the picker row's DataRow, so the picker cell briefly holds
                ' the source column's Sage field. It is reset to "" below so that one field is not
                ' mapped twice.
                If row.RowState <> DataRowState.Deleted Then row(vNewName) = row(vKey)
            Next
            ' The new grid column needs the same dropdown setup that Load gives the picker cells.
            CsvFieldPickerRow.Cells(vNewName).Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            CsvFieldPickerRow.Cells(vNewName).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            CsvFieldPickerRow.Cells(vNewName).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            CsvFieldPickerRow.Cells(vNewName).ValueList = UltraDropDown1
            CsvFieldPickerRow.Cells(vNewName).Value = ""
        Else
            MsgBox("Please select a column to copy", MsgBoxStyle.Exclamation, "Copy Column")
        End If
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        If UltraGrid1.Selected.Columns.Count > 0 Then
            ' Only the first selected column is removed. Removing it from the DataTable also takes
            ' the grid column and its picker cell away.
            ImportTable.Columns.Remove(UltraGrid1.Selected.Columns(0).Column.Key)
        End If
    End Sub
End Class
