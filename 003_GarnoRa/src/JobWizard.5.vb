' Checks each export destination's wizard settings, picks which wizard page to show on Next and
' Back, renders a CSV sample preview and controls editing in the database table-mapping grid.
' ValidateDatabaseSettings is the main check: it reads the committed grid rows, queries the
' selected connection's tables and columns, and marks bad cells with an error image and tooltip.
' The page CloseFromNext handler only moves on when that check passes. PreviewCsv depends on the
' delimiter, qualifier, force-qualifier and escape-mode controls, so each of their change events
' calls it again. Grid events lock or unlock cells by row state and drop field mappings when a
' row's table changes.
Imports NorvatorUI.Wizard
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolBars
Imports System.IO
Imports SageDataObject
Imports DataStreams
Partial Public Class JobWizard
    Inherits System.Windows.Forms.Form

#Region "Validate Step methods"

    ''' <summary>
    ''' Returns False at once if the "Database" validator group fails. Otherwise it checks every
    ''' grid row without stopping at the first bad one, so all problems are marked in one pass, and
    ''' it returns the combined result.
    ''' </summary>
    Public Function ValidateDatabaseSettings() As Boolean
        ' Commits pending cell edits to the bound data so each row's ListObject holds what the
        ' user just typed.
        GridDbFieldMap.UpdateData()
        Dim VR As Infragistics.Win.Misc.ValidationResult = Me.UltraValidator1.Validate(UltraValidator1.ValidationGroups.Item("Database"), True)
        If VR.IsValid = False Then
            Return False
        Else
            Dim IsValid As Boolean = True
            ' The table list is fetched once and reused for the name lookup on every row.
            Dim Tables As DataTable = GetDatabaseTables()

            For Each row As UltraGridRow In GridDbFieldMap.Rows
                Dim r As DataDataSet.TableMappingRow = CType(CType(row.ListObject, DataRowView).Row, DataDataSet.TableMappingRow)

                ' Resets the icons and tooltips before checking, so marks from an earlier run are
                ' cleared. Rows that are not enabled keep these default marks.
                row.Cells("DbTable").Appearance.Image = My.Resources.DB16
                row.Cells("DbTable").ToolTipText = ""
                row.Cells("Fields").ButtonAppearance.Image = My.Resources.Fields
                row.Cells("Fields").ToolTipText = ""
                row.Cells("Options").ButtonAppearance.Image = My.Resources.NewFile
                row.Cells("Options").ToolTipText = ""
                If r.IsEnabled Then
                    ' Concatenating with "" turns a DBNull or Nothing cell into an empty string,
                    ' which the next test treats as a missing table.
                    Dim DbTable As String = "" & row.Cells("DbTable").Value
                    If DbTable = "" Then
                        row.Cells("DbTable").Appearance.Image = My.Resources._Error
                        row.Cells("DbTable").ToolTipText = "Required"
                        IsValid = False
                    Else
                        ' Single quotes are doubled so the name is read correctly inside the
                        ' filter expression. For example, O'Hara becomes 'O''Hara'.
                        If Tables.Select("TABLE_NAME='" & DbTable.Replace("'", "''") & "'").Length = 0 Then
                            row.Cells("DbTable").Appearance.Image = My.Resources._Error
                            row.Cells("DbTable").ToolTipText = "Table not found in database."
                            IsValid = False
                        Else
                            ' Field mappings belong to this table mapping through TableMappingID.
                            ' The same array is looped over further down to check each column.
                            Dim rr As DataDataSet.FieldMappingRow() = AppDataSet.FieldMapping.Select("TableMappingID=" & r.TableMappingID)
                            If rr.Length = 0 Then
                                row.Cells("Fields").ButtonAppearance.Image = My.Resources._Error
                                row.Cells("Fields").ToolTipText = "No fields have been mapped."
                                IsValid = False
                            Else
                                ' Rows whose DatabaseUpdateMode is 4 skip this check. Every other
                                ' mode needs at least one field mapping with IncludeInWhereSQL=1.
                                If r.DatabaseUpdateMode <> 4 AndAlso AppDataSet.FieldMapping.Select("TableMappingID=" & r.TableMappingID & " AND IncludeInWhereSQL=1").Length = 0 Then
                                    row.Cells("Options").ButtonAppearance.Image = My.Resources._Error
                                    row.Cells("Options").ToolTipText = "No where fields have been defined."
                                    IsValid = False
                                Else
                                    ' Column metadata is fetched per table, for the connection
                                    ' currently chosen in LstDbConnections.
                                    Dim DbColumns As DataTable = GetDatabaseColumns(DbTable, CInt(LstDbConnections.Value))
                                    For Each f As DataDataSet.FieldMappingRow In rr
                                        ' Expects a Sage field row for this TableID and ODBC name.
                                        ' Indexing (0) raises an exception if the filter returns
                                        ' nothing.
                                        Dim SageField As SageSchema.SageFieldsRow = CType(SageSchema.SageFields.Select("TableID=" & r.TableID & " AND NameOdbc='" & f.FieldName & "'")(0), SageSchema.SageFieldsRow)
                                        Dim DbColumnRow As DataRow() = DbColumns.Select("COLUMN_NAME='" & f.DbField & "'")
                                        'If the database field does not exist
                                        If DbColumnRow.Length = 0 Then
                                            row.Cells("Fields").ButtonAppearance.Image = My.Resources._Error
                                            row.Cells("Fields").ToolTipText = "There is a problem with your field mappings, please edit them to correct the problem"
                                            IsValid = False
                                            Exit For
                                        End If
                                        ' Providers name the width column differently, so
                                        ' CHARACTER_MAXIMUM_LENGTH is tried first and COLUMN_SIZE
                                        ' second. A failed TryParse sets the value to 0, and the
                                        ' size test only runs when the width is above 0. For
                                        ' example, a Sage length of 60 against a column width of
                                        ' 50 is flagged, while a DBNull width skips the test.
                                        Dim DbMaxLength As Integer = -1
                                        Dim LengthFound As Boolean = False
                                        If DbColumnRow(0).Table.Columns.Contains("CHARACTER_MAXIMUM_LENGTH") Then
                                            Dim DbMaxLengthStr As String = "" & DbColumnRow(0)("CHARACTER_MAXIMUM_LENGTH")
                                            LengthFound = Integer.TryParse(DbMaxLengthStr, DbMaxLength)
                                        End If
                                        If Not LengthFound AndAlso DbColumnRow(0).Table.Columns.Contains("COLUMN_SIZE") Then
                                            Integer.TryParse("" & DbColumnRow(0)("COLUMN_SIZE"), DbMaxLength)
                                        End If
                                        'If Sage field is longer than the database column width
                                        If DbMaxLength > 0 AndAlso SageField.MaxLength > DbMaxLength Then
                                            row.Cells("DbField").Appearance.Image = My.Resources._Error
                                            row.Cells("DbField").ToolTipText = "Database field is too small to accept the sage data, the sage field size is:" & SageField.MaxLength & " and your databse field size is:" & DbMaxLength
                                            IsValid = False
                                        End If

                                        ' Boolean.TryParse only accepts "True" or "False",
                                        ' ignoring case. Values such as "YES" or "NO" fail to
                                        ' parse, and then the nullability check is skipped for
                                        ' that column.
                                        Dim AllowsNullStr As String = "" & DbColumnRow(0)("IS_NULLABLE")
                                        Dim IsNullable As Boolean
                                        If Boolean.TryParse(AllowsNullStr, IsNullable) Then
                                            If Not IsNullable Then
                                                row.Cells("DbField").Appearance.Image = My.Resources._Error
                                                row.Cells("DbField").ToolTipText = "Database field does not allow null values (Required in Access), many sage text fields contain null/empty strings, please edit your database field to allow nulls."
                                                IsValid = False
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            If IsValid = False Then
                Return False
            Else
                Return True
            End If
            'Validate that all Table / Field / where clauses etc. are set 
            'and the rows and fields refer to valid data
            'Return true if it is
        End If
    End Function
    ''' <summary>
    ''' Runs the "Excel" validator group and then checks that the folder exists. On success the
    ''' ErrorProvider mark is cleared so an old error does not stay on screen; on failure focus
    ''' moves to the box.
    ''' </summary>
    Public Function ValidateExcelSettings() As Boolean
        Dim VR As Infragistics.Win.Misc.ValidationResult = Me.UltraValidator1.Validate(UltraValidator1.ValidationGroups.Item("Excel"), True)
        If VR.IsValid = False Then
            Return False
        End If

        If Directory.Exists(TxtExcelSaveIn.Text) = False Then
            ErrorProvider1.SetError(TxtExcelSaveIn, "The specified directory does not exist")
            TxtExcelSaveIn.Focus()
            Return False
        Else
            ErrorProvider1.SetError(TxtExcelSaveIn, "")
        End If
        Return True
    End Function
    ''' <summary>
    ''' Works the same way as the Excel check, using the "Csv" validator group and the CSV save-in
    ''' box.
    ''' </summary>
    Public Function ValidateCsvSettings() As Boolean
        Dim VR As Infragistics.Win.Misc.ValidationResult = Me.UltraValidator1.Validate(UltraValidator1.ValidationGroups.Item("Csv"), True)
        If VR.IsValid = False Then
            Return False
        End If

        If Directory.Exists(TxtCsvSaveIn.Text) = False Then
            ErrorProvider1.SetError(TxtCsvSaveIn, "The specified directory does not exist")
            TxtCsvSaveIn.Focus()
            Return False
        Else
            ErrorProvider1.SetError(TxtCsvSaveIn, "")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Works the same way as the Excel check, using the "Xml" validator group and the XML save-in
    ''' box.
    ''' </summary>
    Public Function ValidateXMLSettings() As Boolean
        Dim VR As Infragistics.Win.Misc.ValidationResult = Me.UltraValidator1.Validate(UltraValidator1.ValidationGroups.Item("Xml"), True)
        If VR.IsValid = False Then
            Return False
        End If
        If Directory.Exists(TxtXmlSaveIn.Text) = False Then
            ErrorProvider1.SetError(TxtXmlSaveIn, "The specified directory does not exist")
            TxtXmlSaveIn.Focus()
            Return False
        Else
            ErrorProvider1.SetError(TxtXmlSaveIn, "")
        End If
        Return True
    End Function

    ''' <summary>
    ''' The result depends only on the "Url" validator group.
    ''' </summary>
    Public Function ValidateHTTPSettings() As Boolean
        Dim VR As Infragistics.Win.Misc.ValidationResult = Me.UltraValidator1.Validate(UltraValidator1.ValidationGroups.Item("Url"), True)
        If VR.IsValid = False Then
            Return False
        Else

            'Validate the url is not blank
            Return True
        End If

    End Function
#End Region


#Region "CloseFromNext/CloseFromBack Events"

    ''' <summary>
    ''' Moves straight to the finish page when the database settings pass. Otherwise it returns the
    ''' page already showing, so the user stays where the error marks are.
    ''' </summary>
    Private Sub WizardDatabase_CloseFromNext(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardDatabase.CloseFromNext
        If ValidateDatabaseSettings() Then
            e.Page = Me.WizardFinish
        Else
            e.Page = Wizard1.Page
        End If

    End Sub

    ''' <summary>
    ''' Going Back from the finish page returns to the settings page of the chosen export type.
    ''' OrderImporter shares the XML page, and Extension gets its page from GetWizardBack using the
    ''' current page name. LocalDirectory leaves e.Page unchanged.
    ''' </summary>
    Private Sub WizardFinish_CloseFromBack(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardFinish.CloseFromBack
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                e.Page = WizardURL
            Case ExportTo.XML
                e.Page = WizardXml
            Case ExportTo.Csv
                e.Page = WizardCsv
            Case ExportTo.Excel
                e.Page = WizardExcel
            Case ExportTo.Database
                e.Page = WizardDatabase
            Case ExportTo.WordMailMerge
                e.Page = WizardWordMailMerge
            Case ExportTo.Email
                e.Page = WizardEmail
            Case ExportTo.FTP
                e.Page = WizardFTP
            Case ExportTo.OrderImporter
                e.Page = WizardXml
            Case ExportTo.Extension
                e.Page = GetWizardBack(Wizard1.Page.Name)
            Case ExportTo.LocalDirectory

        End Select


    End Sub
#End Region

#Region "Open New connection Window"
    ''' <summary>
    ''' Opens the connections dialog as a modal window. OK keeps any edits made to the
    ''' DatabaseConnections table; any other result rolls them back to the last accepted state.
    ''' </summary>
    Private Sub UltraButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton3.Click
        Dim dbout As New DatabaseConnections
        Dim drout As DialogResult = dbout.ShowDialog(Me)
        If drout = Windows.Forms.DialogResult.OK Then
            AppDataSet.DatabaseConnections.AcceptChanges()
        Else
            'Cancel
            AppDataSet.DatabaseConnections.RejectChanges()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        dbout.Close()
        dbout.Dispose()
    End Sub
#End Region

#Region "Select folder EditorButtonClick"
    ''' <summary>
    ''' Shared by the XML, CSV and Excel save-in editors. The folder browser opens at the editor's
    ''' current text, and the text changes only when the user picks OK.
    ''' </summary>
    Private Sub SaveIn_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXmlSaveIn.EditorButtonClick, TxtCsvSaveIn.EditorButtonClick, TxtExcelSaveIn.EditorButtonClick
        Dim utb As Infragistics.Win.UltraWinEditors.UltraTextEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraTextEditor)
        FolderBrowserDialog1.SelectedPath = utb.Text
        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            utb.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
#End Region

    ''' <summary>
    ''' "New" creates an empty Word document through late-bound COM and saves it to the chosen path.
    ''' "Select" only picks an existing file. Either way the path goes to TxtWordPath when the job
    ''' uses joins, and otherwise to GridWord's active cell, which must then exist.
    ''' </summary>
    Private Sub TxtWordPath_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtWordPath.EditorButtonClick
        Select Case e.Button.Key
            Case "New"

                SaveFileDialog1.Filter = "Word Document(*.doc;*.docx;)|*.doc;*.docx;"
                If Me.SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim WordApp As Object = CreateObject("Word.Application")
                    Try
                        WordApp.Documents.Add()
                        WordApp.ActiveDocument.SaveAs(Filename:=Me.SaveFileDialog1.FileName)
                    Finally
                        ' Runs in Finally so the Word instance quits even if Add or SaveAs throws.
                        ' Passing False quits without asking to save.
                        WordApp.Quit(False)
                        WordApp = Nothing
                    End Try
                    If Job.UseJoins Then
                        TxtWordPath.Text = SaveFileDialog1.FileName
                    Else
                        With GridWord.ActiveCell
                            .Value = SaveFileDialog1.FileName
                            .Appearance.Image = My.Resources.word
                            .ToolTipText = ""
                        End With
                    End If
                End If
            Case "Select"
                OpenFileDialog1.Filter = "Word Document(*.doc;*.docx;)|*.doc;*.docx;"
                If Me.OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If Job.UseJoins Then
                        TxtWordPath.Text = OpenFileDialog1.FileName
                    Else
                        With GridWord.ActiveCell
                            .Value = OpenFileDialog1.FileName
                            .Appearance.Image = My.Resources.word
                            .ToolTipText = ""
                        End With
                    End If
                End If
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Builds sample rows in memory, writes them through a CsvWriter set from the current controls,
    ''' and shows the text in TxtCSVPreview. No file is written.
    ''' </summary>
    Sub PreviewCsv()
        If ChkHierarchalFileFormat.Checked Then
            Dim ParentTable As New DataTable
            ParentTable.Columns.Add("OrderID")
            ParentTable.Columns.Add("Customer")

            Dim ChildTable As New DataTable
            ChildTable.Columns.Add("OrderID")
            ChildTable.Columns.Add("PartNo")
            ChildTable.Columns.Add("Description")
            ChildTable.Columns.Add("Retail", GetType(Double))

            ' Hierarchical sample: 3 orders, each with 8 part rows, for 24 child rows in all.
            For OrderId As Integer = 1 To 3
                Dim ParentRow As DataRow = ParentTable.NewRow
                ParentRow("OrderID") = OrderId
                ParentRow("Customer") = "Customer " & OrderId
                ParentTable.Rows.Add(ParentRow)
                For Part As Integer = 1 To 8
                    Dim ChildRow As DataRow = ChildTable.NewRow
                    ChildRow("OrderID") = OrderId
                    ChildRow("PartNo") = "P" & Part
                    ' Part 4 holds a double quote and part 5 holds a comma, so the preview shows
                    ' how the escape mode and qualifier handle them.
                    If Part = 4 Then
                        ChildRow("Description") = "Product"" Description " & Part
                    ElseIf Part = 5 Then
                        ChildRow("Description") = "Product, Description " & Part
                    Else
                        ChildRow("Description") = "Product Description " & Part
                    End If
                    ChildRow("Retail") = Part
                    ChildTable.Rows.Add(ChildRow)
                Next
            Next

            ' The list entry "Tab" becomes a real tab character. CChar keeps only the first
            ' character of any other value.
            Dim Delim As String = CStr(LstCsvDelimChar.Value)
            If Delim = "Tab" Then Delim = vbTab
            Dim MemStream As New MemoryStream
            Dim Writer As New Csv.CsvWriter(MemStream, CChar(Delim), System.Text.Encoding.Default)
            ' Any checked index above 0 selects repeated qualifiers. Index 0, or -1 when nothing
            ' is checked, selects slash escaping.
            If OptCsvEscapeMode.CheckedIndex > 0 Then
                Writer.Settings.EscapeMode = Csv.EscapeMode.RepeatedQualifiers
            Else
                Writer.Settings.EscapeMode = Csv.EscapeMode.SlashAndQualifiers

            End If

            Writer.Settings.ForceQualifier = ChkCsvForceQualifier.Checked

            Writer.Settings.TextQualifier = CChar(TxtCsvQualifier.Text)

            ' This resolves to 0. The child table also has OrderID at position 0, so the index
            ' matches the child's related column when exclusion is ticked.
            Dim ExcludeColumnIndex As Integer = ParentTable.Columns.IndexOf(ParentTable.Columns.Item("OrderID"))

            For Each Row As DataRow In ParentTable.Rows
                Writer.WriteRecord(ToStringArray(Row))
                ' DataRow lookups ignore case, so "OrderId" finds the OrderID column. Each order
                ' record is written straight before its own parts, e.g. order 1 then P1 to P8,
                ' then order 2.
                For Each ChildRow As DataRow In (From r As DataRow In ChildTable.AsEnumerable Where CInt(r("OrderId")) = CInt(Row("OrderID")))
                    If ChkExcludeRelatedColumn.Checked Then
                        Writer.WriteRecord(ToStringArray(ChildRow, ExcludeColumnIndex))
                    Else
                        Writer.WriteRecord(ToStringArray(ChildRow))
                    End If

                Next
            Next

            ' Flushing first makes sure all buffered output is in the MemoryStream before it is
            ' read. The writer is closed only after the text has been taken.
            Writer.Flush()
            TxtCSVPreview.Text = System.Text.Encoding.Default.GetString(MemStream.ToArray)
            Writer.Close()

        Else
            ' Flat sample: one table of the same 8 parts, without the order level.
            Dim DT As New DataTable
            DT.Columns.Add("PartNo")
            DT.Columns.Add("Description")
            DT.Columns.Add("Retail", GetType(Double))

            For Part As Integer = 1 To 8
                Dim Row As DataRow = DT.NewRow
                Row("PartNo") = "P" & Part
                If Part = 4 Then
                    Row("Description") = "Product"" Description " & Part
                ElseIf Part = 5 Then
                    Row("Description") = "Product, Description " & Part
                Else
                    Row("Description") = "Product Description " & Part
                End If
                Row("Retail") = Part
                DT.Rows.Add(Row)
            Next

            Dim Delim As String = CStr(LstCsvDelimChar.Value)
            If Delim = "Tab" Then Delim = vbTab
            Dim MemStream As New MemoryStream
            Dim Writer As New Csv.CsvWriter(MemStream, CChar(Delim), System.Text.Encoding.Default)
            If OptCsvEscapeMode.CheckedIndex > 0 Then
                Writer.Settings.EscapeMode = Csv.EscapeMode.RepeatedQualifiers
            Else
                Writer.Settings.EscapeMode = Csv.EscapeMode.SlashAndQualifiers

            End If

            Writer.Settings.ForceQualifier = ChkCsvForceQualifier.Checked

            Writer.Settings.TextQualifier = CChar(TxtCsvQualifier.Text)
            Writer.WriteAll(DT, True)

            TxtCSVPreview.Text = System.Text.Encoding.Default.GetString(MemStream.ToArray)
            Writer.Close()
        End If

    End Sub

    ''' <summary>
    ''' This handler and the three below call PreviewCsv again whenever a CSV setting changes, so
    ''' the preview always matches the current choices.
    ''' </summary>
    Private Sub LstCsvDelimChar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstCsvDelimChar.ValueChanged
        PreviewCsv()
    End Sub

    Private Sub TxtCsvQualifier_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCsvQualifier.TextChanged
        PreviewCsv()
    End Sub

    Private Sub ChkCsvForceQualifier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCsvForceQualifier.CheckedChanged
        PreviewCsv()
    End Sub

    Private Sub OptCsvEscapeMode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptCsvEscapeMode.ValueChanged
        PreviewCsv()
    End Sub

    Private Sub SageTableUltraComboEditor_InitializeDataItem(ByVal sender As Object, ByVal e As Infragistics.Win.InitializeDataItemEventArgs) Handles SageTableUltraComboEditor.InitializeDataItem
        e.ValueListItem.Appearance.Image = My.Resources.Sage2008
    End Sub

    ''' <summary>
    ''' Back from the database page always goes to the start page.
    ''' </summary>
    Private Sub WizardDatabase_CloseFromBack(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardDatabase.CloseFromBack
        e.Page = WizardStart
    End Sub

#Region "GridDBFieldMap events"
    ''' <summary>
    ''' Enabled rows can always edit TableID, but DbTable, Fields, Options and Filter stay locked
    ''' until a TableID is chosen. Disabled rows lock all of these plus ExportUpdatedDataOnly.
    ''' </summary>
    Private Sub GridDbFieldMap_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridDbFieldMap.InitializeRow
        If Convert.ToBoolean(e.Row.Cells("IsEnabled").Text) Then
            e.Row.Cells("TableID").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            If e.Row.Cells("TableID").Value IsNot DBNull.Value Then
                e.Row.Cells("DbTable").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                e.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                e.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                e.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Else
                e.Row.Cells("DbTable").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                e.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                e.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                e.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
            e.Row.Cells("Fields").ToolTipText = "Choose the fields to export"
            e.Row.Cells("Options").ToolTipText = "Export Options"
            e.Row.Cells("Filter").ToolTipText = "Filter the records to export"
            e.Row.Cells("Delete").ToolTipText = "Delete this row"

        Else
            e.Row.Cells("TableID").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("ExportUpdatedDataOnly").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("DbTable").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If
    End Sub

    ''' <summary>
    ''' The new-row template locks its button cells, so Fields, Options, Filter and Delete cannot be
    ''' used before the row exists. CellChange unlocks them once the row is edited.
    ''' </summary>
    Private Sub GridDbFieldMap_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles GridDbFieldMap.InitializeTemplateAddRow
        Try

            e.TemplateAddRow.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.TemplateAddRow.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.TemplateAddRow.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.TemplateAddRow.Cells("Delete").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Editing DbTable clears its error mark. Any edit unlocks the row's button cells, and
    ''' Row.Update commits the row to the data source straight away.
    ''' </summary>
    Private Sub GridDbFieldMap_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridDbFieldMap.CellChange
        Dim str As String = e.Cell.Column.Key
        Select Case str
            Case "DbTable"

                e.Cell.Appearance.Image = My.Resources.DB16
                e.Cell.ToolTipText = ""
        End Select


        e.Cell.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("Delete").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Update()
        Select Case e.Cell.Column.Key
            Case "TableID"

        End Select
    End Sub

    ''' <summary>
    ''' Changing a row's Sage table or database table deletes all its field mappings, because they
    ''' refer to the old columns. Rows with no TableMappingID yet are skipped. Select returns an
    ''' array, so deleting inside the loop does not disturb the iteration.
    ''' </summary>
    Private Sub GridDbFieldMap_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridDbFieldMap.AfterCellUpdate
        Select Case e.Cell.Column.Key
            Case "TableID", "DbTable"
                If e.Cell.Row.Cells("TableMappingID").Value IsNot DBNull.Value Then
                    Dim FieldMappingRows() As DataDataSet.FieldMappingRow = CType(AppDataSet.FieldMapping.Select("TableMappingID=" & e.Cell.Row.Cells("TableMappingID").Value), DataDataSet.FieldMappingRow())
                    For Each r As DataDataSet.FieldMappingRow In FieldMappingRows
                        r.Delete()
                    Next
                End If
        End Select

    End Sub
#End Region

    ''' <summary>
    ''' Switching connection reloads the table list bound to BsDbTables, so the table choices match
    ''' the selected database.
    ''' </summary>
    Private Sub LstDbConnections_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDbConnections.ValueChanged
        BsDbTables.DataSource = GetDatabaseTables()
    End Sub

End Class
