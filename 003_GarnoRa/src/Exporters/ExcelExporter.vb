' Exports the current job's Sage data to Excel workbooks by driving Excel through late-bound COM
' automation. Export first checks the save folder, the fields per table and, after GetSageData
' loads SageData, the rows per table against Excel's sheet limits, and can show a preview that
' cancels the job. It then writes either the single "JoinedData" table to one sheet, or each
' mapped table to its own sheet in one shared workbook or in separate files. The objExcel,
' Workbook and Worksheet fields are shared with ClearExtraSheets. Every path that does not throw
' ends at the Finish label, which closes or shows Excel and then runs CleanUp and WriteLog.
Imports System.IO
Imports System.Data.OleDb
Imports SharedCode

Namespace Exporters
    Public Class ExcelExporter
        Inherits BaseExporter

        ''' <summary>
        ''' Excel objects held as Object and used by late binding, so no interop types are needed;
        ''' member names are resolved at run time and any mistake raises a COM error instead of
        ''' failing to compile.
        ''' </summary>
        Dim objExcel As Object = Nothing
        Dim Workbook As Object = Nothing
        Dim Worksheet As Object = Nothing

        ''' <summary>
        ''' Stores the job and the UI form through the base constructor; nothing is loaded until
        ''' Export runs.
        ''' </summary>
        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub

        Public Overrides Sub Export()
            LogBuilder.AppendLine("Job """ & Job.JobName & """ ExcelExporter Export()")

            ' A missing save folder only sets Cancel, so the checks below skip all work and
            ' control reaches Finish with objExcel still Nothing.
            If Not System.IO.Directory.Exists(Job.SaveIn) Then
                LogReportError("Save In directory not found", "Directory: """ & Job.SaveIn & """ was not found", True)

                ' Cancel is written under the lock on JobMonitor.Progress and DoEvents pumps
                ' pending messages so the progress display can react.
                SyncLock JobMonitor.Progress
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
            End If

            If ProgressRow.Cancel = False Then
                'Check to make sure there are not more than 256 fields per table or it will bomb during export.
                Dim isGood As Boolean = True
                ' Each export table's field count is the number of FieldMapping rows with its
                ' TableMappingID, for example 300 mapped fields gives 300 > 256 and a warning. All
                ' tables are checked before the result is acted on, so the user sees one message
                ' per oversized table.
                For Each TableMapping As DataDataSet.TableMappingRow In Me.ExportTables
                    ' Indexing (0) on the Select result assumes a SageTables row with this TableID
                    ' exists; with none the empty array throws.
                    Dim tmpTable As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & TableMapping.TableID)(0), SageSchema.SageTablesRow)
                    Dim TempFieldCount As Integer = AppDataSet.FieldMapping.Select("TableMappingID=" & TableMapping.TableMappingID).Length
                    If TempFieldCount > 256 Then
                        'Excel only supports 256 fields per worksheet.
                        isGood = False
                        MsgBox("Job: " & Job.JobName & ", " & "You have selected " & TempFieldCount & " fields to export from """ & tmpTable.Description & """, The maximun amount of fields Excel can support in a worksheet is 256", MsgBoxStyle.Exclamation, "To Many Fields")
                    End If
                Next
                If isGood = False Then
                    'Cancel job export
                    SyncLock JobMonitor.Progress
                        ProgressRow.Cancel = True
                    End SyncLock
                    Application.DoEvents()
                Else

                    'Get data from Sage
                    GetSageData()

                    'Check to see if there really is data to export
                    Dim ExportDataExists As Boolean = False
                    ' The job is exported only when at least one loaded table has a row; if all
                    ' are empty nothing is written and control falls through to Finish.
                    For Each Table As DataTable In SageData.Tables
                        If Table.Rows.Count > 0 Then
                            ExportDataExists = True
                            Exit For
                        End If
                    Next

                    If ExportDataExists And ProgressRow.Cancel = False Then 'Check again after loading table
                        'Check to make sure that joined table does not have more than 65536 rows of data or individual tables dont have more than 65536 rows.
                        If Job.UseJoins Then
                            ' With joins only the "JoinedData" table is checked; without joins
                            ' each export table is looked up by the same name used later as its
                            ' worksheet name.
                            Dim RowCount As Integer = SageData.Tables("JoinedData").Rows.Count
                            If RowCount > 65536 Then
                                isGood = False
                                MsgBox("Job: " & Job.JobName & ", " & "There are " & FormatNumber(RowCount, 0, , , TriState.True) & " rows of data, The maximun amount of rows Excel can support in a worksheet is 65,536", MsgBoxStyle.Exclamation, "To Many Fields")
                            End If
                        Else
                            For Each TableMapping As DataDataSet.TableMappingRow In Me.ExportTables
                                Dim tmpTable As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & TableMapping.TableID)(0), SageSchema.SageTablesRow)
                                ' A blank ExportAlias falls back to the table's NameOdbc, and that
                                ' name must match a table in SageData or the lookup below fails.
                                Dim ExportTableName As String = IIf(TableMapping.ExportAlias <> "", TableMapping.ExportAlias, tmpTable.NameOdbc)

                                Dim RowCount As Integer = SageData.Tables(ExportTableName).Rows.Count
                                If RowCount > 65536 Then
                                    isGood = False
                                    MsgBox("Job: " & Job.JobName & ", " & "There are " & FormatNumber(RowCount, 0, , , TriState.True) & " rows of data in """ & tmpTable.Description & """, The maximun amount of rows Excel can support in a worksheet is 65,536", MsgBoxStyle.Exclamation, "To Many Fields")
                                End If
                            Next
                        End If

                        If isGood = True Then
                            'If we have a UI and ShowExportPreview is true then show export preview
                            If HasUI AndAlso Job.ShowExportPreview = True Then 'Show Preview
                                ' The preview dialog gets this exporter; any result other than OK
                                ' cancels and jumps straight to Finish before Excel is started.
                                Dim PreviewDataForm As New PreviewData(Me)
                                Dim PreviewAns As DialogResult = PreviewDataForm.ShowDialog
                                PreviewDataForm.Close()
                                PreviewDataForm.Dispose()
                                PreviewDataForm = Nothing
                                If PreviewAns <> DialogResult.OK Then 'Cancel - Do not continue
                                    'Cancel job export
                                    SyncLock JobMonitor.Progress
                                        ProgressRow.Cancel = True
                                    End SyncLock
                                    Application.DoEvents()
                                    GoTo Finish
                                End If
                            End If

                            'Init Some Counters
                            Dim NumberOfTables As Integer = 0
                            ' Despite its name, NumberOfTables holds the total row count across
                            ' every table in SageData and is the denominator for the progress
                            ' percentage.
                            For Each Table As DataTable In SageData.Tables
                                NumberOfTables += Table.Rows.Count
                            Next
                            Dim CurrentTable As Integer = 0
                            ' CurrentRow is not reset per table, so progress runs across all
                            ' tables of the job.
                            Dim CurrentRow As Integer = 0 'Persistent line for Joined data and Separated Worksheets

                            ' Any exception raised while automating Excel goes to the bare Catch
                            ' below, which shuts the hidden instance down and rethrows.
                            Try
                            'Create Object
                            objExcel = CreateObject("Excel.Application")
                            objExcel.Visible = False 'TRUE When debugging

                            'Add Workbook
                            If Job.UseJoins Then
                                'Add a worksheet and insert all the data from the Joined table
                                Workbook = objExcel.Workbooks.Add
                                SyncLock JobMonitor.Progress
                                    ProgressRow.Text = "Exporting:"
                                End SyncLock
                                Application.DoEvents()
                                ' Workbook now refers to this second workbook. The one added above
                                ' is closed first.
                                If Job.SeparateFiles Then
                                    Workbook.Close(False)
                                    Workbook = objExcel.Workbooks.Add
                                End If

                                ' A single new sheet named "Sage Data" receives all joined rows;
                                ' headers go in row 1.
                                Worksheet = Workbook.Worksheets.Add
                                Worksheet.Name = "Sage Data"
                                With SageData.Tables("JoinedData")
                                    'Write the table headers in the first row
                                    For ColumnCount As Integer = 0 To .Columns.Count - 1
                                        Worksheet.Cells(1, ColumnCount + 1).Value = .Columns(ColumnCount).ColumnName
                                    Next
                                    For Each DataRowObject As DataRow In SageData.Tables("JoinedData").Rows
                                        For ColumnCount As Integer = 0 To .Columns.Count - 1
                                            Dim TempRowCol As String = "" & DataRowObject(.Columns(ColumnCount).ColumnName)
                                            ' Text that looks numeric but has a leading zero, such
                                            ' as "00123", is written with a leading apostrophe so
                                            ' Excel stores it as text and keeps the zero instead
                                            ' of converting it to 123. Any value starting with "0"
                                            ' and longer than one character gets this treatment,
                                            ' except a decimal fraction such as "0.5".
                                            If IsNumeric(TempRowCol) AndAlso TempRowCol.StartsWith("0") AndAlso TempRowCol.Length > 1 AndAlso Not TempRowCol.StartsWith("0" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                                                ' IndexOf gives the zero-based position of the row,
                                                ' so +2 skips the header row: data row 0 goes to
                                                ' Excel row 2, and column index 0 goes to Excel
                                                ' column 1.
                                                Worksheet.Cells(.Rows.IndexOf(DataRowObject) + 2, ColumnCount + 1).Value = CStr("'" & DataRowObject(.Columns(ColumnCount).ColumnName))
                                            Else
                                                ' Concatenating onto an empty string turns the field
                                                ' into text, so a null field becomes an empty cell.
                                                Worksheet.Cells(.Rows.IndexOf(DataRowObject) + 2, ColumnCount + 1).Value = CStr("" & DataRowObject(.Columns(ColumnCount).ColumnName))
                                            End If
                                        Next

                                        ' Cancel is checked once per written row; on cancel the
                                        ' workbook is closed unsaved before the jump to Finish.
                                        If ProgressRow.Cancel = True Then
                                            'Cancel job export
                                            ReleaseComObject(Worksheet)
                                            Workbook.Close(False)
                                            ReleaseComObject(Workbook)
                                            GoTo Finish
                                        End If
                                        CurrentRow += 1
                                        SyncLock JobMonitor.Progress
                                            ' Example: with 400 rows in total, after the 100th row
                                            ' the value is Math.Round(100 / 400 * 100, 2) = 25.
                                            ProgressRow.Value = Math.Round(((CurrentRow) / NumberOfTables) * 100, 2)
                                        End SyncLock
                                        Application.DoEvents()
                                    Next
                                End With

                                ' Removes the sheets named Sheet1 to Sheet3 before saving, leaving
                                ' the data sheet.
                                ClearExtraSheets()

                                Dim myfilename As String
                                '.xls/.xlsx
                                If CInt(objExcel.Version) < 12 Then
                                    myfilename = IO.Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xls")
                                Else
                                    myfilename = IO.Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xlsx")
                                End If

                                Try
                                    ' An existing file of the same name is deleted first so SaveAs
                                    ' does not meet it; a failure here is logged and does not stop
                                    ' the method.
                                    If IO.File.Exists(myfilename) Then
                                        IO.File.Delete(myfilename)
                                    End If
                                    Workbook.SaveAs(myfilename)
                                Catch ex As Exception
                                    LogReportError(ex, "Joined Data", Nothing, True)
                                End Try
                            Else
                                ' Without separate files one workbook is created here and every
                                ' table becomes a sheet in it; with separate files a new workbook
                                ' is created per table inside the loop.
                                If Job.SeparateFiles = False Then
                                    Workbook = objExcel.Workbooks.Add
                                End If
                                For Each TableMapping As DataDataSet.TableMappingRow In Me.ExportTables
                                    Dim tmpTable As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & TableMapping.TableID)(0), SageSchema.SageTablesRow)
                                    Dim ExportTableName As String = IIf(TableMapping.ExportAlias <> "", TableMapping.ExportAlias, tmpTable.NameOdbc)

                                    CurrentTable += 1
                                    SyncLock JobMonitor.Progress
                                        ' Example label: "Exporting: Customers (Table 2 of 3)",
                                        ' where the count is the position in ExportTables.
                                        ProgressRow.Text = "Exporting: " & tmpTable.Description & " (Table " & CurrentTable & " of " & ExportTables.Length & ")"
                                    End SyncLock
                                    Application.DoEvents()

                                    'Add a worksheet and insert all the data from one of the tables if separate tables
                                    If Job.SeparateFiles Then
                                        Workbook = objExcel.Workbooks.Add
                                    End If
                                    Worksheet = Workbook.Worksheets.Add
                                    ' The sheet takes the export table name; a name Excel rejects
                                    ' raises a COM error that ends in the outer Catch.
                                    Worksheet.Name = ExportTableName
                                    With SageData.Tables(ExportTableName)
                                        'Write the table headers in the first row
                                        For intColumnCount As Integer = 0 To .Columns.Count - 1
                                            Worksheet.Cells(1, intColumnCount + 1).Value = .Columns(intColumnCount).ColumnName
                                        Next
                                        For Each objRow As DataRow In SageData.Tables(ExportTableName).Rows
                                            For intColumnCount As Integer = 0 To .Columns.Count - 1
                                                Dim TempRowCol As String = "" & objRow(.Columns(intColumnCount).ColumnName)
                                                ' Same leading-zero rule and row offset as the
                                                ' joined branch.
                                                If IsNumeric(TempRowCol) AndAlso TempRowCol.StartsWith("0") AndAlso TempRowCol.Length > 1 AndAlso Not TempRowCol.StartsWith("0" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                                                    Worksheet.Cells(.Rows.IndexOf(objRow) + 2, intColumnCount + 1).Value = CStr("'" & objRow(.Columns(intColumnCount).ColumnName))
                                                Else
                                                    Worksheet.Cells(.Rows.IndexOf(objRow) + 2, intColumnCount + 1).Value = CStr("" & objRow(.Columns(intColumnCount).ColumnName))
                                                End If
                                            Next

                                            If ProgressRow.Cancel = True Then
                                                'Cancel job export
                                                ReleaseComObject(Worksheet)
                                                Workbook.Close(False)
                                                ReleaseComObject(Workbook)
                                                GoTo Finish
                                            End If
                                            CurrentRow += 1
                                            SyncLock JobMonitor.Progress
                                                ProgressRow.Value = Math.Round(((CurrentRow) / NumberOfTables) * 100, 2)
                                            End SyncLock
                                            Application.DoEvents()
                                        Next

                                        ' In separate-files mode each table is cleaned and saved
                                        ' to its own file, named from GetBaseFileName with this
                                        ' TableMapping, before the next table starts.
                                        If Job.SeparateFiles Then
                                            'Save each table as its own file if SeparateFiles
                                            ClearExtraSheets()

                                            Dim myfilename As String
                                            '.xls/.xlsx
                                            If CInt(objExcel.Version) < 12 Then
                                                myfilename = IO.Path.Combine(Job.SaveIn, GetBaseFileName(TableMapping) & ".xls")
                                            Else
                                                myfilename = IO.Path.Combine(Job.SaveIn, GetBaseFileName(TableMapping) & ".xlsx")
                                            End If

                                            Try
                                                If IO.File.Exists(myfilename) Then
                                                    IO.File.Delete(myfilename)
                                                End If
                                                Workbook.SaveAs(myfilename)
                                            Catch ex As Exception
                                                LogReportError(ex, tmpTable.Description, Nothing, True)
                                            End Try
                                        End If

                                        ' Uses non-short-circuit And, so Job.OpenFileAfterExport
                                        ' is read even when there is no UI. When the files stay
                                        ' open Excel is made visible; otherwise a separate-files
                                        ' workbook is closed and the sheet reference released.
                                        If HasUI And Job.OpenFileAfterExport Then 'open the files
                                            objExcel.Visible = True
                                        Else                        'Close the files
                                            If Job.SeparateFiles = True Then
                                                Workbook.Close(False)
                                            End If
                                            ReleaseComObject(Worksheet)
                                        End If
                                    End With
                                Next

                                ' In single-file mode the shared workbook is saved once after the
                                ' last table has been added as a sheet.
                                If Job.SeparateFiles = False Then
                                    'Save the file as one file
                                    ClearExtraSheets()

                                    Dim myfilename As String
                                    '.xls/.xlsx
                                    If CInt(objExcel.Version) < 12 Then
                                        myfilename = IO.Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xls")
                                    Else
                                        myfilename = IO.Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xlsx")
                                    End If

                                    Try
                                        If IO.File.Exists(myfilename) Then
                                            IO.File.Delete(myfilename)
                                        End If
                                        Workbook.SaveAs(myfilename)
                                    Catch ex As Exception
                                        LogReportError(ex, "", Nothing, False)
                                    End Try
                                End If
                            End If
                            Catch
                                ' Unsaved workbooks are discarded without a prompt so the hidden
                                ' instance can exit before the exception is passed on.
                                If objExcel IsNot Nothing Then
                                    ' Turning alerts off lets Quit discard unsaved workbooks
                                    ' without a prompt. Because Throw leaves the method, this path
                                    ' never reaches Finish, CleanUp or WriteLog.
                                    objExcel.DisplayAlerts = False
                                    objExcel.Quit()
                                    ReleaseComObject(objExcel)
                                    objExcel = Nothing
                                End If
                                Throw
                            End Try
                        End If
                    End If
                End If
            End If

' Reached after a normal finish, a cancellation, a preview refusal or a job with no data; when
' Excel was never created only the cleanup below runs.
Finish:
            If objExcel IsNot Nothing Then
                ' With a UI and OpenFileAfterExport the instance is left running and visible and
                ' its references are not released here.
                If HasUI And Job.OpenFileAfterExport Then 'open the files
                    objExcel.Visible = True
                Else
                    Try
                        ' The close may fail when the workbook is already closed, for example
                        ' after a cancel or a per-table close, so its error is ignored.
                        Workbook.Close(False)
                    Catch ex As Exception
                    End Try

                    ReleaseComObject(Workbook)
                    ReleaseComObject(Worksheet)

                    ' Excel is quit only when it holds no workbooks; otherwise it is made visible
                    ' so the remaining workbooks stay open.
                    If objExcel.Workbooks.Count = 0 Then
                        objExcel.Quit()
                    Else
                        objExcel.Visible = True
                    End If

                    ReleaseComObject(objExcel)
                End If
            End If

            ' Collecting and waiting for finalizers lets the runtime drop any remaining COM
            ' wrappers, which the Excel process needs before it can exit.
            GC.Collect()
            GC.WaitForPendingFinalizers()

            ' CleanUp and WriteLog run last on every path that reaches Finish.
            CleanUp(True)

            WriteLog()
        End Sub

        ''' <summary>
        ''' Works on whichever workbook the Workbook field holds at the time of the call, so it must
        ''' be called after that workbook has received its data sheets and before SaveAs.
        ''' </summary>
        Public Sub ClearExtraSheets()
            ' Walking from the last index down to 1 keeps the remaining indexes valid, since
            ' deleting a sheet shifts those after it.
            For intCounter As Integer = Workbook.Worksheets.Count To 1 Step -1
                ' Reuses the shared Worksheet field, so after the loop it refers to the sheet at
                ' index 1 rather than the sheet last written.
                Worksheet = Workbook.Worksheets.Item(intCounter)
                ' Any sheet with one of these names is deleted whatever its content, including an
                ' export sheet whose table name is one of them.
                If Worksheet.Name = "Sheet1" Or Worksheet.Name = "Sheet2" Or Worksheet.Name = "Sheet3" Then Worksheet.Delete()
            Next
        End Sub

    End Class

End Namespace
