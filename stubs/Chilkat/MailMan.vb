' Stand-in for the Chilkat library's MailMan and Email classes, written from the calls in
' 003_GarnoRa's BaseExporter (job report mail) and EmailExporter. Mail is sent with
' System.Net.Mail over SMTP.
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Mail

Namespace Chilkat

    Public Class MailMan
        Public Property SmtpHost As String = ""
        Public Property SmtpPort As Integer = 25
        Public Property SmtpUsername As String = ""
        Public Property SmtpPassword As String = ""

        Private ErrorText As String = ""

        ''' <summary>Why the last SendEmail failed, as HTML.</summary>
        Public ReadOnly Property LastErrorHtml As String
            Get
                Return "<html><body><p>" & WebUtility.HtmlEncode(ErrorText) & "</p></body></html>"
            End Get
        End Property

        ''' <summary>Why the last SendEmail failed, as XML.</summary>
        Public ReadOnly Property LastErrorXml As String
            Get
                Return "<error>" & Global.System.Security.SecurityElement.Escape(ErrorText) & "</error>"
            End Get
        End Property

        ''' <summary>The stand-in holds no key, so it never unlocks. No method depends on it.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        ''' <summary>Sends the mail to SmtpHost:SmtpPort, logging in when SmtpUsername is set.</summary>
        Public Function SendEmail(ByVal email As Email) As Boolean
            ErrorText = ""
            Try
                Using message = email.ToMailMessage(),
                      client As New SmtpClient(SmtpHost, SmtpPort)
                    If SmtpUsername <> "" Then client.Credentials = New NetworkCredential(SmtpUsername, SmtpPassword)
                    client.Send(message)
                End Using
                Return True
            Catch ex As Exception
                ErrorText = ex.Message
                If ex.InnerException IsNot Nothing Then ErrorText &= " " & ex.InnerException.Message
                Return False
            End Try
        End Function
    End Class

    Public Class Email
        Public Property Subject As String = ""
        Public Property From As String = ""

        Private BodyText As String = ""
        Private BodyIsHtml As Boolean
        Private ReadOnly Recipients As New List(Of MailAddress)
        ' Attachments as file name and contents, read when they are added.
        Private ReadOnly Attachments As New List(Of KeyValuePair(Of String, Byte()))

        ''' <summary>A plain-text body.</summary>
        Public Property Body As String
            Get
                Return BodyText
            End Get
            Set(ByVal value As String)
                BodyText = value
                BodyIsHtml = False
            End Set
        End Property

        Public Sub SetHtmlBody(ByVal html As String)
            BodyText = html
            BodyIsHtml = True
        End Sub

        Public Function AddTo(ByVal friendlyName As String, ByVal emailAddress As String) As Boolean
            Try
                Recipients.Add(New MailAddress(emailAddress, friendlyName))
                Return True
            Catch ex As Exception
                ' A malformed address is refused here; SendEmail then fails for want of a recipient.
                Return False
            End Try
        End Function

        Public Function AddFileAttachment(ByVal path As String) As Boolean
            If Not File.Exists(path) Then Return False
            Attachments.Add(New KeyValuePair(Of String, Byte())(IO.Path.GetFileName(path), File.ReadAllBytes(path)))
            Return True
        End Function

        ''' <summary>Replaces the attachments with one zip file named zipFilename holding them all.</summary>
        Public Function ZipAttachments(ByVal zipFilename As String) As Boolean
            Using ms As New MemoryStream()
                Using zip As New ZipArchive(ms, ZipArchiveMode.Create, True)
                    For Each a In Attachments
                        Using es = zip.CreateEntry(a.Key).Open()
                            es.Write(a.Value, 0, a.Value.Length)
                        End Using
                    Next
                End Using
                Attachments.Clear()
                Attachments.Add(New KeyValuePair(Of String, Byte())(zipFilename, ms.ToArray()))
            End Using
            Return True
        End Function

        Friend Function ToMailMessage() As MailMessage
            Dim message As New MailMessage()
            message.From = New MailAddress(From)
            For Each r In Recipients
                message.To.Add(r)
            Next
            message.Subject = Subject
            message.Body = BodyText
            message.IsBodyHtml = BodyIsHtml
            For Each a In Attachments
                message.Attachments.Add(New Attachment(New MemoryStream(a.Value), a.Key))
            Next
            Return message
        End Function
    End Class

End Namespace
