Imports System.Net.Mail
Imports System.Net.Mime
Imports Chilkat
Imports GarnoRa.SharedCode

Namespace Exporters
    Public Class EmailExporter : Inherits BaseExporter
        ''' <summary>
        ''' TableCount is a field, so it keeps rising for the life of the instance. It feeds the
        ''' "Table n of m" progress text in the per-table branch.
        ''' </summary>
        Dim TableCount As Integer = 0
        ''' <summary>
        ''' Count is the number of records reported through RecordWritten, summed over every CSV
        ''' file this instance writes. It is never reset between tables, so progress runs across all
        ''' attachments instead of restarting for each file.
        ''' </summary>
        Dim Count As Integer = 0

        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub
        ''' <summary>
        ''' Fetches the data and stops if the job is cancelled or every table is empty. It
        ''' optionally shows a preview, writes each export file to the temp folder and attaches it,
        ''' optionally zips the attachments, and sends one mail. Every exit path calls CleanUp(True)
        ''' and then WriteLog.
        ''' </summary>
        Public Overrides Sub Export()
            LogBuilder.AppendLine("Job """ & Job.JobName & """ EmailExporter Export()")

            ' The fetch is skipped when the job is already cancelled. The second check also
            ' catches a cancel raised during GetSageData.
            If Not ProgressRow.Cancel Then
                GetSageData()
            End If
            If ProgressRow.Cancel Then
                CleanUp(True)
                WriteLog()
                Return
            End If

            ' DataOk becomes True as soon as one table has a row. When all tables are empty, no
            ' mail is built or sent and control falls through to cleanup.
            Dim DataOk As Boolean = False
            For Each dt As DataTable In SageData.Tables
                If dt.Rows.Count > 0 Then
                    DataOk = True
                    Exit For
                End If
            Next


            If DataOk Then

                'Check if user wants to preview data
                If HasUI And Job.ShowExportPreview Then
                    Dim ShowDataForm As New PreviewData(Me)
                    Dim dr As DialogResult = ShowDataForm.ShowDialog
                    ShowDataForm.Close()
                    ShowDataForm.Dispose()

                    'Check on resulting action from showing files
                    If dr <> DialogResult.OK Then
                        ' ProgressRow is written under a lock on JobMonitor.Progress because other
                        ' code shares that object. DoEvents then lets the UI repaint.
                        SyncLock JobMonitor.Progress
                            ProgressRow.Cancel = True
                        End SyncLock
                        Application.DoEvents()
                        CleanUp(True)
                        WriteLog()
                        Exit Sub
                    End If
                End If

                ' The denominator for progress is the total across all tables. With tables of 30
                ' and 70 rows it is 100, so after the first CSV file the bar reads 30%.
                Dim totalRecords As Integer = 0
                For Each dt As DataTable In SageData.Tables
                    totalRecords += dt.Rows.Count
                Next

                Dim MailClient As New MailMan
                MailClient.UnlockComponent("CHILKAT_UNLOCK_CODE")
                MailClient.SmtpHost = Job.SmtpServer
                MailClient.SmtpUsername = Job.SmtpUser
                MailClient.SmtpPassword = Job.SmtpPassword

                Dim email = New Chilkat.Email()
                email.Subject = Job.EmailSubject
                email.Body = Job.EmailBody
                email.From = Job.SmtpFrom
                ' SmtpTo is passed as both the address and the display name, so exactly one
                ' recipient is added.
                email.AddTo(Job.SmtpTo, Job.SmtpTo)

                'Save File
                If Job.UseJoins Then

                    SyncLock JobMonitor.Progress
                        ProgressRow.Text = "Exporting:"
                    End SyncLock
                    Application.DoEvents()

                    Dim NewFileName As String = ""
                    Dim CsvErr As Exception = Nothing
                    ' The format is compared in upper case, so "csv" and "Csv" also match. Any
                    ' other value attaches nothing, and the mail is still sent.
                    Select Case Job.FileFormat.ToUpper
                        Case "CSV"
                            NewFileName = System.IO.Path.Combine(System.IO.Path.GetTempPath, GetBaseFileName(Nothing) & ".csv")
                            ' In joined mode only the "JoinedData" table goes into the CSV file.
                            CsvErr = CreateCsvFile(NewFileName, SageData.Tables("JoinedData"), totalRecords)
                            If CsvErr IsNot Nothing Then
                                LogReportError(CsvErr, "Joined Tables", Nothing, True)
                                CleanUp(True)
                                WriteLog()
                                Exit Sub
                            End If
                            email.AddFileAttachment(NewFileName)
                        Case "XML"
                            NewFileName = System.IO.Path.Combine(System.IO.Path.GetTempPath, GetBaseFileName(Nothing) & ".xml")
                            Try
                                ' In joined mode the XML branch writes the whole SageData data
                                ' set, not only JoinedData.
                                SageData.WriteXml(NewFileName)
                            Catch ex As Exception
                                LogReportError(ex, "Joined Tables", Nothing, True)
                                CleanUp(True)
                                WriteLog()
                                Exit Sub
                            End Try
                            email.AddFileAttachment(NewFileName)
                    End Select
                    ' Cancel is checked only after the file has been written and attached.
                    If ProgressRow.Cancel Then
                        CleanUp(True)
                        WriteLog()
                        Exit Sub
                    End If
                Else

                    For Each tblMap As DataDataSet.TableMappingRow In ExportTables
                        ' The schema row is found by TableID. Indexing (0) throws if Select finds
                        ' no match.
                        Dim sTable As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & tblMap.TableID)(0), SageSchema.SageTablesRow)
                        TableCount += 1
                        SyncLock JobMonitor.Progress
                            ProgressRow.Text = "Exporting: " & sTable.Description & " (Table " & TableCount & " of " & ExportTables.Length & ")"
                        End SyncLock
                        Application.DoEvents()

                        ' The table in SageData is looked up under the export alias when one is
                        ' set, otherwise under the ODBC name.
                        Dim TableName As String = IIf(tblMap.ExportAlias <> "", tblMap.ExportAlias, sTable.NameOdbc)
                        Dim NewFileName As String = ""
                        Dim CsvErr As Exception = Nothing
                        Select Case Job.FileFormat.ToUpper
                            Case "CSV"
                                ' Passing tblMap gives each table its own base file name, so every
                                ' table becomes a separate attachment.
                                NewFileName = System.IO.Path.Combine(System.IO.Path.GetTempPath, GetBaseFileName(tblMap) & ".csv")
                                CsvErr = CreateCsvFile(NewFileName, SageData.Tables(TableName), totalRecords)
                                If CsvErr IsNot Nothing Then
                                    LogReportError(CsvErr, sTable.Description, Nothing, True)
                                    CleanUp(True)
                                    WriteLog()
                                    Exit Sub
                                End If
                                email.AddFileAttachment(NewFileName)
                            Case "XML"
                                NewFileName = System.IO.Path.Combine(System.IO.Path.GetTempPath, GetBaseFileName(tblMap) & ".xml")
                                Try
                                    SageData.Tables(TableName).WriteXml(NewFileName)
                                Catch ex As Exception
                                    LogReportError(ex, sTable.Description, Nothing, True)
                                    CleanUp(True)
                                    WriteLog()
                                    Exit Sub
                                End Try
                                email.AddFileAttachment(NewFileName)
                        End Select
                        If ProgressRow.Cancel Then
                            CleanUp(True)
                            WriteLog()
                            Exit Sub
                        End If
                    Next
                End If
                If Job.UploadAsZip Then
                    ' Chilkat replaces the individual attachments with a single zip attachment
                    ' named Sage_Data.zip.
                    email.ZipAttachments("Sage_Data.zip")
                End If
                ' SendEmail returns False on failure. Chilkat's LastErrorXml is logged as the
                ' detail, and cleanup and logging still run.
                If Not MailClient.SendEmail(email) Then
                    LogReportError("Send Mail Failed", MailClient.LastErrorXml, True)
                End If
            End If

            CleanUp(True)
            WriteLog()

        End Sub
        ''' <summary>
        ''' Current is ignored. The handler counts calls itself, so the percentage continues across
        ''' files. With RecordCount 200, the 25th record gives 12.5. The value is rounded to two
        ''' decimals.
        ''' </summary>
        Sub CsvRecordWritten(ByVal Current As Integer, ByVal RecordCount As Integer) Handles MyBase.RecordWritten
            Count += 1
            SyncLock JobMonitor.Progress
                ProgressRow.Value = Math.Round((Count / RecordCount) * 100, 2)
            End SyncLock
            Application.DoEvents()
        End Sub

    End Class
End Namespace
