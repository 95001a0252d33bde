' Uploads a job's product images to an FTP server, plus one copy per configured thumbnail
' directory. Export runs a fixed sequence: check for cancellation, confirm the local IMAGES folder
' under the Sage data path, load the image records, optionally show a preview, connect, verify
' every remote directory, then upload image by image. Each early exit jumps to a shared label that
' disconnects, cleans up and writes the log, so any new exit should reuse that label. Progress
' text, progress value and the cancel flag live on ProgressRow and are written under a lock on the
' shared progress object.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Web
Imports Infragistics.Win.UltraWinGrid
Imports DataStreams

Namespace Exporters
    Public Class ProductImageFtpExporter : Inherits BaseProductImageExporter

        Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, UIForm As Form1)
            MyBase.New(CurrentJob, UIForm)
        End Sub 'New


        Public Overrides Sub Export()
            LogBuilder.AppendLine("Job """ & Job.JobName & """ ProductImageFtpExporter Export()")
            Dim Ftp As DataDataSet.FTPServersRow = SharedCode.GetFtpConnectionInfo(Job.FTPConnectionID)

            ' A cancellation set before the job starts skips all work but still runs the finalize
            ' steps.
            If ProgressRow.Cancel Then GoTo FinalizeAndReturn

            'Check if local directory exists
            Dim ImageLocalPath As String = Path.Combine(SharedCode.GetSageConnectionInfo(Job.SageConnectionID).SageAccDataPath, "IMAGES")
            ' A missing local images folder ends the job quietly, with no error logged.
            If Not Directory.Exists(ImageLocalPath) Then GoTo FinalizeAndReturn

            ImageList = GetImageRecords()
            If ImageList Is Nothing OrElse ImageList.IMAGES.Rows.Count = 0 Then GoTo FinalizeAndReturn
            If ProgressRow.Cancel Then GoTo FinalizeAndReturn

            'Preview data
            If HasUI AndAlso Job.ShowExportPreview Then
                Dim dlg As New ProductImagePreview(Job.JobID, ImageList)
                Dim dr As DialogResult = dlg.ShowDialog()
                dlg.Close()
                dlg.Dispose()
                If Not dr = DialogResult.OK Then
                    ' Declining the preview counts as a cancel. The lock serializes writes with
                    ' other threads that use the shared progress data, and DoEvents lets the form
                    ' repaint.
                    SyncLock (SharedCode.JobMonitor.Progress)
                        ProgressRow.Cancel = True
                    End SyncLock
                    Application.DoEvents()
                    GoTo FinalizeAndReturn
                End If
            End If

            'Connect to FTP
            SharedCode.GetFtpConnectionInfo(Job.FTPConnectionID)
            If Not Ftp.Connect Then
                LogReportError("Ftp Error", Ftp.LastErrorText, True)
                SyncLock (SharedCode.JobMonitor.Progress)
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
                GoTo FinalizeAndReturn
            End If

            'Check FTP Directory
            If Not Ftp.DirExists(Job.FtpDirectory) Then
                LogReportError("Ftp Error", "Remote directory " & Job.FtpDirectory & " does not exist", True)
                SyncLock (SharedCode.JobMonitor.Progress)
                    ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
                GoTo FinalizeAndReturn
            End If

            ' Thumbnail settings are kept per job. An empty result means only the main image is
            ' uploaded.
            Dim ThumbnailRows As DataDataSet.ImageThumbnailsRow() = SharedCode.AppDataSet.ImageThumbnails.Select("JobID=" & Job.JobID)

            'Check Thumbnail Directories
            For Each ThumbRow As DataDataSet.ImageThumbnailsRow In ThumbnailRows
                ' Every thumbnail directory is checked before any upload, so a single missing
                ' directory cancels the whole job instead of leaving a partial set.
                If Not Ftp.DirExists(ThumbRow.DirectoryPath) Then
                    LogReportError("Ftp Error", "Remote directory " & ThumbRow.DirectoryPath & " does not exist", True)
                    SyncLock (SharedCode.JobMonitor.Progress)
                        ProgressRow.Cancel = True
                    End SyncLock
                    Application.DoEvents()
                    GoTo FinalizeAndReturn
                End If
            Next

            Dim count As Integer = 0
            For Each row As DataRow In ImageList.Tables("IMAGES").Rows
                Try
                    'Upload Main Image
                    Dim LocalFilePath As String = Path.Combine(ImageLocalPath, CStr(row("WEB_IMAGE_FILE")))
                    If Not File.Exists(LocalFilePath) Then Throw New Exception("The image file does not exist:" & LocalFilePath)
                    ' Path.Combine joins with backslashes on Windows, so they are swapped for the
                    ' forward slashes FTP paths use: "images" plus "a.jpg" becomes "images/a.jpg".
                    Dim FtpFilePath As String = Path.Combine(Job.FtpDirectory, CStr(row("WEB_IMAGE_FILE"))).Replace("\", "/")
                    ' The image is re-encoded in memory when any limit applies: a positive width,
                    ' a positive height, or compression below 100. With 0, 0 and 100 the file is
                    ' sent unchanged.
                    If Job.MaxImageWidth > 0 Or Job.MaxImageHeight > 0 Or (Job.ImgCompressionLevel < 100) Then
                        Dim ms As System.IO.MemoryStream = GetImage(LocalFilePath, Job.MaxImageWidth, Job.MaxImageHeight, Job.ImgCompressionLevel)
                        ' An upload failure is only logged, so the remaining thumbnails and images
                        ' are still attempted.
                        If Not Ftp.PutFileFromBinaryData(FtpFilePath, ms.ToArray) Then LogReportFtpError(Ftp.LastErrorText, False)
                        ms.Close()
                        ms.Dispose()
                    Else
                        If Not Ftp.UploadFile(LocalFilePath, FtpFilePath) Then LogReportFtpError(Ftp.LastErrorText, False)
                    End If

                    'Upload Thumbnails
                    For Each ThumbRow As DataDataSet.ImageThumbnailsRow In ThumbnailRows
                        ' Thumbnails keep the main image's file name and differ only by directory.
                        FtpFilePath = Path.Combine(ThumbRow.DirectoryPath, CStr(row("WEB_IMAGE_FILE"))).Replace("\", "/")
                        If ThumbRow.MaxWidth > 0 Or ThumbRow.MaxHeight > 0 Or (ThumbRow.ImgCompressionLevel < 100) Then
                            Dim ms As System.IO.MemoryStream = GetImage(LocalFilePath, ThumbRow.MaxWidth, ThumbRow.MaxHeight, ThumbRow.ImgCompressionLevel)
                            If Not Ftp.PutFileFromBinaryData(FtpFilePath, ms.ToArray) Then LogReportFtpError(Ftp.LastErrorText, False)
                            ms.Close()
                            ms.Dispose()
                        Else
                            If Not Ftp.UploadFile(LocalFilePath, FtpFilePath) Then LogReportFtpError(Ftp.LastErrorText, False)
                        End If
                    Next
                Catch ex As Exception
                    ' Any error for this image, including a missing local file, is logged against
                    ' the products linked through the ImageToProducts relation, and the loop moves
                    ' on to the next image.
                    Dim prodrows As ProductImageInfo.STOCKRow() = row.GetChildRows("ImageToProducts")
                    LogReportError(ex, prodrows, False)
                End Try

                'Write Progress
                count += 1
                ' Cancel is checked once per image, after all of its uploads have finished.
                If ProgressRow.Cancel = True Then GoTo FinalizeAndReturn
                SyncLock (SharedCode.JobMonitor.Progress)
                    ProgressRow.Text = "Exporting: (" & count & " of " & row.Table.Rows.Count & ") " & row("WEB_IMAGE_FILE")
                    ' Dividing two Integers with / yields a Double, so 3 of 8 images gives 37.5,
                    ' which CInt rounds to 38.
                    ProgressRow.Value = CInt(Math.Round(CDbl(count / row.Table.Rows.Count) * 100.0, 2))
                End SyncLock
                Application.DoEvents()
            Next

FinalizeAndReturn:  'Finished
            ' Reached after the loop and from every early exit, so the connection is closed and
            ' the log written on each of those paths.
            Ftp.Disconnect()
            CleanUp(True)
            WriteLog()
        End Sub

    End Class
End Namespace
