Namespace Exporters
''' <summary>
''' Uploads each product image listed by the job to an HTTP endpoint as a multipart form upload,
''' optionally resizing or recompressing it first.
''' </summary>
Public Class ProductImageHttpExporter

    Inherits BaseProductImageExporter

    Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
        MyBase.New(CurrentJob, UIForm)

    End Sub

    ''' <summary>
    ''' Every early exit jumps to Shutdown, so the HTTP object is disposed and CleanUp and WriteLog
    ''' run whether the export finishes, is cancelled or finds nothing to send.
    ''' </summary>
    Public Overloads Overrides Sub Export()
        Me.LogBuilder.AppendLine("Job " & """" & Me.Job.JobName & """" & " ProductImageHttpExporter Export()")

        Dim objHttp As New Chilkat.Http
        objHttp.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
        objHttp.EnableEvents = True

        Dim objHttpReq As Chilkat.HttpRequest = New Chilkat.HttpRequest
        objHttpReq.SetFromUrl(Job.HttpUrl)

        ' SynchronousRequest needs host, port and a TLS flag separately, so the URL is parsed
        ' here; Uri supplies the scheme's default port when the URL gives none.
        Dim objUrl As New System.Uri(Me.Job.HttpUrl)

        objHttpReq.UseUpload()
        ' Cookies are held in memory for the life of this object, so any cookie set by one
        ' upload's response is sent with the following uploads.
        objHttp.CookieDir = "memory"
        objHttp.SendCookies = True
        objHttp.SaveCookies = True
        objHttp.ReadTimeout = Me.Job.HttpReadTimeOut
        objHttp.UserAgent = My.Settings.HttpUserAgent

        ' The IE proxy setting takes precedence; the explicit proxy applies only when it is off,
        ' and proxy credentials only when a user name is set.
        If My.Settings.UseIEProxySettings Then
            objHttp.UseIEProxy = True
        ElseIf My.Settings.UseProxy Then
            objHttp.ProxyDomain = My.Settings.ProxyDomain
            objHttp.ProxyPort = CInt(My.Settings.ProxyPort)
            If My.Settings.ProxyUserName <> "" Then
                objHttp.ProxyLogin = My.Settings.ProxyUserName
                objHttp.ProxyPassword = My.Settings.ProxyPassword
            End If
        End If

        ' Credentials serve both as HTTP authentication and as form fields named PageUsername and
        ' PagePassword.
        If Job.HttpUsername <> "" Then
            objHttp.Login = Job.HttpUsername
            objHttp.Password = Job.HttpPassword
            objHttpReq.AddParam("PageUsername", Job.HttpUsername)
            objHttpReq.AddParam("PagePassword", Job.HttpPassword)
            objHttp.NtlmAuth = Job.HttpNtlmAuth
        End If

        If Me.ProgressRow.Cancel Then GoTo Shutdown

        ' Images are read from the IMAGES folder under the connection's data path; if it is
        ' missing, the export ends without uploading.
        Dim sPath As String = IO.Path.Combine(SharedCode.GetSageConnectionInfo(CStr(Me.Job.SageConnectionID)).SageAccDataPath, "IMAGES")
        If IO.Directory.Exists(sPath) = False Then GoTo Shutdown

        Me.ImageList = GetImageRecords()
        If Me.ImageList Is Nothing OrElse Me.ImageList.IMAGES.Rows.Count = 0 Then
            GoTo Shutdown
        End If
        If Me.ProgressRow.Cancel Then GoTo Shutdown

        ' A preview appears only with a UI; any result other than OK marks the shared progress row
        ' cancelled, under its lock.
        If HasUI AndAlso Job.ShowExportPreview Then
            Dim previewform As New ProductImagePreview(Me.Job.JobID, Me.ImageList)
            Dim result As DialogResult = previewform.ShowDialog
            previewform.Close()
            previewform.Dispose()

            If result <> Windows.Forms.DialogResult.OK Then
                SyncLock SharedCode.JobMonitor.Progress
                    Me.ProgressRow.Cancel = True
                End SyncLock
                Application.DoEvents()
                GoTo Shutdown
            End If
        End If

        Dim i As Integer = 0

        For Each ImgRow As System.Data.DataRow In Me.ImageList.Tables("IMAGES").Rows
            Try
                Dim sFileName As String = System.IO.Path.Combine(sPath, CType(ImgRow.Item("WEB_IMAGE_FILE"), String))
                If IO.File.Exists(sFileName) = False Then
                    Throw New Exception("The image file does not exist:" & sFileName)
                End If
                ' Only the file name of this path is used, as the upload name in the re-encode
                ' branch.
                Dim sDestination As String = System.IO.Path.Combine(Job.FtpDirectory, CType(ImgRow.Item("WEB_IMAGE_FILE"), String)).Replace("\", "/")

                Dim resp As Chilkat.HttpResponse
                ' Any width or height limit above zero, or a compression level below 100, forces
                ' re-encoding; with 0, 0 and 100 the file is sent unchanged.
                If Job.MaxImageWidth > 0 Or Job.MaxImageHeight > 0 Or Job.ImgCompressionLevel < 100 Then
                    Dim ms As IO.MemoryStream = GetImage(sFileName, Job.MaxImageWidth, Job.MaxImageHeight, Job.ImgCompressionLevel)

                    ' The same request object is reused for every image, so earlier parameters are
                    ' cleared and the credentials added again.
                    objHttpReq.RemoveAllParams()
                    If Job.HttpUsername <> "" Then objHttpReq.AddParam("PageUsername", Job.HttpUsername) : objHttpReq.AddParam("PagePassword", Job.HttpPassword)
                    objHttpReq.AddBytesForUpload("ImageFile", IO.Path.GetFileName(sDestination), ms.ToArray())
                    resp = objHttp.SynchronousRequest(objUrl.Host, objUrl.Port, objUrl.Scheme.ToLower() = "https", objHttpReq)

                    ms.Close()
                    ms.Dispose()

                Else
                    objHttpReq.RemoveAllParams()
                    If Job.HttpUsername <> "" Then objHttpReq.AddParam("PageUsername", Job.HttpUsername) : objHttpReq.AddParam("PagePassword", Job.HttpPassword)
                    objHttpReq.AddFileForUpload("ImageFile", sFileName)
                    resp = objHttp.SynchronousRequest(objUrl.Host, objUrl.Port, objUrl.Scheme.ToLower() = "https", objHttpReq)
                End If
                ' A missing response or any status of 300 and above, redirects included, is raised
                ' as an error for this image.
                If resp Is Nothing Then Throw New Exception(objHttp.LastErrorHtml)
                If resp.StatusCode >= 300 Then Throw New Exception(resp.StatusCode & ":" & resp.StatusLine)

            Catch ex As Exception
                ' The failure is logged against the products linked to the image, and the loop
                ' moves on to the next image.
                Dim ProductRows() As ProductImageInfo.STOCKRow = DirectCast(ImgRow.GetChildRows("ImageToProducts"), ProductImageInfo.STOCKRow())
                LogReportError(ex, ProductRows, False)
            End Try
            i += 1
            If Me.ProgressRow.Cancel Then GoTo Shutdown
            SyncLock SharedCode.JobMonitor.Progress
                Me.ProgressRow.Text = "Exporting: (" & i & " of " & ImgRow.Table.Rows.Count & ") " & ImgRow.Item("WEB_IMAGE_FILE")
                ' For 1 of 8 images, 12.5 becomes 12, because CInt rounds halves to the nearest
                ' even integer.
                Me.ProgressRow.Value = CInt(Math.Round((i / ImgRow.Table.Rows.Count) * 100, 2))
            End SyncLock
            Application.DoEvents()
        Next

Shutdown:
        objHttp.Dispose()
        Me.CleanUp(True)
        Me.WriteLog()
    End Sub

End Class
End Namespace
