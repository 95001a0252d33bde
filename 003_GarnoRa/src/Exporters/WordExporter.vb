' Fills Word mail-merge documents from Sage data by writing the data to CSV files and pointing
' each document's merge source at them. Export loads the data, stops if every table is empty and
' optionally shows a preview. It then writes one CSV from the JoinedData table for the job's
' document, or, without joins, one CSV per mapped table for that table's own document. The CSV
' delimiter, escaping and quoting come from the job settings. Word is driven through late-bound
' COM, and the finalize label quits it when an early exit leaves it running.
Imports System.IO
Imports System.Data.SqlClient
Imports DataStreams
Imports DataStreams.Csv

Namespace Exporters
    Public Class WordExporter : Inherits BaseExporter

        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub


        Public Overrides Sub Export()
            'Export to Word Document

            LogBuilder.AppendLine("Job """ & Job.JobName & """ WordExporter Export()")

            ' A pending cancel exits before Word is started, so the finalize step finds no Word
            ' reference to quit.
            If ProgressRow.Cancel Then GoTo FinalizeAndReturn

            ' Late binding creates Word through COM without a compile-time reference. Word stays
            ' hidden while the merge runs.
            Dim WordAppPtr As Object = CreateObject("Word.Application")
            WordAppPtr.Visible = False

            GetSageData()
            If ProgressRow.Cancel Then GoTo FinalizeAndReturn

            'Make sure there is data before even attempting to export
            Dim HasData As Boolean = False
            ' One non-empty table is enough to continue. If every table is empty, nothing is
            ' written.
            For Each dt As DataTable In SageData.Tables
                If dt.Rows.Count > 0 Then
                    HasData = True
                    Exit For
                End If
            Next
            If Not HasData Then GoTo FinalizeAndReturn

            If HasUI AndAlso Job.ShowExportPreview Then
                Dim dlg As New PreviewData(Me)
                Dim dr As DialogResult = dlg.ShowDialog()
                dlg.Close()
                dlg.Dispose()
                If dr <> DialogResult.OK Then
                    SyncLock (SharedCode.JobMonitor.Progress)
                        ProgressRow.Cancel = True
                    End SyncLock
                    Application.DoEvents()
                    GoTo FinalizeAndReturn
                End If
            End If

            'Count total number of rows
            Dim TotalRows As Integer = 0
            ' The progress denominator covers all tables, so the bar keeps advancing across
            ' several table loops.
            For Each DataTbl As DataTable In SageData.Tables
                TotalRows += DataTbl.Rows.Count
            Next
            Dim count As Integer = 0
            Dim TableCount As Integer = 0

            If Job.UseJoins Then
                TableCount += 1
                SyncLock (SharedCode.JobMonitor.Progress)
                    ProgressRow.Text = "Merging:"
                End SyncLock
                Application.DoEvents()
                ' The CSV sits beside the document with the same base name, so C:\Docs\Letter.docx
                ' gives C:\Docs\Letter.csv.
                Dim CsvFilePath As String = Job.FilePath.Replace(Path.GetExtension(Job.FilePath), ".csv")

                Dim CsvWriter As Csv.CsvWriter = Nothing
                Try
                    CsvWriter = New CsvWriter(CsvFilePath)
                Catch ex As Exception
                    ' If the CSV cannot be created the job stops, and the finalize block still
                    ' quits Word.
                    LogReportError(ex, "Joined Data", Nothing, True)
                    GoTo FinalizeAndReturn
                End Try
                Dim Delim As String = Job.CsvDelimiter
                ' The setting stores the word Tab to mean a tab character. CChar keeps only the
                ' first character of the string, so the delimiter is always a single character.
                If Delim = "Tab" Then Delim = vbTab
                CsvWriter.Settings.Delimiter = CChar(Delim)
                ' Any value other than Doubled selects backslash escaping.
                If Job.CsvEscapeMode = "Doubled" Then
                    CsvWriter.Settings.EscapeMode = Csv.EscapeMode.Doubled
                Else
                    CsvWriter.Settings.EscapeMode = Csv.EscapeMode.Backslash
                End If
                CsvWriter.Settings.TextQualifier = CChar(Job.CsvTextQualifier)
                CsvWriter.Settings.ForceQualifier = Job.CsvForceQualifier

                'Write header row to CSV
                For Each col As DataColumn In SageData.Tables("JoinedData").Columns
                    ' The header row uses the DataTable column names in column order, which
                    ' matches the field order of every data record below.
                    CsvWriter.Write(col.ColumnName)
                Next
                CsvWriter.EndRecord()

                For Each row As DataRow In SageData.Tables("JoinedData").Rows
                    'Write row to CSV
                    For Each col As DataColumn In SageData.Tables("JoinedData").Columns
                        ' Concatenating with an empty string turns each field value into text
                        ' before it is written.
                        CsvWriter.Write("" & row(col.ColumnName))
                    Next
                    CsvWriter.EndRecord()

                    ' The writer is closed before leaving so the partly written CSV is not left
                    ' open.
                    If ProgressRow.Cancel Then
                        CsvWriter.Close()
                        GoTo FinalizeAndReturn
                    End If

                    'Update progress bar
                    count += 1
                    SyncLock (SharedCode.JobMonitor.Progress)
                        ' Example: 50 rows done out of 200 gives 25.
                        ProgressRow.Value = CInt(Math.Round(CDbl((count) / CDbl(TotalRows)) * 100.0, 2))
                    End SyncLock
                    Application.DoEvents()
                Next

                CsvWriter.Close()
                ' Closing the writer first flushes the CSV before Word opens it as the merge data
                ' source. The document is then saved with that source attached.
                Dim MyDoc As Object = WordAppPtr.Documents.Open(Job.FilePath)
                MyDoc.MailMerge.OpenDataSource(CsvFilePath)
                MyDoc.Save()

            Else

                For Each ExportTable As DataDataSet.TableMappingRow In ExportTables
                    ' The first schema row with this TableID supplies the description. The export
                    ' alias, if one is set, or else the ODBC name, is the key of the matching
                    ' SageData table.
                    Dim SageTbl As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0), SageSchema.SageTablesRow)
                    Dim SageTblAlias As String = CType(IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, SageTbl.NameOdbc), String)

                    TableCount += 1
                    SyncLock (SharedCode.JobMonitor.Progress)
                        ProgressRow.Text = "Merging: " & SageTbl.Description & " (Table " & TableCount & " of " & ExportTables.Length & ")"
                    End SyncLock
                    Application.DoEvents()

                    ' Each mapped table carries its own document path, so each table gets its own
                    ' CSV and its own merged document.
                    Dim CsvFilePath As String = ExportTable.FilePath.Replace(Path.GetExtension(ExportTable.FilePath), ".csv")

                    Dim CsvWriter As Csv.CsvWriter = Nothing
                    Try
                        CsvWriter = New CsvWriter(CsvFilePath)
                    Catch ex As Exception
                        LogReportError(ex, SageTbl.Description, Nothing, True)
                        GoTo FinalizeAndReturn
                    End Try
                    Dim Delim As String = Job.CsvDelimiter
                    If Delim = "Tab" Then Delim = vbTab
                    CsvWriter.Settings.Delimiter = CChar(Delim)
                    If Job.CsvEscapeMode = "Doubled" Then
                        CsvWriter.Settings.EscapeMode = Csv.EscapeMode.Doubled
                    Else
                        CsvWriter.Settings.EscapeMode = Csv.EscapeMode.Backslash
                    End If
                    CsvWriter.Settings.TextQualifier = CChar(Job.CsvTextQualifier)
                    CsvWriter.Settings.ForceQualifier = Job.CsvForceQualifier

                    'Write header row to CSV
                    For Each col As DataColumn In SageData.Tables(SageTblAlias).Columns
                        CsvWriter.Write(col.ColumnName)
                    Next
                    CsvWriter.EndRecord()

                    For Each row As DataRow In SageData.Tables(SageTblAlias).Rows
                        'Write row to CSV
                        For Each col As DataColumn In SageData.Tables(SageTblAlias).Columns
                            CsvWriter.Write("" & row(col.ColumnName))
                        Next
                        CsvWriter.EndRecord()

                        If ProgressRow.Cancel Then
                            CsvWriter.Close()
                            GoTo FinalizeAndReturn
                        End If

                        'Update progress bar
                        count += 1
                        SyncLock (SharedCode.JobMonitor.Progress)
                            ProgressRow.Value = CInt(Math.Round(CDbl((count) / CDbl(TotalRows)) * 100.0, 2))
                        End SyncLock
                        Application.DoEvents()
                    Next

                    CsvWriter.Close()
                    Dim MyDoc As Object = WordAppPtr.Documents.Open(ExportTable.FilePath)
                    MyDoc.MailMerge.OpenDataSource(CsvFilePath)
                    MyDoc.Save()
                Next
            End If

            ' With a UI and the open option set, Word is left visible for the user instead of
            ' being quit.
            If HasUI And Job.OpenFileAfterExport Then
                WordAppPtr.Visible = True
            Else
                WordAppPtr.Quit()
            End If
            ' Clearing the reference stops the finalize block from quitting Word again, or from
            ' closing the instance just shown to the user.
            WordAppPtr = Nothing

FinalizeAndReturn:  'Finished
            ' Only early exits reach this point with Word still referenced. Word is quit there so
            ' no hidden instance stays running.
            If WordAppPtr IsNot Nothing Then WordAppPtr.Quit()
            CleanUp(True)
            WriteLog()
        End Sub

    End Class
End Namespace
