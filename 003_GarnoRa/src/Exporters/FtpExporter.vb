' Exports a job's data to an FTP server. Files are written to the system temp folder as CSV or
' XML, then either uploaded one at a time or gathered into one zip that is uploaded at the end.
' Export loads the data, optionally previews it, connects through the job's FTP connection row,
' and writes either the JoinedData table or each mapped table. Failures are logged and jump to
' WrapUp, which disconnects, cleans up and writes the log, so one failed file or upload ends the
' whole job.
Imports Chilkat
Imports System.IO
Imports DataStreams.Csv

Namespace Exporters
Public Class FtpExporter
    Inherits BaseExporter
    ''' <summary>
    ''' Incremented before each table's progress text, so the first table reads "Table 1 of m".
    ''' </summary>
    Dim TableCount As Integer = 0
    ''' <summary>
    ''' Counts records written across all tables; CsvRecordWritten turns it into the job-wide
    ''' percentage.
    ''' </summary>
    Dim Count As Integer = 0

    Sub New(CurrentJob As DataDataSet.JobsRow, UIForm As Form1)
        MyBase.New(CurrentJob, UIForm)
    End Sub

    Overrides Sub Export()
        ' Fetched first because WrapUp calls Disconnect on every exit, including exits reached
        ' before Connect.
        Dim FtpInfo As DataDataSet.FTPServersRow = GetFtpConnectionInfo(Job.FTPConnectionID)
        LogBuilder.AppendLine("Job """ & Job.JobName & """ FtpExporter Export()")

        If Not ProgressRow.Cancel Then GetSageData()

        If ProgressRow.Cancel = False Then

            Dim HasData As Boolean = False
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
                ' Any result other than OK cancels the job.
                If Response <> DialogResult.OK Then
                    SyncLock JobMonitor.Progress
                        ProgressRow.Cancel = True
                    End SyncLock
                    Application.DoEvents()
                    GoTo WrapUp
                End If
            End If


            ' Sums rows of every table, for example 100 + 300 = 400, so progress is measured
            ' against the whole job.
            Dim TotalRecordCount = 0
            For Each SageDataTable As DataTable In SageData.Tables
                TotalRecordCount = TotalRecordCount + SageDataTable.Rows.Count
            Next

            ' The connection is made only after the data is loaded and previewed; on failure the
            ' server's LastErrorText is logged and the job is cancelled.
            If Not FtpInfo.Connect Then
                LogReportError("Ftp Error", FtpInfo.LastErrorText, True)
                SyncLock JobMonitor.Progress
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
                GoTo WrapUp
            End If

            If Job.UseJoins Then

                SyncLock JobMonitor.Progress
                    ProgressRow.Text = "Exporting:"
                End SyncLock
                Application.DoEvents()

                Dim TempFile As String = ""
                Dim ErrorObj As Exception = Nothing
                ' Only CSV and XML are handled, compared in upper case; any other format leaves
                ' TempFile empty.
                Select Case Job.FileFormat.ToUpper
                    Case "CSV"
                        TempFile = Path.Combine(Path.GetTempPath, GetBaseFileName(Nothing) & "." & "csv")
                        ErrorObj = CreateCsvFile(TempFile, SageData.Tables("JoinedData"), TotalRecordCount)
                        If ErrorObj IsNot Nothing Then
                            LogReportError(ErrorObj, "Joined Tables", Nothing, True)
                            GoTo WrapUp
                        End If
                    Case "XML"
                        TempFile = Path.Combine(Path.GetTempPath, GetBaseFileName(Nothing) & "." & "xml")
                        Try
                            ' Joined mode writes the whole DataSet, every table in it, into one
                            ' XML file, while the per-table branch writes a single DataTable per
                            ' file.
                            SageData.WriteXml(TempFile)
                        Catch ex As Exception
                            LogReportError(ex, "Joined Tables", Nothing, True)
                            GoTo WrapUp
                        End Try
                End Select

                ' With UploadAsZip the file is only recorded for the zip step below; otherwise it
                ' is uploaded now.
                If Job.UploadAsZip Then
                    CreatedFiles.Add(TempFile)
                Else
                    ' Path.Combine joins with a backslash, which is swapped for the FTP path; for
                    ' example, "out\daily" and "Orders.csv" give "out/daily/Orders.csv".
                    Dim UploadFile = Path.Combine(Job.FtpDirectory, Path.GetFileName(TempFile)).Replace("\", "/")
                    If Not FtpInfo.UploadFile(TempFile, UploadFile) Then
                        LogReportFtpError(FtpInfo.LastErrorText, False)
                        GoTo WrapUp
                    End If
                End If


                If ProgressRow.Cancel Then GoTo WrapUp

            Else
                Dim SageTableData As String
                For Each ExportTable As DataDataSet.TableMappingRow In Me.ExportTables
                    ' Takes the first schema row with this TableID; a mapping with no schema row
                    ' makes the index throw.
                    Dim SageTable As SageSchema.SageTablesRow = Me.SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0)
                    TableCount += 1
                    SyncLock JobMonitor.Progress
                        ProgressRow.Text = "Exporting: " & SageTable.Description & " (Table " & TableCount & " of " & Me.ExportTables.Length & ")"
                    End SyncLock
                    Application.DoEvents()

                    SageTableData = IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, SageTable.NameOdbc)
                    Dim TempFile As String = ""
                    Dim ErrorObj As Exception = Nothing
                    Select Case Job.FileFormat.ToUpper
                        Case "CSV"
                            TempFile = Path.Combine(Path.GetTempPath, GetBaseFileName(ExportTable) & "." & "csv")
                            ErrorObj = CreateCsvFile(TempFile, SageData.Tables(SageTableData), TotalRecordCount)
                            If ErrorObj IsNot Nothing Then
                                LogReportError(ErrorObj, SageTable.Description, Nothing, True)
                                GoTo WrapUp
                            End If
                        Case "XML"
                            TempFile = Path.Combine(Path.GetTempPath, GetBaseFileName(ExportTable) & "." & "xml")
                            Try
                                SageData.Tables(SageTableData).WriteXml(TempFile)
                            Catch ex As Exception
                                LogReportError(ex, SageTable.Description, Nothing, True)
                                GoTo WrapUp
                            End Try
                    End Select

                    If Job.UploadAsZip Then
                        CreatedFiles.Add(TempFile)
                    Else
                        Dim UploadFile = Path.Combine(Job.FtpDirectory, Path.GetFileName(TempFile)).Replace("\", "/")
                        ' A failed upload ends the export, so later tables are neither written nor
                        ' uploaded.
                        If Not FtpInfo.UploadFile(TempFile, UploadFile) Then
                            LogReportFtpError(FtpInfo.LastErrorText, False)
                            GoTo WrapUp
                        End If
                    End If


                    ' Cancellation is checked only between tables.
                    If ProgressRow.Cancel Then
                        GoTo WrapUp
                    End If
                Next
            End If

            If Job.UploadAsZip Then

                ' Every run uses the same archive name in the temp folder.
                Dim ZipFileName = Path.Combine(Path.GetTempPath, "Sage_Data.zip")
                Dim Zip As New Chilkat.Zip
                Zip.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
                Zip.NewZip(ZipFileName)

                For Each FileName In CreatedFiles
                    Zip.AppendOneFileOrDir(FileName, False)
                Next

                ' A zip that fails to write is logged without cancelling the job, and in that case
                ' nothing is uploaded.
                If Not Zip.WriteZipAndClose Then
                    LogReportHtmlError("Zip Error", Zip.LastErrorHtml, "", Nothing, False)
                Else
                    Dim UploadFile = Path.Combine(Job.FtpDirectory, Path.GetFileName(ZipFileName)).Replace("\", "/")
                    If Not FtpInfo.UploadFile(ZipFileName, UploadFile) Then
                        LogReportFtpError(FtpInfo.LastErrorText, False)
                    End If
                End If

            End If

        End If

' Every path through Export reaches here, so Disconnect, CleanUp and WriteLog run even after an
' early failure.
WrapUp:
        FtpInfo.Disconnect()
        'Wrap up.
        CleanUp(True)
        WriteLog()
    End Sub

    ''' <summary>
    ''' Each record adds one to Count, divided by the job-wide total; for example, 50 of 400 gives
    ''' 12.5.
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
