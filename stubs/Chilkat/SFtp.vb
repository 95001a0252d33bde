' Stand-in for the Chilkat library's SFtp, SshKey and BinData classes, written from the calls in
' 003_GarnoRa's FTPServersRow (DataDataSet.2.Designer.vb). The SSH work is done by SSH.NET.
Imports Renci.SshNet

Namespace Chilkat

    Public Class SFtp
        Public Property ConnectTimeoutMs As Integer
        Public Property IdleTimeoutMs As Integer

        Private Host As String
        Private HostPort As Integer
        Private Client As SftpClient
        Private ErrorText As String = ""

        Public ReadOnly Property LastErrorText As String
            Get
                Return ErrorText
            End Get
        End Property

        ''' <summary>
        ''' Opens a TCP connection to check that the server answers. SSH.NET connects and logs in
        ''' in one step, so the SSH session itself starts in AuthenticatePw/AuthenticatePk.
        ''' </summary>
        Public Function Connect(ByVal hostname As String, ByVal port As Integer) As Boolean
            Disconnect()
            Try
                Using tcp As New Net.Sockets.TcpClient()
                    Dim pending = tcp.ConnectAsync(hostname, port)
                    If Not pending.Wait(If(ConnectTimeoutMs > 0, ConnectTimeoutMs, Threading.Timeout.Infinite)) Then
                        ErrorText = "Timed out connecting to " & hostname & ":" & port
                        Return False
                    End If
                End Using
                Host = hostname
                HostPort = port
                Return True
            Catch ex As Exception
                ErrorText = ex.GetBaseException().Message
                Return False
            End Try
        End Function

        Public Function AuthenticatePw(ByVal login As String, ByVal password As String) As Boolean
            Return Authenticate(New PasswordAuthenticationMethod(login, password))
        End Function

        Public Function AuthenticatePk(ByVal username As String, ByVal privateKey As SshKey) As Boolean
            If privateKey.KeyFile Is Nothing Then
                ErrorText = "No private key loaded."
                Return False
            End If
            Return Authenticate(New PrivateKeyAuthenticationMethod(username, privateKey.KeyFile))
        End Function

        Private Function Authenticate(ByVal method As AuthenticationMethod) As Boolean
            If Host Is Nothing Then
                ErrorText = "Not connected to an SSH server."
                Return False
            End If
            Try
                Dim info As New ConnectionInfo(Host, HostPort, method.Username, method)
                If ConnectTimeoutMs > 0 Then info.Timeout = TimeSpan.FromMilliseconds(ConnectTimeoutMs)
                Client = New SftpClient(info)
                If IdleTimeoutMs > 0 Then Client.OperationTimeout = TimeSpan.FromMilliseconds(IdleTimeoutMs)
                Client.Connect()
                Return True
            Catch ex As Exception
                ErrorText = ex.Message
                If Client IsNot Nothing Then Client.Dispose()
                Client = Nothing
                Return False
            End Try
        End Function

        ''' <summary>SSH.NET opens the SFTP channel when it logs in; this checks that it is open.</summary>
        Public Function InitializeSftp() As Boolean
            If Client Is Nothing OrElse Not Client.IsConnected Then
                ErrorText = "Not authenticated."
                Return False
            End If
            Return True
        End Function

        Public Function UploadFileByName(ByVal remoteFilePath As String, ByVal localFilePath As String) As Boolean
            Try
                Using fs = File.OpenRead(localFilePath)
                    Return Upload(fs, remoteFilePath)
                End Using
            Catch ex As Exception
                ErrorText = ex.Message
                Return False
            End Try
        End Function

        Public Function UploadBd(ByVal binData As BinData, ByVal remoteFilePath As String) As Boolean
            Using ms As New MemoryStream(binData.GetData())
                Return Upload(ms, remoteFilePath)
            End Using
        End Function

        Private Function Upload(ByVal source As Stream, ByVal remoteFilePath As String) As Boolean
            If Not InitializeSftp() Then Return False
            Try
                Client.UploadFile(source, remoteFilePath, True)
                Return True
            Catch ex As Exception
                ErrorText = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Reads the remote folder. SSH.NET does not hand out its SFTP handles, so the folder path
        ''' itself is returned as the handle; Nothing when the folder cannot be opened.
        ''' </summary>
        Public Function OpenDir(ByVal path As String) As String
            If Not InitializeSftp() Then Return Nothing
            Try
                Client.ListDirectory(path)
                Return path
            Catch ex As Exception
                ErrorText = ex.Message
                Return Nothing
            End Try
        End Function

        ''' <summary>Lets go of a handle from OpenDir; the stand-in's handles are folder paths and hold nothing.</summary>
        Public Function CloseHandle(ByVal handle As String) As Boolean
            Return True
        End Function

        Public Sub Disconnect()
            If Client IsNot Nothing Then
                Client.Dispose()
                Client = Nothing
            End If
            Host = Nothing
        End Sub
    End Class

    Public Class SshKey
        Private ErrorText As String = ""
        Private Success As Boolean

        Friend KeyFile As PrivateKeyFile

        Public ReadOnly Property LastErrorText As String
            Get
                Return ErrorText
            End Get
        End Property

        ''' <summary>True when the last method called succeeded.</summary>
        Public ReadOnly Property LastMethodSuccess As Boolean
            Get
                Return Success
            End Get
        End Property

        ''' <summary>Reads a key file as text; Nothing when it cannot be read.</summary>
        Public Function LoadText(ByVal path As String) As String
            Try
                Dim text = File.ReadAllText(path)
                Success = True
                Return text
            Catch ex As Exception
                ErrorText = ex.Message
                Success = False
                Return Nothing
            End Try
        End Function

        ''' <summary>Loads an unencrypted private key in OpenSSH (or PEM) text form.</summary>
        Public Function FromOpenSshPrivateKey(ByVal keyStr As String) As Boolean
            Try
                KeyFile = New PrivateKeyFile(New MemoryStream(Text.Encoding.ASCII.GetBytes(keyStr)))
                Success = True
            Catch ex As Exception
                ErrorText = ex.Message
                KeyFile = Nothing
                Success = False
            End Try
            Return Success
        End Function
    End Class

    Public Class BinData
        Private ReadOnly Data As New MemoryStream()

        Public Function AppendBinary(ByVal bytes As Byte()) As Boolean
            Data.Write(bytes, 0, bytes.Length)
            Return True
        End Function

        Friend Function GetData() As Byte()
            Return Data.ToArray()
        End Function
    End Class

End Namespace
