' Runs one export job: checks the save folder, loads the job's source data and, if any table has
' rows, optionally shows a preview. It then finds the loaded add-in assembly whose file path
' equals Job.Extension and asks its export class to build a text result. A non-empty result is
' saved as an .xml file in Job.SaveIn and is optionally opened. Cancellation travels through
' ProgressRow.Cancel, which is written under a lock on SharedCode.JobMonitor.Progress. Every path
' that does not throw ends with CleanUp(True) and WriteLog.
Imports System.IO
Imports System.Reflection
Imports System.Threading

Namespace Exporters
Public Class ExtensionExporter : Inherits BaseExporter
    Dim Count As Integer
    Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
        MyBase.new(CurrentJob, UIForm)
        Count = 0
    End Sub
    Public Overrides Sub Export()
        LogBuilder.AppendLine("Job """ & Job.JobName & """ ExtensionExporter Export()")
        If IO.Directory.Exists(Job.SaveIn) = False Then
            ' A missing folder sets Cancel, so every later step is skipped, but cleanup and
            ' logging still run.
            LogReportError("Save In directory not found", "Directory: """ & Job.SaveIn & """ was not found", True)
            SyncLock SharedCode.JobMonitor.Progress
                ProgressRow.Cancel = True
            End SyncLock
            ' Pumps pending window messages so the UI can show the progress change.
            Application.DoEvents()
        End If
        If Not ProgressRow.Cancel Then
            GetSageData()
            Application.DoEvents()
            If Not ProgressRow.Cancel Then
                ' The loop stops at the first table with rows. If every table is empty, nothing is
                ' written and no error is logged.
                Dim HasData As Boolean = False
                For Each T As DataTable In SageData.Tables
                    If T.Rows.Count > 0 Then
                        HasData = True
                        Exit For
                    End If
                Next
                If HasData Then
                    Dim Ass As Reflection.Assembly
                    If HasUI AndAlso Job.ShowExportPreview Then
                        Dim Dlg As New PreviewData(Me)
                        Dim Result As DialogResult = Dlg.ShowDialog()
                        Dlg.Close()
                        Dlg.Dispose()
                        ' Any result other than OK cancels the job.
                        If Not Result = DialogResult.OK Then
                            SyncLock SharedCode.JobMonitor.Progress
                                ProgressRow.Cancel = True
                            End SyncLock
                            Application.DoEvents()
                            ' The jump skips the export, but the label below still runs CleanUp
                            ' and WriteLog.
                            GoTo NoCleanUp
                        End If
                    End If
                    SyncLock SharedCode.JobMonitor.Progress
                        ProgressRow.Value = 0
                    End SyncLock
                    Application.DoEvents()
                    SyncLock SharedCode.JobMonitor.Progress
                        ProgressRow.Text = "Writing XML File..."
                    End SyncLock
                    Application.DoEvents()
                    Application.DoEvents()
                    ' Matches on the assembly's file path, ignoring case; if no add-in matches,
                    ' FirstOrDefault gives Nothing and nothing is exported.
                    Ass = LoadedAddins.Where(Function(A As Assembly) A.Location.Equals(Job.Extension, StringComparison.OrdinalIgnoreCase)).FirstOrDefault
                    If Not Ass Is Nothing Then
                        Try
                            Dim ExportClass = GetDataExportClass(Ass)
                            Dim Params As New Dictionary(Of String, Object) From {{"ProgressData", ProgressRow}, {"JobSettings", Job}}
                            Dim ExportResult = ExportClass.CreateExportData(SageData, Params)
                            ' A result of Nothing or "" produces no file.
                            If Not ExportResult Is Nothing AndAlso ExportResult <> "" Then
                                Dim FileName As String = IO.Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xml")
                                ' Passing False overwrites any existing file with the same name.
                                My.Computer.FileSystem.WriteAllText(FileName, ExportResult, False)
                                If HasUI And Job.OpenFileAfterExport Then
                                    Dim P As New Process
                                    P.StartInfo.FileName = FileName
                                    ' Start runs on its own thread so launching the file does not
                                    ' block the export; Finally disposes the Process object after
                                    ' Start.
                                    Dim StartProgramThread As New Thread(Sub()
                                                                             Try
                                                                                 P.Start()
                                                                             Finally
                                                                                 P.Dispose()
                                                                             End Try
                                                                         End Sub)
                                    StartProgramThread.Start()
                                End If
                            End If

                        Catch ex As Exception
                            ' Errors from the add-in or the file write are logged and not
                            ' rethrown, so cleanup still runs.
                            LogReportError(ex, "", Nothing, HasUI)
                        End Try
                    End If
                End If
            End If
        End If
NoCleanUp:
        CleanUp(True)
        WriteLog()
    End Sub

    Public Shared Sub ExtensionExportBegin(ByVal RecordCount As Integer)
        MsgBox("ok")
    End Sub
End Class
End Namespace
