' Copies product images from the IMAGES folder under the Sage data path into the job's SaveIn
' directory and into every thumbnail directory configured for the job. Each copy is resized or
' recompressed through GetImage when limits apply. Export checks for cancellation, loads
' ImageList, optionally shows a preview, and validates all target directories before writing
' anything. It then processes images one by one, logging per-image failures and carrying on. Every
' exit path jumps to ExitExport, so CleanUp and WriteLog always run.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Web

Imports NorvatorDataStreams.DataStreams
Imports NorvatorUiControls.SelectTree

Namespace Exporters

  Public Class ProductImageDirectotyExporter
    Inherits BaseProductImageExporter

#Region " Export "

    Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
      MyBase.New(CurrentJob, UIForm)
    End Sub

    Public Overrides Sub Export()
      LogBuilder.AppendLine("Job """ & Job.JobName & """ ProductImageDirectotyExporter Export()")
      ' Checked before any work; jumping rather than returning still runs cleanup and log writing.
      If ProgressRow.Cancel Then GoTo ExitExport
      Dim OdbcFolder As String = IO.Path.Combine(SageConnection.SageAccDataPath, "IMAGES")
      ' A missing source folder ends the job quietly, without reporting an error.
      If Not Directory.Exists(OdbcFolder) Then
        GoTo ExitExport
      End If
      'Start Work
      'Check data exists
      ImageList = GetImageRecords()
      ' No image records, or an empty IMAGES table, means nothing to export; this exits without an
      ' error.
      If ImageList Is Nothing OrElse ImageList.IMAGES.Rows.Count = 0 Then
        GoTo ExitExport
      End If

      If Me.ProgressRow.Cancel Then GoTo ExitExport
      ' The preview appears only when a UI exists and the job asks for it; otherwise export
      ' proceeds directly.
      If HasUI AndAlso Job.ShowExportPreview Then
        Dim FrmPreview As New ProductImagePreview(Job.JobID, ImageList)

        'Show preview
        Dim PrevResult As DialogResult = FrmPreview.ShowDialog()
        FrmPreview.Close()
        FrmPreview.Dispose()
        FrmPreview = Nothing

        ' Any result other than OK cancels the job. The flag is set under the same lock used for
        ' every progress update here.
        If PrevResult <> Windows.Forms.DialogResult.OK Then
          SyncLock SharedCode.JobMonitor.Progress
            ProgressRow.Cancel = True
          End SyncLock
          Application.DoEvents()
          GoTo ExitExport
        End If
      End If

      'Check export directory exists
      Dim strDirectory As String = Job.SaveIn
      ' Destinations are validated before any file is written, so a missing folder stops the whole
      ' job with a reported error instead of failing image by image.
      If Not Directory.Exists(strDirectory) Then
        LogReportError("Directory Error", "Directory: " & strDirectory & " does not exist", True)
        SyncLock SharedCode.JobMonitor.Progress
          ProgressRow.Cancel = True
        End SyncLock
        Application.DoEvents()
        GoTo ExitExport
      End If

      'Get the other directories and check they exist
      Dim ImageThumbs() As DataDataSet.ImageThumbnailsRow = SharedCode.AppDataSet.ImageThumbnails.Select("JobID=" & Job.JobID)
      For Each ImageThumb As DataDataSet.ImageThumbnailsRow In ImageThumbs
        If Not Directory.Exists(ImageThumb.DirectoryPath) Then
          LogReportError("Directory Error", "Directory: " & ImageThumb.DirectoryPath & " does not exist", True)
          SyncLock SharedCode.JobMonitor.Progress
            ProgressRow.Cancel = True
          End SyncLock
          Application.DoEvents()
          GoTo ExitExport
        End If
      Next

      'export the images
      Dim ImageCount As Integer = 0
      For Each ImageRow As DataRow In ImageList.Tables("IMAGES").Rows
        Try
          ' The row's file name is relative to the IMAGES folder. A missing file throws into the
          ' Catch below, so only this image is skipped.
          Dim FilePath As String = IO.Path.Combine(OdbcFolder, ImageRow("WEB_IMAGE_FILE"))
          If Not File.Exists(FilePath) Then
            Throw New Exception("The image file does not exist:" & FilePath)
          End If

          'export base image
          Dim OutputPath As String = Path.Combine(strDirectory, ImageRow("WEB_IMAGE_FILE"))
          ' Files are processed only when a limit is set. For example, width 0, height 0 and
          ' compression 100 give a plain overwriting copy. Compression affects only .jpg files
          ' inside GetImage.
          If Job.MaxImageWidth > 0 Or Job.MaxImageHeight > 0 Or Job.ImgCompressionLevel < 100 Then
            Dim NewStrm As IO.MemoryStream = BaseProductImageExporter.GetImage(FilePath, Job.MaxImageWidth, Job.MaxImageHeight, Job.ImgCompressionLevel)
            File.WriteAllBytes(OutputPath, NewStrm.ToArray)
            NewStrm.Close()
            NewStrm.Dispose()
          Else
            File.Copy(FilePath, OutputPath, True)
          End If

          'export thumbnails
          For Each ImageThumb As DataDataSet.ImageThumbnailsRow In ImageThumbs
            ' The thumbnail rule matches the base image. Each thumbnail keeps the same file name
            ' in its own directory, and an existing file is overwritten.
            If ImageThumb.MaxWidth > 0 Or ImageThumb.MaxHeight > 0 Or ImageThumb.ImgCompressionLevel < 100 Then
              Dim NewStrm As IO.MemoryStream = BaseProductImageExporter.GetImage(FilePath, ImageThumb.MaxWidth, ImageThumb.MaxHeight, ImageThumb.ImgCompressionLevel)
              File.WriteAllBytes(IO.Path.Combine(ImageThumb.DirectoryPath, ImageRow("WEB_IMAGE_FILE")), NewStrm.ToArray)
              NewStrm.Close()
              NewStrm.Dispose()
            Else
              File.Copy(FilePath, IO.Path.Combine(ImageThumb.DirectoryPath, ImageRow("WEB_IMAGE_FILE")), True)
            End If

          Next
        Catch Err As Exception
          ' The product rows related through ImageToProducts are passed to the log, so the error
          ' is tied to the products that use this image.
          Dim Products() As ProductImageInfo.STOCKRow = CType(ImageRow.GetChildRows("ImageToProducts"), ProductImageInfo.STOCKRow())
          LogReportError(Err, Products, False)
          'Continue Export
        End Try
        ' Failed images are counted too, so progress still reaches the total.
        ImageCount += 1

        If ProgressRow.Cancel Then GoTo ExitExport
        SyncLock SharedCode.JobMonitor.Progress
          ProgressRow.Text = "Exporting: (" & ImageCount & " of " & ImageRow.Table.Rows.Count & ") " & ImageRow("WEB_IMAGE_FILE")
          ' For example, image 3 of 8 gives Math.Round(37.5, 2) = 37.5 percent of the job.
          ProgressRow.Value = Math.Round((ImageCount / ImageRow.Table.Rows.Count) * 100, 2) 'Percentage of whole job
        End SyncLock
        Application.DoEvents()
      Next

' Normal completion, cancellation and every early exit all converge here.
ExitExport:
      'Clean Up
      CleanUp(True)

      'Write Log
      WriteLog()
    End Sub

#End Region

  End Class


End Namespace
