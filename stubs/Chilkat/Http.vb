' Stand-in for the Chilkat library's Http, HttpRequest and HttpResponse classes and the event
' arguments of Http, written from the calls in 003_GarnoRa's HttpExporter and
' ProductImageHttpExporter. Requests are sent with HttpWebRequest.
Imports System.Net

Namespace Chilkat

    ''' <summary>Raised by Http after the request body has been sent.</summary>
    Public Class StatusEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Raised by Http while the request body is sent. Setting Abort stops the request.</summary>
    Public Class PercentDoneEventArgs
        Inherits EventArgs

        Private ReadOnly Percent As Integer

        Friend Sub New(ByVal percentDone As Integer)
            Percent = percentDone
        End Sub

        Public ReadOnly Property PercentDone As Integer
            Get
                Return Percent
            End Get
        End Property

        Public Property Abort As Boolean
    End Class

    Public Class Http
        Implements IDisposable

        Public Property EnableEvents As Boolean
        ''' <summary>Only "memory" is kept: the cookies live in this object.</summary>
        Public Property CookieDir As String = ""
        Public Property SendCookies As Boolean
        Public Property SaveCookies As Boolean
        ''' <summary>Seconds to wait for the server; 0 waits without limit.</summary>
        Public Property ReadTimeout As Integer = 20
        Public Property UserAgent As String = ""
        Public Property UseIEProxy As Boolean
        Public Property ProxyDomain As String = ""
        Public Property ProxyPort As Integer
        Public Property ProxyLogin As String = ""
        Public Property ProxyPassword As String = ""
        Public Property Login As String = ""
        Public Property Password As String = ""
        Public Property NtlmAuth As Boolean

        Public Event OnPercentDone As EventHandler(Of PercentDoneEventArgs)
        Public Event OnHttpEndSend As EventHandler(Of StatusEventArgs)

        Private ReadOnly Cookies As New CookieContainer()
        Private ErrorHtml As String = ""

        ''' <summary>Why the last SynchronousRequest returned Nothing, as HTML.</summary>
        Public ReadOnly Property LastErrorHtml As String
            Get
                Return ErrorHtml
            End Get
        End Property

        ''' <summary>The stand-in holds no key, so it never unlocks. No method depends on it.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Sends the request to domain:port (TLS when ssl) and returns the server's answer, error
        ''' statuses included. Nothing when no answer came; LastErrorHtml then says why.
        ''' </summary>
        Public Function SynchronousRequest(ByVal domain As String, ByVal port As Integer, ByVal ssl As Boolean, ByVal request As HttpRequest) As HttpResponse
            Dim url = If(ssl, "https://", "http://") & domain & ":" & port & request.Path
            Dim contentType As String = Nothing
            Dim body = request.BuildBody(contentType)
            If body Is Nothing AndAlso request.Verb = "GET" Then url &= request.QueryString()
            Dim wr As HttpWebRequest
            Try
                wr = CType(WebRequest.Create(url), HttpWebRequest)
                wr.Method = request.Verb
                If UserAgent <> "" Then wr.UserAgent = UserAgent
                If ReadTimeout > 0 Then
                    wr.Timeout = ReadTimeout * 1000
                    wr.ReadWriteTimeout = ReadTimeout * 1000
                End If
                ' Both flags attach the same container, so with only SaveCookies on, cookies saved
                ' from earlier answers are still sent, and with only SendCookies on, new ones are
                ' still stored; in Chilkat, SendCookies and SaveCookies control sending and saving
                ' separately.
                If SendCookies OrElse SaveCookies Then wr.CookieContainer = Cookies
                If UseIEProxy Then
                    wr.Proxy = WebRequest.GetSystemWebProxy()
                ElseIf ProxyDomain <> "" Then
                    Dim proxy As New WebProxy(ProxyDomain, ProxyPort)
                    If ProxyLogin <> "" Then proxy.Credentials = New NetworkCredential(ProxyLogin, ProxyPassword)
                    wr.Proxy = proxy
                Else
                    wr.Proxy = Nothing
                End If
                If Login <> "" Then
                    Dim cache As New CredentialCache()
                    cache.Add(New Uri(url), If(NtlmAuth, "NTLM", "Basic"), New NetworkCredential(Login, Password))
                    wr.Credentials = cache
                Else
                    ' Without a login the body need not be kept for a second, authenticated try.
                    wr.AllowWriteStreamBuffering = False
                End If

                If body IsNot Nothing Then
                    wr.ContentType = contentType
                    wr.ContentLength = body.Length
                    Using s = wr.GetRequestStream()
                        Dim sent = 0
                        Dim lastPercent = -1
                        Do
                            Dim chunk = Math.Min(65536, body.Length - sent)
                            s.Write(body, sent, chunk)
                            sent += chunk
                            If EnableEvents Then
                                Dim percent = If(body.Length = 0, 100, CInt(100L * sent \ body.Length))
                                If percent <> lastPercent Then
                                    lastPercent = percent
                                    Dim args As New PercentDoneEventArgs(percent)
                                    RaiseEvent OnPercentDone(Me, args)
                                    If args.Abort Then
                                        wr.Abort()
                                        ErrorHtml = ErrorPage("The request was aborted by the application.")
                                        Return Nothing
                                    End If
                                End If
                            End If
                        Loop While sent < body.Length
                    End Using
                    If EnableEvents Then RaiseEvent OnHttpEndSend(Me, New StatusEventArgs())
                End If

                Dim resp As HttpWebResponse
                Try
                    resp = CType(wr.GetResponse(), HttpWebResponse)
                Catch ex As WebException When TypeOf ex.Response Is HttpWebResponse
                    ' An error status is still an answer from the server.
                    resp = CType(ex.Response, HttpWebResponse)
                End Try
                Using resp
                    Return New HttpResponse(resp)
                End Using
            Catch ex As Exception
                ErrorHtml = ErrorPage(ex.Message)
                Return Nothing
            End Try
        End Function

        Private Shared Function ErrorPage(ByVal message As String) As String
            Return "<html><body><p>" & WebUtility.HtmlEncode(message) & "</p></body></html>"
        End Function

        ''' <summary>
        ''' The body is empty in this stub, unlike Chilkat, whose Dispose releases the native object
        ''' behind the class; here there is nothing to free, so calling it or not changes nothing.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class HttpRequest
        ' Form fields in the order added; the same name may occur more than once.
        Private ReadOnly Params As New List(Of KeyValuePair(Of String, String))
        Private ReadOnly Uploads As New List(Of UploadPart)

        Private Class UploadPart
            Public Name As String
            Public FileName As String
            Public ContentType As String
            Public FilePath As String
            Public Data As Byte()
        End Class

        Friend Property Path As String = "/"
        Friend Property Verb As String = "GET"
        Private Multipart As Boolean

        ''' <summary>Takes the path and query of url; the host and port are given to SynchronousRequest.</summary>
        Public Sub SetFromUrl(ByVal url As String)
            Path = New Uri(url).PathAndQuery
        End Sub

        ''' <summary>Sends the fields as an url-encoded form POST.</summary>
        Public Sub UsePost()
            Verb = "POST"
            Multipart = False
        End Sub

        ''' <summary>Sends the fields and the uploads as a multipart/form-data POST.</summary>
        Public Sub UseUpload()
            Verb = "POST"
            Multipart = True
        End Sub

        Public Sub AddParam(ByVal name As String, ByVal value As String)
            Params.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        Public Sub RemoveParam(ByVal name As String)
            Params.RemoveAll(Function(p) p.Key = name)
        End Sub

        ''' <summary>Clears the fields and the uploads, so a reused request starts empty.</summary>
        Public Sub RemoveAllParams()
            Params.Clear()
            Uploads.Clear()
        End Sub

        Public Function AddStringForUpload(ByVal name As String, ByVal filename As String, ByVal strData As String, ByVal charset As String) As Boolean
            Dim enc = Text.Encoding.GetEncoding(charset)
            Uploads.Add(New UploadPart With {.Name = name, .FileName = filename, .ContentType = "text/plain; charset=" & charset, .Data = enc.GetBytes(strData)})
            Return True
        End Function

        ''' <summary>The file is read when the request is sent.</summary>
        Public Function AddFileForUpload(ByVal name As String, ByVal filePath As String) As Boolean
            If Not File.Exists(filePath) Then Return False
            Uploads.Add(New UploadPart With {.Name = name, .FileName = IO.Path.GetFileName(filePath), .ContentType = "application/octet-stream", .FilePath = filePath})
            Return True
        End Function

        Public Function AddBytesForUpload(ByVal name As String, ByVal filename As String, ByVal byteData As Byte()) As Boolean
            Uploads.Add(New UploadPart With {.Name = name, .FileName = filename, .ContentType = "application/octet-stream", .Data = byteData})
            Return True
        End Function

        Friend Function QueryString() As String
            If Params.Count = 0 Then Return ""
            Return If(Path.Contains("?"), "&", "?") & UrlEncoded()
        End Function

        Private Function UrlEncoded() As String
            Dim parts As New List(Of String)
            For Each p In Params
                parts.Add(WebUtility.UrlEncode(p.Key) & "=" & WebUtility.UrlEncode(p.Value))
            Next
            Return String.Join("&", parts)
        End Function

        ''' <summary>The request body for a POST (Nothing for GET) and its content type.</summary>
        Friend Function BuildBody(ByRef contentType As String) As Byte()
            If Verb <> "POST" Then Return Nothing
            If Not Multipart Then
                contentType = "application/x-www-form-urlencoded"
                Return Text.Encoding.UTF8.GetBytes(UrlEncoded())
            End If
            Dim boundary = "----------" & Guid.NewGuid().ToString("N")
            contentType = "multipart/form-data; boundary=" & boundary
            Dim utf8 = Text.Encoding.UTF8
            Using ms As New MemoryStream()
                Dim put = Sub(s As String)
                              Dim b = utf8.GetBytes(s)
                              ms.Write(b, 0, b.Length)
                          End Sub
                For Each p In Params
                    put("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & p.Key & """" & vbCrLf & vbCrLf & p.Value & vbCrLf)
                Next
                For Each u In Uploads
                    put("--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""" & u.Name & """; filename=""" & u.FileName & """" & vbCrLf &
                        "Content-Type: " & u.ContentType & vbCrLf & vbCrLf)
                    Dim data = If(u.Data, File.ReadAllBytes(u.FilePath))
                    ms.Write(data, 0, data.Length)
                    put(vbCrLf)
                Next
                put("--" & boundary & "--" & vbCrLf)
                Return ms.ToArray()
            End Using
        End Function
    End Class

    Public Class HttpResponse
        Private ReadOnly Code As Integer
        Private ReadOnly Line As String
        Private ReadOnly Body As String

        Friend Sub New(ByVal resp As HttpWebResponse)
            Code = CInt(resp.StatusCode)
            Line = "HTTP/" & resp.ProtocolVersion.ToString() & " " & Code & " " & resp.StatusDescription
            Dim enc = Text.Encoding.UTF8
            Try
                If resp.CharacterSet <> "" Then enc = Text.Encoding.GetEncoding(resp.CharacterSet)
            Catch ex As ArgumentException
            End Try
            Using reader As New StreamReader(resp.GetResponseStream(), enc)
                Body = reader.ReadToEnd()
            End Using
        End Sub

        Public ReadOnly Property StatusCode As Integer
            Get
                Return Code
            End Get
        End Property

        Public ReadOnly Property StatusLine As String
            Get
                Return Line
            End Get
        End Property

        Public ReadOnly Property BodyStr As String
            Get
                Return Body
            End Get
        End Property
    End Class

End Namespace
