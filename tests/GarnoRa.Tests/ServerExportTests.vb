Imports System.Data.Odbc
Imports System.Diagnostics
Imports System.IO.Compression
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

''' <summary>
''' The export jobs that send to servers, each run from the main window's Export tool against a
''' server on 127.0.0.1: MariaDB (database "exporttest", user "exporter"), an ODBC data source
''' (SQLite3 driver), an HTTP server run by the test, the SMTP server on port 25 that keeps mail
''' in /tmp/maildir, vsftpd on port 2121 and sshd on port 2222 (user "exporter"). .ci/run starts
''' the servers. Each test reads back what the server received.
''' </summary>
Public Class ServerExportTests

    Private Const ServerUser As String = "exporter"
    Private Const ServerPassword As String = "exporter-pw"
    Private Const MailFolder As String = "/tmp/maildir"
    Private Const FtpPort As Integer = 2121
    Private Const SftpPort As Integer = 2222
    ''' <summary>A loopback port where no server listens.</summary>
    Private Const DeadPort As Integer = 2999

    ''' <summary>The demo company's customers, as the Sage stand-in holds them.</summary>
    Private Shared ReadOnly Customers As String() = {"HOL001=Holt Office Supplies", "KEN001=Kendal Print Works", "MAR001=Marsh Design Studio", "QUI001=Quill & Co Booksellers"}

    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding("ISO-8859-1")

#Region "Database"

    ''' <summary>
    ''' A database job writes the customers' ACCOUNT_REF, NAME and BALANCE, aliased as the table
    ''' "Customers", into the fields its field map names, keyed on AccountRef. The table held
    ''' HOL001 with an old name and ZZZ999, which Sage lacks; each update mode leaves its own rows.
    ''' </summary>
    <Theory>
    <InlineData(GarnoRa.DatabaseType.MySql, GarnoRa.DatabaseUpdateMode.InsertUpdate, "HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.MySql, GarnoRa.DatabaseUpdateMode.InsertOnly, "HOL001=Old name|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.Odbc, GarnoRa.DatabaseUpdateMode.UpdateOnly, "HOL001=Holt Office Supplies|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.Odbc, GarnoRa.DatabaseUpdateMode.ClearAndFill, "HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers")>
    Public Sub ADatabaseJobWritesTheCustomersInItsUpdateMode(ByVal Type As GarnoRa.DatabaseType, ByVal Mode As GarnoRa.DatabaseUpdateMode, ByVal Expected As String)
        Dim Work As String = NewWorkFolder()
        Using Target As New TargetTable(Type, Work)
            Target.Run("INSERT INTO " & Target.Name & " (AccountRef, CustomerName, Balance) VALUES (?, ?, ?), (?, ?, ?)", "HOL001", "Old name", 1, "ZZZ999", "Not in Sage", 2)
            Assert.Empty(RunExportTool(DatabaseJob(Work, Target, Mode)))
            Assert.Equal(Expected, String.Join("|", Target.Rows("AccountRef, CustomerName")))
            If Mode <> GarnoRa.DatabaseUpdateMode.UpdateOnly Then Assert.Equal({"97.1"}, Target.Rows("Balance", "AccountRef = ?", "KEN001"))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>A field mapped to a column whose name holds a space is written like any other.</summary>
    <Fact>
    Public Sub ADatabaseJobWritesAColumnWhoseNameHoldsASpace()
        Dim Work As String = NewWorkFolder()
        Using Target As New TargetTable(GarnoRa.DatabaseType.MySql, Work)
            Target.Run("ALTER TABLE " & Target.Name & " CHANGE CustomerName `Customer Name` VARCHAR(60)")
            Dim Data = DatabaseJob(Work, Target, GarnoRa.DatabaseUpdateMode.InsertUpdate)
            Data.FieldMapping(1).DbField = "Customer Name"
            Assert.Empty(RunExportTool(Data))
            Assert.Equal("HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers", String.Join("|", Target.Rows("AccountRef, `Customer Name`")))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A row the database refuses (MAR001's name is already another key's, and names are
    ''' unique) is logged with the Sage record and skipped; the other rows are written and the
    ''' job ends "with errors".
    ''' </summary>
    <Fact>
    Public Sub ADatabaseJobLogsAndSkipsARowTheDatabaseRefuses()
        Dim Work As String = NewWorkFolder()
        Using Target As New TargetTable(GarnoRa.DatabaseType.MySql, Work)
            Target.Run("CREATE UNIQUE INDEX UniqueName ON " & Target.Name & " (CustomerName)")
            Target.Run("INSERT INTO " & Target.Name & " (AccountRef, CustomerName, Balance) VALUES (?, ?, ?)", "ZZZ999", "Marsh Design Studio", 2)
            Dim Data = DatabaseJob(Work, Target, GarnoRa.DatabaseUpdateMode.InsertUpdate)
            Assert.Equal({"Export Complete With Errors: Customers to database"}, RunExportTool(Data))
            Assert.Equal("HOL001=Holt Office Supplies|KEN001=Kendal Print Works|QUI001=Quill & Co Booksellers|ZZZ999=Marsh Design Studio", String.Join("|", Target.Rows("AccountRef, CustomerName")))
            Dim Logged = ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Single
            Assert.Contains("Duplicate entry 'Marsh Design Studio'", Logged.ErrorMessage)
            Assert.Contains("ACCOUNT_REF=: MAR001", Logged.ExportData)
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' The connection's command timeout bounds the update of a row that another client holds
    ''' locked (QUI001, the last): after 2 seconds, not the server's lock wait, the row is logged
    ''' with the connector's error and the job ends; the rows before it are written.
    ''' </summary>
    <Fact>
    Public Sub ADatabaseJobGivesUpOnALockedRowAfterItsCommandTimeout()
        Dim Work As String = NewWorkFolder()
        Using Target As New TargetTable(GarnoRa.DatabaseType.MySql, Work)
            Target.Run("INSERT INTO " & Target.Name & " (AccountRef, CustomerName, Balance) VALUES (?, ?, ?)", "QUI001", "Old name", 1)
            Dim Data = DatabaseJob(Work, Target, GarnoRa.DatabaseUpdateMode.InsertUpdate)
            Data.DatabaseConnections(0).CommandTimeout = 2
            Using Locker As New MySqlConnection(TargetTable.MySqlConnectionString)
                Locker.Open()
                Dim Lock = Locker.BeginTransaction
                Using Command As New MySqlCommand("SELECT * FROM " & Target.Name & " WHERE AccountRef = @Ref FOR UPDATE", Locker, Lock)
                    Command.Parameters.AddWithValue("@Ref", "QUI001")
                    Command.ExecuteScalar()
                End Using
                Dim Clock = Stopwatch.StartNew
                Assert.Equal({"Export Complete With Errors: Customers to database"}, RunExportTool(Data))
                Assert.InRange(Clock.Elapsed.TotalSeconds, 2, 15)
                Lock.Rollback()
            End Using
            Assert.Equal("HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio", String.Join("|", Target.Rows("AccountRef, CustomerName", "AccountRef <> ?", "QUI001")))
            Dim Logged = ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Single
            Assert.Equal("Fatal error encountered during command execution.", Logged.ErrorMessage)
            Assert.Contains("ACCOUNT_REF=: QUI001", Logged.ExportData)
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' With no database server answering, opening the connection fails and the export stops with
    ''' that error (the connection is opened outside the per-row error handling).
    ''' </summary>
    <Fact>
    Public Sub ADatabaseJobStopsWhenTheServerDoesNotAnswer()
        Dim Work As String = NewWorkFolder()
        Using Target As New TargetTable(GarnoRa.DatabaseType.MySql, Work)
            Dim Data = DatabaseJob(Work, Target, GarnoRa.DatabaseUpdateMode.InsertUpdate, DeadPort)
            Dim Failure = Assert.Throws(Of MySqlException)(Sub() RunExportTool(Data))
            Assert.Contains("Unable to connect", Failure.Message)
            Assert.Empty(Target.Rows("AccountRef"))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' The demo data file's job turned into a database job: the customers (table alias
    ''' "Customers") to Target in Mode, through the server's Port.
    ''' </summary>
    Private Shared Function DatabaseJob(ByVal Work As String, ByVal Target As TargetTable, ByVal Mode As GarnoRa.DatabaseUpdateMode, Optional ByVal Port As Integer = 3306) As GarnoRa.DataDataSet
        Dim Data = SendingJob(Work, GarnoRa.ExportTo.Database, "Customers to database")
        Dim Connection = Data.DatabaseConnections.AddDatabaseConnectionsRow("Test database", Target.Database, ServerUser, ServerPassword, "127.0.0.1", Target.Type, 15, Port)
        Data.Jobs(0).DbConnectionID = Connection.DbConnectionID
        Dim Table = Data.TableMapping(0)
        Table.ExportAlias = "Customers"
        Table.DbTable = Target.Name
        Table.DatabaseUpdateMode = Mode
        Data.FieldMapping(0).DbField = "AccountRef"
        Data.FieldMapping(0).IncludeInWhereSQL = True
        Data.FieldMapping(1).DbField = "CustomerName"
        Dim Balance = Data.FieldMapping.NewFieldMappingRow
        Balance.TableMappingID = Table.TableMappingID
        Balance.FieldName = "BALANCE"
        Balance.DbField = "Balance"
        Data.FieldMapping.AddFieldMappingRow(Balance)
        Return Data
    End Function

    ''' <summary>
    ''' A table for the customers in the test database: in MariaDB's "exporttest", or in a SQLite
    ''' file reached through the ODBC data source "GarnoRaTest" (kept in an odbc.ini in the work
    ''' folder that ODBCINI names). Dropped at the end.
    ''' </summary>
    Private Class TargetTable
        Implements IDisposable

        Public ReadOnly Type As GarnoRa.DatabaseType
        Public ReadOnly Name As String = "Customers_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Public ReadOnly Database As String

        Public Sub New(ByVal Type As GarnoRa.DatabaseType, ByVal Work As String)
            Me.Type = Type
            If Type = GarnoRa.DatabaseType.MySql Then
                Database = "exporttest"
            Else
                Database = "GarnoRaTest"
                File.WriteAllText(Path.Combine(Work, "odbc.ini"), "[GarnoRaTest]" & vbLf & "Driver=SQLite3" & vbLf & "Database=" & Path.Combine(Work, "Target.db") & vbLf)
                Environment.SetEnvironmentVariable("ODBCINI", Path.Combine(Work, "odbc.ini"))
            End If
            Run("CREATE TABLE " & Name & " (AccountRef VARCHAR(8) NOT NULL PRIMARY KEY, CustomerName VARCHAR(60), Balance DOUBLE)")
        End Sub

        Public Const MySqlConnectionString As String = "Server=127.0.0.1;Port=3306;Database=exporttest;User ID=" & ServerUser & ";Password=" & ServerPassword

        Private Function Open() As IDbConnection
            Dim Connection As IDbConnection
            If Type = GarnoRa.DatabaseType.MySql Then
                Connection = New MySqlConnection(MySqlConnectionString)
            Else
                Connection = New OdbcConnection("DSN=" & Database)
            End If
            Connection.Open()
            Return Connection
        End Function

        ''' <summary>Runs Sql with Values in its "?" placeholders, in order.</summary>
        Public Sub Run(ByVal Sql As String, ParamArray Values() As Object)
            Using Connection = Open(), Command = Connection.CreateCommand
                Command.CommandText = Sql
                AddValues(Command, Values)
                Command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>The rows' values of Columns, each row as "first=second", in key order; Value goes into Where's "?" placeholder.</summary>
        Public Function Rows(ByVal Columns As String, Optional ByVal Where As String = "1=1", Optional ByVal Value As Object = Nothing) As String()
            Dim Result As New List(Of String)
            Using Connection = Open(), Command = Connection.CreateCommand
                Command.CommandText = "SELECT " & Columns & " FROM " & Name & " WHERE " & Where & " ORDER BY AccountRef"
                AddValues(Command, If(Value Is Nothing, {}, {Value}))
                Using Reader = Command.ExecuteReader
                    While Reader.Read
                        Result.Add(String.Join("=", Enumerable.Range(0, Reader.FieldCount).Select(Function(I) Convert.ToString(Reader(I), Globalization.CultureInfo.InvariantCulture))))
                    End While
                End Using
            End Using
            Return Result.ToArray
        End Function

        ''' <summary>Adds Values as the command's parameters: ODBC takes them by position, MySQL by the names @p0, @p1, ... put in the "?" places.</summary>
        Private Sub AddValues(ByVal Command As IDbCommand, ByVal Values() As Object)
            For i As Integer = 0 To Values.Length - 1
                Dim Parameter As IDbDataParameter = Command.CreateParameter
                Parameter.ParameterName = "@p" & i
                Parameter.Value = Values(i)
                Command.Parameters.Add(Parameter)
                If Type = GarnoRa.DatabaseType.MySql Then Command.CommandText = New Regex("\?").Replace(Command.CommandText, "@p" & i, 1)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Run("DROP TABLE " & Name)
        End Sub
    End Class

#End Region

#Region "HTTP"

    ''' <summary>
    ''' Posting one record a request, each customer goes as a form of its fields, the table, the
    ''' key column and PostMode 2.
    ''' </summary>
    <Fact>
    Public Sub HttpPostsOneRequestPerRecord()
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            Assert.Empty(RunExportTool(HttpJob(Work, Server, GarnoRa.HttpPostMode.Individual)))
            Assert.Equal(Customers, Server.Received.Select(Function(R) R.Value("ACCOUNT_REF") & "=" & R.Value("NAME")))
            Assert.All(Server.Received, Sub(R) Assert.Equal("SALES_LEDGER|ACCOUNT_REF|2", R.Value("SageTable") & "|" & R.Value("KeyColumn") & "|" & R.Value("PostMode")))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Posting all records in one request, the form names the tables, each table's record count,
    ''' columns and key column, and each value by table, column and row number.
    ''' </summary>
    <Fact>
    Public Sub HttpPostsAllRecordsInOneRequest()
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            Assert.Empty(RunExportTool(HttpJob(Work, Server, GarnoRa.HttpPostMode.PostAllRecordsInOneHttpPost)))
            Dim Posted = Server.Received.Single
            Assert.Equal("4|SALES_LEDGER|4|ACCOUNT_REF,NAME|ACCOUNT_REF", String.Join("|", {"PostMode", "TableNames", "SALES_LEDGER_RecordCount", "SALES_LEDGER_ColumnNames", "SALES_LEDGER_KeyColumn"}.Select(Function(Name) Posted.Value(Name))))
            Assert.Equal(Customers, Enumerable.Range(0, 4).Select(Function(I) Posted.Value("SALES_LEDGER_ACCOUNT_REF_" & I) & "=" & Posted.Value("SALES_LEDGER_NAME_" & I)))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' The upload modes send the job's data as an XML file (with a PrimaryKeys table): plain, in
    ''' a zip file, or gzipped.
    ''' </summary>
    <Theory>
    <InlineData(GarnoRa.HttpPostMode.UploadXmlFile, "Demo Jobs-Customers to web.xml")>
    <InlineData(GarnoRa.HttpPostMode.Zipped, "Demo Jobs-Customers to web.zip")>
    <InlineData(GarnoRa.HttpPostMode.DotNetComppressed, "Demo Jobs-Customers to web.gz")>
    Public Sub HttpUploadsTheDataAsAnXmlFile(ByVal Mode As GarnoRa.HttpPostMode, ByVal FileName As String)
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            Assert.Empty(RunExportTool(HttpJob(Work, Server, Mode)))
            Dim Posted = Server.Received.Single
            Assert.Equal("1", Posted.Value("PostMode"))
            Dim Upload = Posted.Parts.Single(Function(P) P.Name = "SageData")
            Assert.Equal(FileName, Upload.FileName)
            Dim Xml As Byte() = Upload.Data
            If Mode = GarnoRa.HttpPostMode.Zipped Then
                Using Archive As New ZipArchive(New MemoryStream(Xml)), Entry = Archive.Entries.Single.Open, Unzipped As New MemoryStream
                    Assert.Equal("Demo Jobs-Customers to web.xml", Archive.Entries.Single.Name)
                    Entry.CopyTo(Unzipped)
                    Xml = Unzipped.ToArray
                End Using
            ElseIf Mode = GarnoRa.HttpPostMode.DotNetComppressed Then
                Using Gzip As New GZipStream(New MemoryStream(Xml), CompressionMode.Decompress), Unzipped As New MemoryStream
                    Gzip.CopyTo(Unzipped)
                    Xml = Unzipped.ToArray
                End Using
            End If
            Dim SageData = XDocument.Load(New MemoryStream(Xml)).Root
            Assert.Equal(Customers, SageData.Elements("SALES_LEDGER").Select(Function(E) E.Attribute("ACCOUNT_REF").Value & "=" & E.Attribute("NAME").Value))
            If Mode <> GarnoRa.HttpPostMode.DotNetComppressed Then Assert.Equal("SALES_LEDGER=ACCOUNT_REF", String.Join("|", SageData.Elements("PrimaryKeys").Select(Function(E) E.Element("Table").Value & "=" & E.Element("KeyColumn").Value)))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' With the error response option the server's ExportErrors XML is read: posting one record a
    ''' request, each remote error is logged; uploading, the remote errors become the job's
    ''' errors. The display option shows the server's page after an upload.
    ''' </summary>
    <Fact>
    Public Sub HttpReadsTheServersErrorsAndShowsItsResponse()
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            ' The server reports its errors as the ExportErrors data set writes them with .NET's
            ' WriteXml (Mono's leaves out the declaration).
            Dim Remote As New GarnoRa.ExportErrors
            Remote.ErrorLogs.AddErrorLogsRow("Refused", "Customer on stop", "", False, "")
            Server.Answer = "<?xml version=""1.0"" standalone=""yes""?>" & vbCrLf & Remote.GetXml
            Dim Data = HttpJob(Work, Server, GarnoRa.HttpPostMode.Individual)
            Data.Jobs(0).UseHttpErrorResponse = True
            Assert.Equal({"Export Complete With Errors: Customers to web"}, RunExportTool(Data))
            Assert.Equal(Enumerable.Repeat("Remote Http Error: Refused: Customer on stop", 4), ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Select(Function(E) E.ErrorTitle & ": " & E.ErrorMessage))

            Data.Jobs(0).HttpPostMode = GarnoRa.HttpPostMode.UploadXmlFile
            Data.Jobs(0).HttpDisplayResponse = True
            Assert.Equal({"Export Complete With Errors: Customers to web", "Http Response: Customers to web"}, RunExportTool(Data))
            Assert.Equal({"Remote Http Error: Refused: Customer on stop"}, ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Select(Function(E) E.ErrorTitle & ": " & E.ErrorMessage))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' An error status from the server, or no server at all, is logged and shown as an HTML
    ''' error.
    ''' </summary>
    <Fact>
    Public Sub HttpShowsAnErrorStatusOrAServerThatDoesNotAnswer()
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            Server.Status = 500
            Server.Answer = "<html><body>Database offline</body></html>"
            Dim Data = HttpJob(Work, Server, GarnoRa.HttpPostMode.PostAllRecordsInOneHttpPost)
            Assert.Equal({"Export Complete With Errors: Customers to web", "500:HTTP/1.1 500 Internal Server Error"}, RunExportTool(Data))
            Dim Logged = ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Single
            Assert.True(Logged.IsHtml)
            Assert.Equal(Server.Answer, Logged.ErrorMessage)
        End Using
        Dim Nobody = HttpJob(Work, Nothing, GarnoRa.HttpPostMode.PostAllRecordsInOneHttpPost)
        Assert.Equal({"Export Complete With Errors: Customers to web", "Http Error"}, RunExportTool(Nobody))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>The demo job turned to post the customers to Server (Nothing: a port where none listens).</summary>
    Private Shared Function HttpJob(ByVal Work As String, ByVal Server As WebServer, ByVal Mode As GarnoRa.HttpPostMode) As GarnoRa.DataDataSet
        Dim Data = SendingJob(Work, GarnoRa.ExportTo.URL, "Customers to web")
        Data.Jobs(0).HttpUrl = If(Server Is Nothing, "http://127.0.0.1:" & DeadPort & "/export/", Server.Url)
        Data.Jobs(0).HttpPostMode = Mode
        Return Data
    End Function

    ''' <summary>
    ''' An HTTP server on a free loopback port that keeps each request's form and answers every
    ''' request with Status and Answer.
    ''' </summary>
    Private Class WebServer
        Implements IDisposable

        Public ReadOnly Url As String
        Public ReadOnly Received As New List(Of PostedForm)
        Public Property Status As Integer = 200
        Public Property Answer As String = "<html><body>Thank you</body></html>"
        Private ReadOnly Listener As New HttpListener
        Private ReadOnly Worker As Threading.Thread

        Public Sub New()
            Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
            Probe.Start()
            Url = "http://127.0.0.1:" & CType(Probe.LocalEndpoint, IPEndPoint).Port & "/export/"
            Probe.Stop()
            Listener.Prefixes.Add(Url)
            Listener.Start()
            Worker = New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            Worker.Start()
        End Sub

        Private Sub Serve()
            While Listener.IsListening
                Dim Context As HttpListenerContext
                Try
                    Context = Listener.GetContext
                Catch ex As Exception
                    Return
                End Try
                Using Body As New MemoryStream
                    Context.Request.InputStream.CopyTo(Body)
                    SyncLock Received
                        Received.Add(New PostedForm(Context.Request.ContentType, Body.ToArray))
                    End SyncLock
                End Using
                Dim Reply = Encoding.UTF8.GetBytes(Answer)
                Context.Response.StatusCode = Status
                Context.Response.ContentType = "text/html; charset=utf-8"
                Context.Response.ContentLength64 = Reply.Length
                Context.Response.OutputStream.Write(Reply, 0, Reply.Length)
                Context.Response.Close()
            End While
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Listener.Close()
            Worker.Join(5000)
        End Sub
    End Class

    ''' <summary>A posted form: its fields, and its files when it was a multipart upload.</summary>
    Private Class PostedForm
        Public ReadOnly Parts As New List(Of Part)

        Public Sub New(ByVal ContentType As String, ByVal Body As Byte())
            If ContentType.StartsWith("multipart/") Then
                Parts = ReadParts("Content-Type: " & ContentType & vbCrLf & vbCrLf & Latin1.GetString(Body), vbCrLf)
            Else
                For Each Field In Encoding.UTF8.GetString(Body).Split("&"c)
                    Dim NameAndValue = Field.Split({"="c}, 2)
                    Parts.Add(New Part With {.Name = WebUtility.UrlDecode(NameAndValue(0)), .Data = Encoding.UTF8.GetBytes(WebUtility.UrlDecode(NameAndValue(1)))})
                Next
            End If
        End Sub

        Public Function Value(ByVal Name As String) As String
            Return Encoding.UTF8.GetString(Parts.Single(Function(P) P.Name = Name).Data)
        End Function
    End Class

    ''' <summary>A form field, a mail's part or an attached file.</summary>
    Private Class Part
        Public Name As String = ""
        Public FileName As String = ""
        Public Data As Byte()
    End Class

    ''' <summary>
    ''' The leaf parts of a MIME entity (headers, an empty line, the body; each character one
    ''' byte) whose lines end in NewLine. Multiparts are opened; base64 bodies decoded.
    ''' </summary>
    Private Shared Function ReadParts(ByVal Entity As String, ByVal NewLine As String) As List(Of Part)
        Dim HeaderEnd = Entity.IndexOf(NewLine & NewLine)
        Dim Headers = Regex.Replace(Entity.Substring(0, HeaderEnd), NewLine & "[ \t]+", " ")
        Dim Body = Entity.Substring(HeaderEnd + 2 * NewLine.Length)
        Dim Header = Function(Name As String) Regex.Match(Headers, "^" & Name & ":(.*)$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).Groups(1).Value.Trim
        Dim Parameter = Function(Text As String, Name As String) Regex.Match(Text, "(?:^|;)\s*" & Name & "=""?([^"";]*)""?", RegexOptions.IgnoreCase).Groups(1).Value
        Dim ContentType As String = Header("Content-Type")
        Dim Result As New List(Of Part)
        If ContentType.StartsWith("multipart/", StringComparison.OrdinalIgnoreCase) Then
            Dim Pieces = Body.Split({"--" & Parameter(ContentType, "boundary")}, StringSplitOptions.None)
            For Each Piece In Pieces.Skip(1).Take(Pieces.Length - 2)
                Result.AddRange(ReadParts(Piece.Substring(NewLine.Length, Piece.Length - 2 * NewLine.Length), NewLine))
            Next
            Return Result
        End If
        Dim Disposition As String = Header("Content-Disposition")
        Dim Found As New Part With {.Name = Parameter(Disposition, "name"), .FileName = Parameter(Disposition, "filename")}
        If Found.FileName = "" Then Found.FileName = Parameter(ContentType, "name")
        Found.Data = If(Header("Content-Transfer-Encoding").ToLower = "base64", Convert.FromBase64String(Body), Latin1.GetBytes(Body))
        Result.Add(Found)
        Return Result
    End Function

#End Region

#Region "E-mail"

    ''' <summary>
    ''' An e-mail job mails the customers to the job's recipient through the job's SMTP server,
    ''' as a CSV or XML attachment, or zipped into Sage_Data.zip.
    ''' </summary>
    <Theory>
    <InlineData("CSV", False)>
    <InlineData("Xml", True)>
    Public Sub EmailSendsTheDataAsAnAttachment(ByVal Format As String, ByVal Zipped As Boolean)
        Dim Work As String = NewWorkFolder()
        Dim Data = EmailJob(Work, "127.0.0.1")
        Data.Jobs(0).FileFormat = Format
        Data.Jobs(0).UploadAsZip = Zipped
        Assert.Empty(RunExportTool(Data))
        Dim Mail = Received(Data.Jobs(0).SmtpTo).Single
        Dim AttachedName As String = "Demo Jobs-Customers by mail-SALES_LEDGER." & Format.ToLower
        Dim Attached = Mail.Where(Function(P) P.FileName <> "").Single
        Dim Contents As Byte() = Attached.Data
        If Zipped Then
            Assert.Equal("Sage_Data.zip", Attached.FileName)
            Using Archive As New ZipArchive(New MemoryStream(Attached.Data)), Unzipped As New MemoryStream
                Assert.Equal(AttachedName, Archive.Entries.Single.Name)
                Archive.Entries.Single.Open.CopyTo(Unzipped)
                Contents = Unzipped.ToArray
            End Using
        Else
            Assert.Equal(AttachedName, Attached.FileName)
        End If
        Dim Text As String = Encoding.UTF8.GetString(Contents)
        If Format = "CSV" Then
            Assert.Contains("KEN001,Kendal Print Works", Text)
        Else
            Assert.Equal(Customers, XDocument.Parse(Text.TrimStart(ChrW(&HFEFF))).Root.Elements("SALES_LEDGER").Select(Function(E) E.Attribute("ACCOUNT_REF").Value & "=" & E.Attribute("NAME").Value))
        End If
        Assert.Contains("The customers, as asked.", String.Concat(Mail.Where(Function(P) P.FileName = "").Select(Function(P) Latin1.GetString(P.Data))))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>With no SMTP server answering, the failed send is logged and shown.</summary>
    <Fact>
    Public Sub EmailShowsAServerThatDoesNotAnswer()
        Dim Work As String = NewWorkFolder()
        Dim Data = EmailJob(Work, "127.0.0.2")
        Assert.Equal({"Export Complete With Errors: Customers by mail", "Send Mail Failed"}, RunExportTool(Data))
        Assert.Equal("Send Mail Failed", ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Single.ErrorTitle)
        Assert.Empty(Received(Data.Jobs(0).SmtpTo))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>The demo job turned to mail the customers through the SMTP server at Host (port 25) to a new address.</summary>
    Private Shared Function EmailJob(ByVal Work As String, ByVal Host As String) As GarnoRa.DataDataSet
        Dim Data = SendingJob(Work, GarnoRa.ExportTo.Email, "Customers by mail")
        Dim Job = Data.Jobs(0)
        Job.SmtpServer = Host
        Job.SmtpUser = ""
        Job.SmtpPassword = ""
        Job.SmtpFrom = "exporter@localhost"
        Job.SmtpTo = "accounts-" & Guid.NewGuid.ToString("N") & "@localhost"
        Job.EmailSubject = "Customers"
        Job.EmailBody = "The customers, as asked."
        Return Data
    End Function

    ''' <summary>The parts (text bodies and attachments) of each mail the SMTP server kept for Recipient.</summary>
    Private Shared Function Received(ByVal Recipient As String) As List(Of List(Of Part))
        Dim Mails As New List(Of List(Of Part))
        For Each MailFile In Directory.GetFiles(Path.Combine(MailFolder, "new"))
            Dim Mail As String = File.ReadAllText(MailFile, Latin1).Replace(vbCrLf, vbLf)
            If Mail.Contains(Recipient) Then Mails.Add(ReadParts(Mail, vbLf))
        Next
        Return Mails
    End Function

#End Region

#Region "FTP and SFTP"

    ''' <summary>
    ''' An FTP job uploads the customers as a CSV file, or zipped into Sage_Data.zip, to the job's
    ''' folder on the job's FTP or SFTP server.
    ''' </summary>
    <Theory>
    <InlineData("FTP", False)>
    <InlineData("SFTP", True)>
    Public Sub FtpUploadsTheDataToTheServersFolder(ByVal FtpType As String, ByVal Zipped As Boolean)
        Dim Work As String = NewWorkFolder()
        Dim Folder As String = NewFtpFolder()
        Dim Data = FtpJob(Work, FtpType, Folder)
        Data.Jobs(0).FileFormat = "CSV"
        Data.Jobs(0).UploadAsZip = Zipped
        Assert.Empty(RunExportTool(Data))
        Dim CsvName As String = "Demo Jobs-Customers by FTP-SALES_LEDGER.csv"
        Dim Csv As Byte()
        If Zipped Then
            Assert.Equal({"Sage_Data.zip"}, FtpFiles(Folder))
            Using Archive As New ZipArchive(New MemoryStream(FtpDownload(Folder & "/Sage_Data.zip"))), Unzipped As New MemoryStream
                Assert.Equal(CsvName, Archive.Entries.Single.Name)
                Archive.Entries.Single.Open.CopyTo(Unzipped)
                Csv = Unzipped.ToArray
            End Using
        Else
            Assert.Equal({CsvName}, FtpFiles(Folder))
            Csv = FtpDownload(Folder & "/" & CsvName)
        End If
        Assert.Contains("QUI001,Quill & Co Booksellers", Encoding.UTF8.GetString(Csv))
        DeleteFtpFolder(Folder)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>With no FTP or SFTP server answering, the failed connection is logged and shown, and the job cancelled.</summary>
    <Theory>
    <InlineData("FTP")>
    <InlineData("SFTP")>
    Public Sub FtpShowsAServerThatDoesNotAnswer(ByVal FtpType As String)
        Dim Work As String = NewWorkFolder()
        Dim Data = FtpJob(Work, FtpType, "nowhere")
        Data.FTPServers(0).Port = DeadPort
        Assert.Equal({"Ftp Error"}, RunExportTool(Data))
        Assert.Equal("Ftp Error", ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Single.ErrorTitle)
        Assert.Equal("Never", GarnoRa.SharedCode.AppDataSet.Jobs(0).LastExported)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>A zip file that cannot be written is logged as a "Zip Error" carrying the zip's own error, and nothing is uploaded.</summary>
    <Fact>
    Public Sub FtpLogsAZipThatCannotBeWritten()
        Dim Work As String = NewWorkFolder()
        Dim Folder As String = NewFtpFolder()
        Dim Data = FtpJob(Work, "FTP", Folder)
        Data.Jobs(0).UploadAsZip = True
        ' A folder where the zip file should go.
        Dim Blocker As String = Path.Combine(Path.GetTempPath, "Sage_Data.zip")
        File.Delete(Blocker)
        Directory.CreateDirectory(Blocker)
        Try
            Assert.Equal({"Export Complete With Errors: Customers by FTP"}, RunExportTool(Data))
        Finally
            Directory.Delete(Blocker)
        End Try
        Dim Logged = ErrorLog(Data.Jobs(0).JobID).ErrorLogs.Single
        Assert.Equal("Zip Error", Logged.ErrorTitle)
        Assert.True(Logged.IsHtml)
        Assert.Contains("Sage_Data.zip", Logged.ErrorMessage)
        Assert.Empty(FtpFiles(Folder))
        DeleteFtpFolder(Folder)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>The demo job turned to upload the customers to Folder on the FTP or SFTP server.</summary>
    Private Shared Function FtpJob(ByVal Work As String, ByVal FtpType As String, ByVal Folder As String) As GarnoRa.DataDataSet
        Dim Data = SendingJob(Work, GarnoRa.ExportTo.FTP, "Customers by FTP")
        AddFtpServer(Data, FtpType)
        Data.Jobs(0).FtpDirectory = Folder
        Return Data
    End Function

    ''' <summary>The test server (FTP or SFTP) as the job's FTP connection.</summary>
    Private Shared Sub AddFtpServer(ByVal Data As GarnoRa.DataDataSet, ByVal FtpType As String)
        Dim Server = Data.FTPServers.AddFTPServersRow("Test server", "127.0.0.1", ServerUser, ServerPassword, True, FtpType, "", If(FtpType = "SFTP", SftpPort, FtpPort))
        Data.Jobs(0).FTPConnectionID = Server.FTPConnectionID
    End Sub

    ''' <summary>
    ''' A new folder in the FTP user's home folder, which is also the SFTP login folder; both
    ''' servers take its name relative to it.
    ''' </summary>
    Private Shared Function NewFtpFolder() As String
        Dim Folder As String = "garnora-" & Guid.NewGuid.ToString("N").Substring(0, 8)
        FtpCommand(WebRequestMethods.Ftp.MakeDirectory, Folder).Dispose()
        Return Folder
    End Function

    ''' <summary>Deletes the FTP folder with everything in it.</summary>
    Private Shared Sub DeleteFtpFolder(ByVal Folder As String)
        For Each Name In FtpFiles(Folder)
            Try
                FtpCommand(WebRequestMethods.Ftp.DeleteFile, Folder & "/" & Name).Dispose()
            Catch NotAFile As WebException
                DeleteFtpFolder(Folder & "/" & Name)
            End Try
        Next
        FtpCommand(WebRequestMethods.Ftp.RemoveDirectory, Folder).Dispose()
    End Sub

    Private Shared Function FtpCommand(ByVal Method As String, ByVal RemotePath As String) As FtpWebResponse
        Dim Request = CType(WebRequest.Create("ftp://127.0.0.1:" & FtpPort & "/" & RemotePath), FtpWebRequest)
        Request.Method = Method
        Request.Credentials = New NetworkCredential(ServerUser, ServerPassword)
        Request.UsePassive = True
        Request.UseBinary = True
        Request.KeepAlive = False
        Request.Proxy = Nothing
        Return CType(Request.GetResponse, FtpWebResponse)
    End Function

    ''' <summary>The names of the files in the FTP folder, in order.</summary>
    Private Shared Function FtpFiles(ByVal Folder As String) As String()
        Using Response = FtpCommand(WebRequestMethods.Ftp.ListDirectory, Folder & "/"), Reader As New StreamReader(Response.GetResponseStream)
            Return Reader.ReadToEnd.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(Name) Name.Substring(Name.LastIndexOf("/"c) + 1)).OrderBy(Function(Name) Name, StringComparer.Ordinal).ToArray
        End Using
    End Function

    Private Shared Function FtpDownload(ByVal RemotePath As String) As Byte()
        Using Response = FtpCommand(WebRequestMethods.Ftp.DownloadFile, RemotePath), Contents As New MemoryStream
            Response.GetResponseStream.CopyTo(Contents)
            Return Contents.ToArray
        End Using
    End Function

#End Region

#Region "Product images"

    ''' <summary>
    ''' A product image job posts each web image of the published stock as the upload
    ''' "ImageFile" with the job's page login: shrunk to the job's width, or the file itself
    ''' when the job sets no limit and full quality.
    ''' </summary>
    <Theory>
    <InlineData(120)>
    <InlineData(0)>
    Public Sub ProductImagesArePostedOneARequest(ByVal MaxWidth As Integer)
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            Dim Data = SendingJob(Work, GarnoRa.ExportTo.URL, "Images to web")
            Dim Job = Data.Jobs(0)
            Job.JobType = GarnoRa.JobType.PublishProductImages
            Job.HttpUrl = Server.Url
            Job.HttpUsername = "shop"
            Job.HttpPassword = "shop-pw"
            Job.MaxImageWidth = MaxWidth
            Job.ImgCompressionLevel = If(MaxWidth = 0, 100, 80)
            Assert.Empty(RunExportTool(Data))
            Assert.Equal({"ink-colour.jpg", "paper.jpg", "pen-black.png"}, Server.Received.Select(Function(R) R.Parts.Single(Function(P) P.Name = "ImageFile").FileName).OrderBy(Function(Name) Name))
            For Each Posted In Server.Received
                Assert.Equal("shop|shop-pw", Posted.Value("PageUsername") & "|" & Posted.Value("PagePassword"))
                Dim Image = Posted.Parts.Single(Function(P) P.Name = "ImageFile")
                If MaxWidth = 0 Then
                    Assert.Equal(File.ReadAllBytes(Path.Combine(DemoCompanyPath, "IMAGES", Image.FileName)), Image.Data)
                Else
                    Using Picture As New Drawing.Bitmap(New MemoryStream(Image.Data))
                        Assert.Equal(New Drawing.Size(120, 120), Picture.Size)
                    End Using
                End If
            Next
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>An image that the server refuses is logged against its products, and the job ends with errors.</summary>
    <Fact>
    Public Sub ProductImagesThatTheServerRefusesAreLogged()
        Dim Work As String = NewWorkFolder()
        Using Server As New WebServer
            Server.Status = 500
            Dim Data = SendingJob(Work, GarnoRa.ExportTo.URL, "Images to web")
            Data.Jobs(0).JobType = GarnoRa.JobType.PublishProductImages
            Data.Jobs(0).HttpUrl = Server.Url
            Assert.Equal({"Export Complete With Errors: Images to web"}, RunExportTool(Data))
            Assert.Equal(3, Server.Received.Count)
            Assert.Contains("500", ErrorLog(Data.Jobs(0).JobID).ErrorLogs.First.ErrorMessage)
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Over FTP or SFTP, each web image goes to the job's folder as it is (no limit, full
    ''' quality) and, shrunk, to each thumbnail folder.
    ''' </summary>
    <Theory>
    <InlineData("FTP")>
    <InlineData("SFTP")>
    Public Sub ProductImagesAreUploadedWithTheirThumbnails(ByVal FtpType As String)
        Dim Work As String = NewWorkFolder()
        Dim Folder As String = NewFtpFolder()
        FtpCommand(WebRequestMethods.Ftp.MakeDirectory, Folder & "/thumbs").Dispose()
        Dim Data = SendingJob(Work, GarnoRa.ExportTo.FTP, "Images by FTP")
        Dim Job = Data.Jobs(0)
        Job.JobType = GarnoRa.JobType.PublishProductImages
        AddFtpServer(Data, FtpType)
        Job.FtpDirectory = Folder
        Job.MaxImageWidth = 0
        Job.ImgCompressionLevel = 100
        Data.ImageThumbnails.AddImageThumbnailsRow(Job, Folder & "/thumbs", 50, 80, 0)
        Assert.Empty(RunExportTool(Data))
        Dim Images = {"ink-colour.jpg", "paper.jpg", "pen-black.png"}
        Assert.Equal(Images.Concat({"thumbs"}), FtpFiles(Folder))
        Assert.Equal(Images, FtpFiles(Folder & "/thumbs"))
        For Each Image In Images
            Assert.Equal(File.ReadAllBytes(Path.Combine(DemoCompanyPath, "IMAGES", Image)), FtpDownload(Folder & "/" & Image))
            Using Picture As New Drawing.Bitmap(New MemoryStream(FtpDownload(Folder & "/thumbs/" & Image)))
                Assert.Equal(New Drawing.Size(50, 50), Picture.Size)
            End Using
        Next
        DeleteFtpFolder(Folder)
        Directory.Delete(Work, True)
    End Sub

#End Region

#Region "Notification e-mail"

    ''' <summary>
    ''' After a job the program mails its report (job, last export, errors, scheduled or not)
    ''' through the SMTP server of its settings: always, or only when the job logged errors.
    ''' </summary>
    <Theory>
    <InlineData(GarnoRa.NotificationReport.Always, True, 1)>
    <InlineData(GarnoRa.NotificationReport.OnError, True, 0)>
    <InlineData(GarnoRa.NotificationReport.OnError, False, 1)>
    Public Sub AJobsReportIsMailedAsTheNotificationsSettingSays(ByVal Notifications As GarnoRa.NotificationReport, ByVal JobSucceeds As Boolean, ByVal Mails As Integer)
        Dim Work As String = NewWorkFolder()
        Dim Data = UseDemoDataFile(Work)
        Data.Jobs(0).ShowExportPreview = False
        If Not JobSucceeds Then Data.Jobs(0).SaveIn = Path.Combine(Work, "missing")
        Dim Settings = GarnoRa.My.MySettings.Default
        Dim Recipient As String = "reports-" & Guid.NewGuid.ToString("N") & "@localhost"
        Dim Saved = {Settings.Notifications, Settings.SmtpServer, Settings.SmtpPort, Settings.ToEmail, Settings.FromEmail}
        Settings.Notifications = Notifications
        Settings.SmtpServer = "127.0.0.1"
        Settings.SmtpPort = "25"
        Settings.ToEmail = Recipient
        Settings.FromEmail = "exporter@localhost"
        Try
            RunExportTool(Data)
        Finally
            Settings.Notifications = Saved(0)
            Settings.SmtpServer = Saved(1)
            Settings.SmtpPort = Saved(2)
            Settings.ToEmail = Saved(3)
            Settings.FromEmail = Saved(4)
        End Try
        Dim Sent = Received(Recipient)
        Assert.Equal(Mails, Sent.Count)
        If Mails = 1 Then
            Dim Report As String = Latin1.GetString(Sent(0).Single.Data)
            Assert.Contains("Customers to CSV (ID " & Data.Jobs(0).JobID & ")", Report)
            Assert.Contains("<td><b>Errors</b></td><td>" & If(JobSucceeds, 0, 1) & "</td>", Report)
            Assert.Contains("<td><b>Scheduled run</b></td><td>No</td>", Report)
        End If
        Directory.Delete(Work, True)
    End Sub

#End Region

#Region "Running a job"

    ''' <summary>
    ''' The demo data (UseDemoDataFile) with its job renamed and turned to ExportTo, without a
    ''' preview.
    ''' </summary>
    Private Shared Function SendingJob(ByVal Work As String, ByVal ExportTo As GarnoRa.ExportTo, ByVal JobName As String) As GarnoRa.DataDataSet
        Dim Data = UseDemoDataFile(Work)
        Dim Job = Data.Jobs(0)
        Job.JobName = JobName
        Job.ExportTo = ExportTo
        Job.ShowExportPreview = False
        Return Data
    End Function

    ''' <summary>
    ''' Writes Data to the data file, opens the main window on it, selects the first job and clicks
    ''' the Export tool, as a user does. Returns the texts of the message boxes (each answered with
    ''' OK), then the titles of the error and response windows the export showed (each closed).
    ''' </summary>
    Private Shared Function RunExportTool(ByVal Data As GarnoRa.DataDataSet) As List(Of String)
        Data.WriteXml(GarnoRa.My.MySettings.Default.DataFilePath)
        GiveLicence()
        GarnoRa.SharedCode.AppDataSet = New GarnoRa.DataDataSet
        ' A job left in the monitor by an earlier failed run would never start.
        GarnoRa.SharedCode.JobMonitor.Progress.Clear()
        Dim Shown As New List(Of String)
        Using Boxes As New MessageBoxAnswerer, Closer As New WindowCloser("ErrorViewer", "HtmlErrorViewer")
            Dim Main As GarnoRa.Form1 = NewMainWindow()
            Try
                Main.Show()
                Application.DoEvents()
                Main.TreeView1.GetNodeByKey("Job_" & Data.Jobs(0).JobID).Selected = True
                Application.DoEvents()
                UserActions.ClickTool(Main, "Export")
                Application.DoEvents()
            Finally
                Closer.CloseRemaining()
                Main.Close()
                Main.Dispose()
            End Try
            Shown.AddRange(Boxes.Texts)
            Shown.AddRange(Closer.Titles)
        End Using
        Return Shown
    End Function

    ''' <summary>The errors the last run of the job logged, as the program's error log viewer loads them.</summary>
    Private Shared Function ErrorLog(ByVal JobID As Integer) As GarnoRa.ExportErrors
        Return GarnoRa.SharedCode.LoadErrorLog(JobID)
    End Function

    ''' <summary>
    ''' While it lives, closes every window of the named form classes that the program opens in
    ''' this process, keeping their titles.
    ''' </summary>
    Private Class WindowCloser
        Implements IDisposable

        Public ReadOnly Titles As New List(Of String)
        Private ReadOnly Names As String()
        Private ReadOnly Closed As New List(Of Form)
        Private Running As Boolean = True
        Private ReadOnly Watcher As Threading.Thread

        Public Sub New(ParamArray Names() As String)
            Me.Names = Names
            Watcher = New Threading.Thread(AddressOf Watch) With {.IsBackground = True}
            Watcher.Start()
        End Sub

        Private Sub Watch()
            While Running
                Threading.Thread.Sleep(100)
                Close(Sub(Window) Window.BeginInvoke(New Action(AddressOf Window.Close)))
            End While
        End Sub

        Private Sub Close(ByVal Closing As Action(Of Form))
            SyncLock Titles
                For Each Window As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Names.Contains(Window.GetType.Name) AndAlso Not Closed.Contains(Window) Then
                        Closed.Add(Window)
                        Titles.Add(Window.Text)
                        Closing(Window)
                    End If
                Next
            End SyncLock
        End Sub

        ''' <summary>
        ''' Closes, on the calling (window) thread, the windows still open: those shown without
        ''' waiting, and those whose closing has not run yet.
        ''' </summary>
        Public Sub CloseRemaining()
            Close(Sub(Window)
                  End Sub)
            SyncLock Titles
                For Each Window As Form In Closed
                    If Not Window.IsDisposed Then Window.Close()
                Next
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Running = False
            Watcher.Join()
        End Sub
    End Class

#End Region

End Class
