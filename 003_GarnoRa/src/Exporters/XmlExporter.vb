' Writes a job's Sage data to XML, either as one file per mapped table or as a single file holding
' the whole data set. Export checks that the output folder exists, loads the data, stops when
' every table is empty and offers an optional preview. It then writes the XML with DataTable or
' DataSet WriteXml. Per-table mode applies only when separate files are requested and joins are
' off. When a UI is present and the job asks for it, each written file is opened on its own
' thread.
Imports System.IO

Namespace Exporters
    Public Class XmlExporter : Inherits BaseExporter
        Private Count As Integer = 0

        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub


        Public Overrides Sub Export()
            LogBuilder.AppendLine("Job """ & Job.JobName & """ XmlExporter Export()")

            ' A missing output folder is logged and turned into a cancel, so the check below ends
            ' the job before any data is read.
            If Not Directory.Exists(Job.SaveIn) Then
                LogReportError("Save In directory not found", "Directory: """ & Job.SaveIn & """ was not found", True)
                SyncLock (SharedCode.JobMonitor.Progress)
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
            End If
            If ProgressRow.Cancel Then GoTo FinalizeAndReturn

            GetSageData()

            If ProgressRow.Cancel Then GoTo FinalizeAndReturn

            'Make sure there is data before the exporter does anything
            Dim HasData As Boolean = False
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

            Dim TableCount As Integer = 0
            SyncLock (SharedCode.JobMonitor.Progress)
                ' Progress is reset to zero because from here it counts tables written, not rows.
                ProgressRow.Value = 0
            End SyncLock
            Application.DoEvents()

            ' With joins on, the data goes to one file even if separate files were requested.
            If Job.SeparateFiles And Not Job.UseJoins Then
                'Write separate XML file for each table

                For Each ExportTable As DataDataSet.TableMappingRow In ExportTables
                    Dim SageTbl As SageSchema.SageTablesRow = CType(SageSchema.SageTables.Select("TableID=" & ExportTable.TableID)(0), SageSchema.SageTablesRow)

                    TableCount += 1
                    SyncLock (SharedCode.JobMonitor.Progress)
                        ProgressRow.Text = "Writing XML: " & SageTbl.Description & " (Table " & TableCount & " of " & ExportTables.Length & ")"
                    End SyncLock
                    Application.DoEvents()


                    ' The file name comes from GetBaseFileName for this table mapping, with .xml
                    ' added.
                    Dim OutputFile As String = Path.Combine(Job.SaveIn, GetBaseFileName(ExportTable) & ".xml")
                    ' The export alias, if one is set, or else the ODBC name, is the table's name
                    ' inside SageData.
                    Dim SageTblAlias As String = CType(IIf(ExportTable.ExportAlias <> "", ExportTable.ExportAlias, SageTbl.NameOdbc), String)
                    Try
                        SageData.Tables(SageTblAlias).WriteXml(OutputFile)
                    Catch ex As Exception
                        ' A failed table is logged and the loop continues with the next table.
                        LogReportError(ex, SageTbl.Description, Nothing, True)
                    End Try

                    SyncLock (SharedCode.JobMonitor.Progress)
                        ' Example: after the 2nd of 4 tables the value is 50.
                        ProgressRow.Value = CInt(Math.Round(CDbl(TableCount / ExportTables.Length) * 100.0, 2))
                    End SyncLock
                    Application.DoEvents()

                    If HasUI And Job.OpenFileAfterExport Then
                        Dim proc As New System.Diagnostics.Process
                        proc.StartInfo.FileName = OutputFile
                        ' Starting the process on its own thread keeps Export from waiting for it.
                        ' Finally disposes the Process object even if Start throws.
                        Dim t As New System.Threading.Thread(Sub()
                                                                  Try
                                                                      proc.Start()
                                                                  Finally
                                                                      proc.Dispose()
                                                                  End Try
                                                              End Sub)
                        t.Start()
                    End If
                Next
            Else
                'Writing one XML file with all tables

                SyncLock (SharedCode.JobMonitor.Progress)
                    ProgressRow.Text = "Writing XML File..."
                End SyncLock
                Application.DoEvents()

                ' Nothing is passed because no single table mapping applies to the combined file.
                Dim OutputFile As String = Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xml")
                Try
                    ' DataSet.WriteXml puts every table of SageData into one document.
                    SageData.WriteXml(OutputFile)
                Catch ex As Exception
                    LogReportError(ex, "Writing XML File", Nothing, True)
                    ' On failure the job exits here, so the open-after-export step is skipped.
                    GoTo FinalizeAndReturn
                End Try

                If HasUI And Job.OpenFileAfterExport Then
                    Dim proc As New System.Diagnostics.Process
                    proc.StartInfo.FileName = OutputFile
                    Dim t As New System.Threading.Thread(Sub()
                                                             proc.Start()
                                                             proc.Dispose()
                                                         End Sub)
                    t.Start()
                End If
            End If

FinalizeAndReturn:  'Finished
            ' Every exit path reaches this point, so cleanup runs and the log is written.
            CleanUp(True)
            WriteLog()
        End Sub

    End Class
End Namespace
