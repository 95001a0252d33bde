' Stand-in for the vendor's live-update and subscription web services (SOAP 1.1), for running
' and testing GarviVik, FenriLix and GarnoRa on this machine. Not the vendor's server.
'
' Usage: LiveUpdateServer.exe <port> <folder>     (listens on http://127.0.0.1:<port>/)
' The folder holds:
'   <ProductKey>\...        the files of that product, compared and served by GetUpdatedFileList and DownloadFile
'   <ProductKey>.build      the latest build number (GetLatestBuildNumber)
'   <ProductKey>.url        the product's download path, relative to the update site (GetDownloadURL)
'   GarviVik.exe            the updater (UpdateLiveUpdateFiles, DownloadLiveUpdateFiles)
'   anything else           served as is to an HTTP GET of its path (the update site)
' The subscription service has no paid subscriptions: GetExpiryDate answers an empty date.
Imports System.Net
Imports System.Xml.Serialization

''' <summary>
''' Handles requests one at a time in a single loop. A GET is answered with the file at its path
''' under the folder, or 404 if there is none. Any other method is read as a SOAP envelope: the
''' first child of its Body names the operation and holds the parameters in that element's
''' namespace. Each operation yields one result, which WriteResponse wraps in elements named after
''' the operation with Response and Result appended. It writes a DataSet as its XML, a byte array as
''' base64, a Boolean as true or false, and anything else as text. An exception or an unknown
''' operation answers status 500.
''' </summary>
Module Program

    Private Root As String

    Sub Main(ByVal Args() As String)
        Root = System.IO.Path.GetFullPath(Args(1))
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & Args(0) & "/")
        Listener.Start()
        Console.WriteLine("Listening on http://127.0.0.1:" & Args(0) & "/ serving " & Root)
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Try
                If Context.Request.HttpMethod = "GET" Then
                    ServeFile(Context)
                Else
                    AnswerSoap(Context)
                End If
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
                Try
                    Context.Response.StatusCode = 500
                Catch
                End Try
            End Try
            Context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' The full path of a name under the folder, with either separator; Nothing when it leaves the folder.
    ''' </summary>
    Private Function Resolve(ByVal Folder As String, ByVal Name As String) As String
        Dim FullPath As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(Folder, Name.Replace("\"c, "/"c).Trim("/"c)))
        If FullPath.StartsWith(Folder.TrimEnd("/"c) & "/") Then Return FullPath
        Return Nothing
    End Function

    Private Sub ServeFile(ByVal Context As HttpListenerContext)
        Dim FilePath As String = Resolve(Root, Uri.UnescapeDataString(Context.Request.Url.AbsolutePath))
        If FilePath Is Nothing OrElse Not File.Exists(FilePath) Then
            Context.Response.StatusCode = 404
            Return
        End If
        Dim Bytes() As Byte = File.ReadAllBytes(FilePath)
        Context.Response.ContentLength64 = Bytes.Length
        Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
    End Sub

    Private Sub AnswerSoap(ByVal Context As HttpListenerContext)
        Dim Request As New XmlDocument
        Request.Load(Context.Request.InputStream)
        Dim Body As XmlElement = Request.GetElementsByTagName("Body", "http://schemas.xmlsoap.org/soap/envelope/")(0)
        Dim Operation As XmlElement = Body.FirstChild
        Dim ProductKey As String = Param(Operation, "ProductKey")
        Dim Result As Object

        Select Case Operation.LocalName
            Case "GetUpdatedFileList"
                Dim ClientFiles As New DataSet
                CType(ClientFiles, IXmlSerializable).ReadXml(New XmlNodeReader(Operation("ClientFiles", Operation.NamespaceURI)))
                Result = GetUpdatedFileList(ProductKey, ClientFiles)
            Case "DownloadFile"
                Dim FilePath As String = Resolve(ProductFolder(ProductKey), Param(Operation, "FileName"))
                If FilePath Is Nothing Then Throw New ArgumentException("File name outside the product folder")
                Result = File.ReadAllBytes(FilePath)
            Case "GetLatestBuildNumber"
                Result = File.ReadAllText(ProductFolder(ProductKey) & ".build").Trim
            Case "GetDownloadURL"
                Result = File.ReadAllText(ProductFolder(ProductKey) & ".url").Trim
            Case "UpdateLiveUpdateFiles"
                Dim Local As Version = Nothing
                Dim Latest As New Version(FileVersionInfo.GetVersionInfo(Path.Combine(Root, "GarviVik.exe")).FileVersion)
                Result = Not Version.TryParse(Param(Operation, "LocalBuildNumber"), Local) OrElse Latest > Local
            Case "DownloadLiveUpdateFiles"
                Result = File.ReadAllBytes(Path.Combine(Root, "GarviVik.exe"))
            Case "GetExpiryDate"
                Result = ""
            Case Else
                Context.Response.StatusCode = 500
                Return
        End Select

        Console.WriteLine(Operation.LocalName & " " & ProductKey)
        WriteResponse(Context, Operation, Result)
    End Sub

    Private Function Param(ByVal Operation As XmlElement, ByVal Name As String) As String
        Dim Element As XmlElement = Operation(Name, Operation.NamespaceURI)
        If Element Is Nothing Then Return ""
        Return Element.InnerText
    End Function

    Private Function ProductFolder(ByVal ProductKey As String) As String
        Dim Folder As String = Resolve(Root, ProductKey)
        If Folder Is Nothing Then Throw New ArgumentException("Unknown product key")
        Return Folder
    End Function

    ''' <summary>
    ''' The client's Files rows (FileName, FileSize, Version) against the product's folder: a row for
    ''' every file in the folder that the client lacks or that differs in size or version.
    ''' </summary>
    Private Function GetUpdatedFileList(ByVal ProductKey As String, ByVal ClientFiles As DataSet) As DataSet
        Dim Folder As String = ProductFolder(ProductKey)
        Dim Updated As DataSet = ClientFiles.Clone
        Dim ClientTable As DataTable = ClientFiles.Tables("Files")
        For Each FilePath As String In Directory.GetFiles(Folder, "*", SearchOption.AllDirectories)
            Dim Name As String = FilePath.Substring(Folder.Length).Trim("/"c).Replace("/"c, "\"c)
            Dim Size As Long = New FileInfo(FilePath).Length
            Dim FileVersion As String = FileVersionInfo.GetVersionInfo(FilePath).FileVersion
            Dim Same As Boolean = False
            For Each ClientRow As DataRow In ClientTable.Rows
                If String.Compare(ClientRow("FileName").ToString.Replace("/"c, "\"c).Trim("\"c), Name, True) = 0 Then
                    Same = CLng(ClientRow("FileSize")) = Size AndAlso ClientRow("Version").ToString = If(FileVersion, "")
                End If
            Next
            If Not Same Then
                Dim Row As DataRow = Updated.Tables("Files").NewRow
                Row("FileName") = Name
                Row("FileSize") = Size
                If FileVersion IsNot Nothing Then Row("Version") = FileVersion
                Updated.Tables("Files").Rows.Add(Row)
            End If
        Next
        Return Updated
    End Function

    Private Sub WriteResponse(ByVal Context As HttpListenerContext, ByVal Operation As XmlElement, ByVal Result As Object)
        Dim Buffer As New MemoryStream
        Dim Writer As XmlWriter = XmlWriter.Create(Buffer, New XmlWriterSettings With {.Encoding = New System.Text.UTF8Encoding(False)})
        Writer.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/")
        Writer.WriteStartElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/")
        Writer.WriteStartElement(Operation.LocalName & "Response", Operation.NamespaceURI)
        Writer.WriteStartElement(Operation.LocalName & "Result", Operation.NamespaceURI)
        If TypeOf Result Is DataSet Then
            CType(Result, IXmlSerializable).WriteXml(Writer)
        ElseIf TypeOf Result Is Byte() Then
            Writer.WriteBase64(Result, 0, Result.Length)
        ElseIf TypeOf Result Is Boolean Then
            Writer.WriteString(If(Result, "true", "false"))
        Else
            Writer.WriteString(Result)
        End If
        Writer.WriteEndDocument()
        Writer.Flush()
        Context.Response.ContentType = "text/xml; charset=utf-8"
        Context.Response.ContentLength64 = Buffer.Length
        Buffer.WriteTo(Context.Response.OutputStream)
    End Sub

End Module
