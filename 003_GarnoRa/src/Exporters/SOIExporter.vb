Imports System.Threading
Imports System.Xml
Imports GarnoRa.SharedCode

Namespace Exporters
    Public Class SOIExporter : Inherits BaseExporter
        Dim Count As Integer = 0

        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub
        ''' <summary>
        ''' Checks the output folder, fetches order data, and strips "T" from tax codes. It deletes
        ''' order items with no quantity, optionally previews, then writes an XML file with empty
        ''' elements removed. It can open that file afterwards. CleanUp and WriteLog run at the end
        ''' of every path.
        ''' </summary>
        Public Overrides Sub Export()
            LogBuilder.AppendLine("Job """ & Job.JobName & """ SOIExporter Export()")


            ' A missing folder only sets Cancel, so the rest is skipped but cleanup and logging at
            ' the end still run.
            If Not System.IO.Directory.Exists(Job.SaveIn) Then
                LogReportError("Save In directory not found", "Directory: """ & Job.SaveIn & """ was not found", True)
                SyncLock JobMonitor.Progress
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
            End If

            If Not ProgressRow.Cancel Then

                GetSageDataSOI()
                If ProgressRow.Cancel Then
                    CleanUp(True)
                    WriteLog()
                    Return
                End If

                Dim DataOk As Boolean = False
                For Each dt As DataTable In SageData.Tables
                    If dt.Rows.Count > 0 Then
                        DataOk = True
                        Exit For
                    End If
                Next


                If DataOk Then
                    ' Replace removes every "T" in the value, not only a leading one. For example,
                    ' "T1" becomes "1". Null values are left alone.
                    For Each dr As DataRow In SageData.Tables("Orders").Rows
                        If dr.Table.Columns.Contains("CarriageTaxCode") AndAlso dr("CarriageTaxCode") IsNot DBNull.Value Then
                            dr("CarriageTaxCode") = dr("CarriageTaxCode").ToString.Replace("T", "")
                        End If
                        If dr.Table.Columns.Contains("GlobalTaxCode") AndAlso dr("GlobalTaxCode") IsNot DBNull.Value Then
                            dr("GlobalTaxCode") = dr("GlobalTaxCode").ToString.Replace("T", "")
                        End If
                    Next

                    '20200219 removed rows with no quantity
                    For Each dr As DataRow In SageData.Tables("OrderItems").Rows
                        ' Items with a null Quantity are marked for deletion. Because the If and
                        ' ElseIf are exclusive, their TaxCode is not touched.
                        If dr("Quantity") Is DBNull.Value Then
                            dr.Delete()
                        ElseIf dr.Table.Columns.Contains("TaxCode") AndAlso dr("TaxCode") IsNot DBNull.Value Then
                            dr("TaxCode") = dr("TaxCode").ToString.Replace("T", "")
                        End If
                    Next
                    ' AcceptChanges removes the deleted item rows and makes the tax code edits the
                    ' current values before the XML is produced.
                    SageData.AcceptChanges()
                    'Check if user wants to preview data
                    If HasUI AndAlso Job.ShowExportPreview Then
                        Dim ShowDataForm As New PreviewData(Me)
                        Dim dr As DialogResult = ShowDataForm.ShowDialog
                        ShowDataForm.Close()
                        ShowDataForm.Dispose()

                        'Check on resulting action from showing files
                        If dr <> DialogResult.OK Then
                            SyncLock JobMonitor.Progress
                                ProgressRow.Cancel = True
                            End SyncLock
                            Application.DoEvents()
                            CleanUp(True)
                            WriteLog()
                            Exit Sub
                        End If

                    End If


                    SyncLock JobMonitor.Progress
                        ProgressRow.Value = 0
                    End SyncLock
                    Application.DoEvents()

                    SyncLock JobMonitor.Progress
                        ProgressRow.Text = "Writing XML File..."
                    End SyncLock
                    Application.DoEvents()

                    Dim FileName As String = IO.Path.Combine(Job.SaveIn, GetBaseFileName(Nothing) & ".xml")
                    ' GetXml names its root element after DataSetName, so the file's root is
                    ' DsOrders.
                    SageData.DataSetName = "DsOrders"
                    Dim XmlDoc As New XmlDocument
                    XmlDoc.LoadXml(SageData.GetXml)
                    ' The XPath selects elements with no child nodes at all, such as an empty text
                    ' column. Selection happens once, so a parent that becomes empty only after
                    ' its children are removed stays in the file.
                    Dim EmptyNodes As Xml.XmlNodeList = XmlDoc.SelectNodes("//*[not(node())]")
                    ' Nodes are removed from last to first.
                    For i As Integer = EmptyNodes.Count - 1 To 0 Step -1
                        Dim emo As XmlNode = EmptyNodes(i)
                        emo.ParentNode.RemoveChild(emo)
                    Next
                    ' The file goes to the job's SaveIn folder, named from GetBaseFileName. It
                    ' overwrites any file of that name.
                    XmlDoc.Save(FileName)

                    If HasUI And Job.OpenFileAfterExport Then
                        'Now open the XML file
                        Dim pr As New Process()
                        pr.StartInfo.FileName = FileName
                        ' Starting the process with just the file name opens it in its associated
                        ' program. This runs on a separate thread so the exporter does not wait on
                        ' it.
                        Dim t1 As New Thread(Sub()
                                                 pr.Start()
                                                 pr.Dispose()
                                             End Sub)
                        t1.Start()
                    End If
                End If
            End If
            CleanUp(True)
            WriteLog()
        End Sub

    End Class
End Namespace
