' Stand-in for the Chilkat library's Ftp2 class, written from the calls in 003_GarnoRa's
' FTPServersRow (DataDataSet.2.Designer.vb). Each command is one FtpWebRequest.
Imports System.Net

Namespace Chilkat

    Public Class Ftp2
        Public Property Hostname As String = ""
        Public Property Username As String = ""
        Public Property Password As String = ""
        Public Property Port As Integer = 21
        Public Property Passive As Boolean = True

        Private Connected As Boolean
        ' The current remote folder: "" is the login folder, a leading "/" makes it absolute.
        Private RemoteDir As String = ""
        Private ErrorText As String = ""

        Public ReadOnly Property LastErrorText As String
            Get
                Return ErrorText
            End Get
        End Property

        ''' <summary>Logs in (PWD) to check the host, port and credentials.</summary>
        Public Function Connect() As Boolean
            RemoteDir = ""
            Connected = Run(WebRequestMethods.Ftp.PrintWorkingDirectory, "", Nothing)
            Return Connected
        End Function

        Public Function Disconnect() As Boolean
            Connected = False
            Return True
        End Function

        ''' <summary>Changes the current remote folder; False when it does not exist.</summary>
        Public Function ChangeRemoteDir(ByVal dirPath As String) As Boolean
            Dim target = Resolve(dirPath)
            If Not Run(WebRequestMethods.Ftp.ListDirectory, target.TrimEnd("/"c) & "/", Nothing) Then Return False
            RemoteDir = target
            Return True
        End Function

        ''' <summary>Uploads a local file; a relative remote path is taken from the current folder.</summary>
        Public Function PutFile(ByVal localPath As String, ByVal remotePath As String) As Boolean
            Dim data As Byte()
            Try
                data = File.ReadAllBytes(localPath)
            Catch ex As Exception
                ErrorText = ex.Message
                Return False
            End Try
            Return PutFileFromBinaryData(remotePath, data)
        End Function

        Public Function PutFileFromBinaryData(ByVal remotePath As String, ByVal data As Byte()) As Boolean
            Return Run(WebRequestMethods.Ftp.UploadFile, Resolve(remotePath), data)
        End Function

        Private Function Resolve(ByVal remotePath As String) As String
            remotePath = remotePath.Replace("\", "/")
            If remotePath.StartsWith("/") OrElse RemoteDir = "" Then Return remotePath
            Return RemoteDir.TrimEnd("/"c) & "/" & remotePath
        End Function

        Private Function Run(ByVal method As String, ByVal remotePath As String, ByVal upload As Byte()) As Boolean
            If method <> WebRequestMethods.Ftp.PrintWorkingDirectory AndAlso Not Connected Then
                ErrorText = "Not connected to an FTP server."
                Return False
            End If
            ' %2F keeps an absolute path from being taken relative to the login folder.
            Dim uriPath = If(remotePath.StartsWith("/"), "%2F" & remotePath.Substring(1), remotePath)
            Try
                Dim req = CType(WebRequest.Create("ftp://" & Hostname & ":" & Port & "/" & uriPath), FtpWebRequest)
                req.Method = method
                req.Credentials = New NetworkCredential(Username, Password)
                req.UsePassive = Passive
                req.UseBinary = True
                req.KeepAlive = False
                req.Proxy = Nothing
                If upload IsNot Nothing Then
                    req.ContentLength = upload.Length
                    Using s = req.GetRequestStream()
                        s.Write(upload, 0, upload.Length)
                    End Using
                End If
                Using resp = CType(req.GetResponse(), FtpWebResponse)
                    resp.GetResponseStream().CopyTo(Stream.Null)
                End Using
                Return True
            Catch ex As WebException
                ErrorText = ex.Message
                If TypeOf ex.Response Is FtpWebResponse Then ErrorText &= vbCrLf & CType(ex.Response, FtpWebResponse).StatusDescription
                Return False
            Catch ex As Exception
                ErrorText = ex.Message
                Return False
            End Try
        End Function
    End Class

End Namespace
