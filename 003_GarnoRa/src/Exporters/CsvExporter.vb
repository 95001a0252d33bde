' Exports a job's data as delimited text files into the job's Save In folder, using one of three
' layouts. The first is a single file from the JoinedData table. The second is one file per root
' table, where each record is followed by its related child records. The third is one file per
' mapped table. Export checks the folder, loads data through GetSageData, optionally shows a
' preview and then writes the files, and every path ends at WrapUp. Progress text and cancellation
' go through ProgressRow under a lock on JobMonitor.Progress. Percentages arrive through the base
' class's RecordWritten event.
Imports System.IO
Imports DataStreams.Csv

Namespace Exporters
Public Class CsvExporter
    Inherits BaseExporter
    ''' <summary>
    ''' Incremented before each table's progress text is built in per-table mode, so the first table
    ''' reads "Table 1 of m".
    ''' </summary>
    Dim TableCount As Integer = 0
    ''' <summary>
    ''' Counts records written across the whole export, not per table; CsvRecordWritten divides it
    ''' by the job-wide total.
    ''' </summary>
    Dim Count As Integer = 0
    Sub New(CurrentJob As DataDataSet.JobsRow, UIForm As Form1)
        MyBase.New(CurrentJob, UIForm)
    End Sub

    Overrides Sub Export()
        LogBuilder.AppendLine("Job """ & Job.JobName & """ CsvExporter Export()")

        ' A missing folder is logged and flagged as a cancel rather than thrown, so the data load
        ' and all writing are skipped and control falls through to WrapUp.
        If Not Directory.Exists(Job.SaveIn) Then
            LogReportError("Save In directory not found", "Directory: """ & Job.SaveIn & """ was not found", True)
            ' ProgressRow is shared with JobMonitor, so each write to it is made under this lock,
            ' and DoEvents then lets the form repaint.
            SyncLock JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            Application.DoEvents()
        End If

        If Not ProgressRow.Cancel Then GetSageData()

        If ProgressRow.Cancel = False Then

            Dim HasData As Boolean = False
            ' If every table came back with zero rows, no file is written and the job goes
            ' straight to cleanup.
            For Each SageDataTable As DataTable In SageData.Tables
                If SageDataTable.Rows.Count > 0 Then
                    HasData = True
                    Exit For
                End If
            Next

            If Not HasData Then GoTo WrapUp

            If HasUI And Job.ShowExportPreview Then
                Dim PreviewForm As New PreviewData(Me)
                Dim Response As DialogResult = PreviewForm.ShowDialog()
                PreviewForm.Close()
                PreviewForm.Dispose()
                PreviewForm = Nothing
                ' Any result other than OK, including closing the dialog, is treated as the user
                ' cancelling.
                If Response <> DialogResult.OK Then
                    SyncLock JobMonitor.Progress
                        ProgressRow.Cancel = True
                    End SyncLock
                    Application.DoEvents()
                    GoTo WrapUp
                End If
            End If


            ' Rows of every table in SageData are summed, for example 100 + 300 = 400, and that
            ' one total goes to each CreateCsvFile call, so progress is measured against the whole
            ' job.
            Dim TotalRecordCount = 0
            For Each SageDataTable As DataTable In SageData.Tables
                TotalRecordCount = TotalRecordCount + SageDataTable.Rows.Count
            Next

            If Job.UseJoins Then

                SyncLock JobMonitor.Progress
                    ProgressRow.Text = "Exporting:"
                End SyncLock
                Application.DoEvents()

                Dim FileName = Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & "." & "csv")
                Dim ExportProcess As Process = Nothing
                Dim ErrorObj = CreateCsvFile(FileName, SageData.Tables("JoinedData"), TotalRecordCount)
                If ErrorObj IsNot Nothing Then LogReportError(ErrorObj, "Joined Tables", Nothing, True)

                If HasUI And Job.OpenFileAfterExport Then
                    ExportProcess = New Process()
                    ExportProcess.StartInfo.FileName = FileName
                    ' The file is launched on a separate thread so its program's start-up does not
                    ' hold up the export, and the Process is disposed as soon as Start returns.
                    Dim Worker As New Threading.Thread(Sub()
                                                           ExportProcess.Start()
                                                           ExportProcess.Dispose()
                                                       End Sub)
                    Worker.Start()
                End If

            ElseIf Job.HierarchalFiles Then

                ' Tables listed as a child in this job's TableRelations are not exported as roots;
                ' their rows are written beneath their parents by AddRelationTreeToCSV.
                Dim ChildIDs = From rows In SharedCode.AppDataSet.TableRelations Where rows.JobID = Job.JobID Select rows.ChildTable
                For Each ExportTable As DataDataSet.TableMappingRow In ExportTables.Where(Function(rows) Not ChildIDs.Contains(rows.TableID))

                    Dim Delimeter As String = Job.CsvDelimiter
                    ' The setting holds the word "Tab" for a tab delimiter; any other value is
                    ' used as typed.
                    If Delimeter = "Tab" Then Delimeter = vbTab

                    Dim MemStream As New System.IO.MemoryStream
                    Dim Csv As New CsvWriter(MemStream, Delimeter, System.Text.Encoding.Default)
                    If Job.CsvEscapeMode = "Doubled" Then
                        Csv.Settings.EscapeMode = DataStreams.Csv.EscapeMode.Doubled
                    Else
                        Csv.Settings.EscapeMode = DataStreams.Csv.EscapeMode.Escaped
                    End If
                    Csv.Settings.ForceQualifier = Job.CsvForceQualifier
                    Csv.Settings.TextQualifier = Job.CsvTextQualifier

                    AddRelationTreeToCSV(Csv, ExportTable)

                    Dim FileName = Path.Combine(Job.SaveIn, GetBaseFileName(ExportTable) & "." & "csv")
                    ' Flush must come before ToArray so buffered output reaches the stream, and
                    ' the bytes are decoded with the same Encoding.Default the writer used; the
                    ' False argument overwrites any existing file.
                    Csv.Flush()

                    My.Computer.FileSystem.WriteAllText(FileName, System.Text.Encoding.Default.GetString(MemStream.ToArray), False)
                    Csv.Close()
                    Try : MemStream.Close() : Catch ex As Exception : End Try
                Next

            Else
                Dim SageTableData As String
                For Each ExportTable As DataDataSet.TableMappingRow In Me.ExportTables
                    ' Takes the first schema row with this TableID; a mapping with no schema row
                    ' makes the (0) index throw.
                    Dim SageTable As SageSchema.SageTablesRow = Me.SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)
                    TableCount += 1
                    SyncLock JobMonitor.Progress
                        ProgressRow.Text = "Exporting: " & SageTable.Description & " (Table " & TableCount & " of " & Me.ExportTables.Length & ")"
                    End SyncLock
                    Application.DoEvents()

                    ' The DataTable is found by the export alias when one is set, otherwise by the
                    ' table's ODBC name.
                    SageTableData = IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, SageTable.NameOdbc)
                    Dim FileName = Path.Combine(Job.SaveIn, GetBaseFileName(ExportTable) & "." & "csv")
                    Dim ExportProcess As Process = Nothing
                    Dim ErrorObj = CreateCsvFile(FileName, SageData.Tables(SageTableData), TotalRecordCount)
                    If ErrorObj IsNot Nothing Then LogReportError(ErrorObj, SageTable.Description, Nothing, True)

                    If HasUI And Job.OpenFileAfterExport Then
                        ExportProcess = New Process()
                        ExportProcess.StartInfo.FileName = FileName
                        Dim Worker As New Threading.Thread(Sub()
                                                               ExportProcess.Start()
                                                               ExportProcess.Dispose()
                                                           End Sub)
                        Worker.Start()
                    End If

                    ' Cancellation is checked only between tables, so a cancel takes effect after
                    ' the current file is complete.
                    If ProgressRow.Cancel Then
                        Exit For
                    End If
                Next

            End If

        End If

' Every path through Export reaches this label, including the empty-data and cancelled paths.
WrapUp:
        'Wrap up.
        CleanUp(True)
        WriteLog()
    End Sub

    ''' <summary>
    ''' Writes each root row followed depth-first by its related rows, for example an order row,
    ''' then its first line row with that line's children, then the second line row.
    ''' </summary>
    Public Sub AddRelationTreeToCSV(Csv As CsvWriter, ExportTable As DataDataSet.TableMappingRow)

        Dim SageTable As SageSchema.SageTablesRow = Me.SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)
        Dim SageTableData As String = IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, SageTable.NameOdbc)

        Dim CurrentTable = SageData.Tables(SageTableData)
        For Each MainRecord In SageData.Tables(SageTableData).Rows
            Csv.WriteRecord(ToStringArray(MainRecord))

            For Each Relation In CurrentTable.ChildRelations
                AddChileRecordsToCSV(Csv, MainRecord, Relation)
            Next

        Next
    End Sub
    ''' <summary>
    ''' Recurses through every child relation of each child row's table, so nesting of any depth
    ''' ends up in one flat file in parent-before-child order.
    ''' </summary>
    Public Sub AddChileRecordsToCSV(Csv As CsvWriter, ParentRow As DataRow, Relation As DataRelation)
        For Each ChildRow As DataRow In ParentRow.GetChildRows(Relation)

            If Job.ExcludeRelatedColumn = True Then
                ' Only the first child column of the relation is passed as the index, even when
                ' the key spans several columns.
                Csv.WriteRecord(ToStringArray(ChildRow, ChildRow.Table.Columns.IndexOf(Relation.ChildColumns(0).ColumnName)))
            Else
                Csv.WriteRecord(ToStringArray(ChildRow))
            End If

            For Each ChildRelation As DataRelation In ChildRow.Table.ChildRelations
                'Recursion
                AddChileRecordsToCSV(Csv, ChildRow, ChildRelation)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each record adds one to Count, and the result is a job-wide percentage rounded to two
    ''' decimals; for example, 50 of 400 gives 12.5.
    ''' </summary>
    Sub CsvRecordWritten(Current As Integer, RecordCount As Integer) Handles MyBase.RecordWritten
        Count += 1
        SyncLock JobMonitor.Progress
            ProgressRow.Value = Math.Round(Count / RecordCount * 100, 2)
        End SyncLock
        Application.DoEvents()
    End Sub

End Class
End Namespace
