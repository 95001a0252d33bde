' Stand-in for Sage 50 Accounts' SageSDOObjects library, as 002_FenriLix and 003_GarnoRa call it;
' not Sage's code. A company is a folder (its ACCDATA folder) holding:
'   COMPANY.DB    the company's data, a SQLite file read through unixODBC's SQLite3 driver
'                 (Debian: unixodbc, libsqliteodbc)
'   VERSION.TXT   line 1 the data version (30 = Sage Accounts 2024), line 2 its name
'   IMAGES\       the stock's web images (STOCK.WEB_IMAGE_FILE)
' The demo company "Stationery & Computer Mart UK" ships as SageDemoData\COMPANY.SQL and
' VERSION.TXT beside this assembly; it is made in any empty folder ending in Demodata\Accdata
' the first time that folder is used, as Sage's own install leaves its demo data there.
Imports System.Data.Odbc

Namespace SageSDOObjects

    Public Class [Shared]

        Friend Const CompanyFileName As String = "COMPANY.DB"
        Friend Const VersionFileName As String = "VERSION.TXT"

        ''' <summary>
        ''' The companies kept under a Sage program folder: every ACCDATA folder up to three levels
        ''' below it that holds a company, with the company's name (SETUP.COMPANY_NAME). The paths
        ''' are written the way SagePath is, so a path given with backslashes gets backslashes back.
        ''' IncludeDemoData False leaves out the demo data (folders ending in Demodata\Accdata).
        ''' </summary>
        Public Shared Function GetCompanyList(ByVal SagePath As String, ByVal IncludeDemoData As Boolean) As DataTable
            Dim Companies As New DataTable("Companies")
            Companies.Columns.Add("CompanyName", GetType(String))
            Companies.Columns.Add("CompanyPath", GetType(String))
            Dim Root As String = NativePath(SagePath)
            If Root = "" OrElse Not Directory.Exists(Root) Then Return Companies

            Dim Separator As String = If(("" & SagePath).Contains("\"), "\", Path.DirectorySeparatorChar.ToString)
            For Each Folder As String In FindAccDataFolders(Root, 3)
                If IncludeDemoData OrElse Not IsDemoFolder(Folder) Then
                    Using Company As OdbcConnection = OpenCompany(Folder, 10)
                        If Company IsNot Nothing Then
                            Using Command As New OdbcCommand("SELECT COMPANY_NAME FROM SETUP", Company)
                                Dim Relative As String = Folder.Substring(Root.TrimEnd(Path.DirectorySeparatorChar).Length + 1)
                                Companies.Rows.Add("" & Command.ExecuteScalar(), SagePath.TrimEnd("\"c, "/"c) & Separator & Relative.Replace(Path.DirectorySeparatorChar.ToString, Separator))
                            End Using
                        End If
                    End Using
                End If
            Next
            Return Companies
        End Function

        ''' <summary>
        ''' The company's data version (line 1 of VERSION.TXT); 0 when the folder holds none.
        ''' </summary>
        Public Shared Function GetDataVersion(ByVal AccDataPath As String) As Integer
            Dim Lines() As String = ReadVersionFile(AccDataPath)
            If Lines Is Nothing OrElse Lines.Length = 0 Then Return 0
            Return CInt(Lines(0).Trim())
        End Function

        ''' <summary>
        ''' The name of the company's data version (line 2 of VERSION.TXT); "" when the folder holds
        ''' none.
        ''' </summary>
        Public Shared Function GetDataVersionName(ByVal AccDataPath As String) As String
            Dim Lines() As String = ReadVersionFile(AccDataPath)
            If Lines Is Nothing OrElse Lines.Length = 0 Then Return ""
            Return If(Lines.Length > 1, Lines(1), Lines(0)).Trim()
        End Function

        Private Shared Function ReadVersionFile(ByVal AccDataPath As String) As String()
            Dim Folder As String = NativePath(AccDataPath)
            If Folder = "" Then Return Nothing
            MakeDemoData(Folder)
            Dim VersionFile As String = Path.Combine(Folder, VersionFileName)
            If Not File.Exists(VersionFile) Then Return Nothing
            Return File.ReadAllLines(VersionFile)
        End Function

        ''' <summary>
        ''' An open connection to the company in AccDataPath, or Nothing when the folder holds no
        ''' company. TimeoutSeconds is how long a statement waits for a lock held by another program.
        ''' </summary>
        Friend Shared Function OpenCompany(ByVal AccDataPath As String, ByVal TimeoutSeconds As Integer) As OdbcConnection
            Dim Folder As String = NativePath(AccDataPath)
            If Folder = "" Then Return Nothing
            MakeDemoData(Folder)
            Dim DataFile As String = Path.Combine(Folder, CompanyFileName)
            If Not File.Exists(DataFile) Then Return Nothing
            Dim Company As New OdbcConnection(ConnectionString(DataFile, False, TimeoutSeconds))
            Company.Open()
            Return Company
        End Function

        ''' <summary>
        ''' A DSN-less connection string for the SQLite3 driver. LongNames stays off, so a column
        ''' comes back under its own name, not "TABLE.COLUMN".
        ''' </summary>
        Private Shared Function ConnectionString(ByVal DataFile As String, ByVal Create As Boolean, ByVal TimeoutSeconds As Integer) As String
            Return "Driver={SQLite3};Database=" & DataFile & ";NoCreat=" & If(Create, "0", "1") & ";Timeout=" & (Math.Max(TimeoutSeconds, 1) * 1000) & ";"
        End Function

        ''' <summary>
        ''' The callers build Windows paths (backslashes); MONO_IOMAP maps them for the framework,
        ''' but the ODBC driver is native code and needs the real path.
        ''' </summary>
        Friend Shared Function NativePath(ByVal SomePath As String) As String
            If SomePath Is Nothing Then Return ""
            If Path.DirectorySeparatorChar = "/"c Then Return SomePath.Replace("\"c, "/"c)
            Return SomePath
        End Function

        ''' <summary>
        ''' The ACCDATA folders at most Depth levels below Folder, in name order.
        ''' </summary>
        Friend Shared Function FindAccDataFolders(ByVal Folder As String, ByVal Depth As Integer) As List(Of String)
            Dim Found As New List(Of String)
            Dim SubFolders() As String = Directory.GetDirectories(Folder)
            Array.Sort(SubFolders, StringComparer.OrdinalIgnoreCase)
            For Each SubFolder As String In SubFolders
                If String.Equals(Path.GetFileName(SubFolder), "ACCDATA", StringComparison.OrdinalIgnoreCase) Then
                    Found.Add(SubFolder)
                ElseIf Depth > 1 Then
                    Found.AddRange(FindAccDataFolders(SubFolder, Depth - 1))
                End If
            Next
            Return Found
        End Function

        Private Shared Function IsDemoFolder(ByVal Folder As String) As Boolean
            Dim Separator As String = Path.DirectorySeparatorChar.ToString
            Return Folder.TrimEnd(Path.DirectorySeparatorChar).EndsWith(Separator & "Demodata" & Separator & "Accdata", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Makes the demo company in an existing Demodata\Accdata folder that holds none yet: runs
        ''' COMPANY.SQL into a new SQLite file, copies VERSION.TXT and writes a blank image into
        ''' IMAGES for each stock web image. The file is built under a temporary name and then moved
        ''' into place, so no program or thread opens a half-made company.
        ''' </summary>
        Private Shared Sub MakeDemoData(ByVal Folder As String)
            If Not IsDemoFolder(Folder) OrElse Not Directory.Exists(Folder) Then Return
            Dim DataFile As String = Path.Combine(Folder, CompanyFileName)
            If File.Exists(DataFile) Then Return
            Dim Template As String = Path.Combine(Path.GetDirectoryName(GetType([Shared]).Assembly.Location), "SageDemoData")
            If Not File.Exists(Path.Combine(Template, "COMPANY.SQL")) Then Return

            SyncLock MakingDemoData
                If File.Exists(DataFile) Then Return
                Dim TempFile As String = DataFile & "." & Guid.NewGuid().ToString("N") & ".tmp"
                Try
                    Using Company As New OdbcConnection(ConnectionString(TempFile, True, 30))
                        Company.Open()
                        ' The driver runs one statement per command inside a transaction. In the
                        ' script each statement ends with ";" at the end of a line, and "--" starts
                        ' a comment line.
                        Using Transaction As OdbcTransaction = Company.BeginTransaction()
                            Dim Statement As New Text.StringBuilder()
                            For Each Line As String In File.ReadAllLines(Path.Combine(Template, "COMPANY.SQL"))
                                If Line.TrimStart().StartsWith("--") Then Continue For
                                Statement.AppendLine(Line)
                                If Line.TrimEnd().EndsWith(";") Then
                                    Using Command As New OdbcCommand(Statement.ToString(), Company, Transaction)
                                        Command.ExecuteNonQuery()
                                    End Using
                                    Statement.Clear()
                                End If
                            Next
                            Transaction.Commit()
                        End Using

                        Dim ImagesFolder As String = Path.Combine(Folder, "IMAGES")
                        Directory.CreateDirectory(ImagesFolder)
                        Using Command As New OdbcCommand("SELECT DISTINCT WEB_IMAGE_FILE FROM STOCK WHERE WEB_IMAGE_FILE <> '' AND WEB_IMAGE_FILE NOT LIKE '%(none)%'", Company)
                            Using Reader As OdbcDataReader = Command.ExecuteReader()
                                While Reader.Read()
                                    WriteBlankImage(Path.Combine(ImagesFolder, Reader.GetString(0)))
                                End While
                            End Using
                        End Using
                    End Using

                    File.Copy(Path.Combine(Template, VersionFileName), Path.Combine(Folder, VersionFileName), True)
                    File.Move(TempFile, DataFile)
                Catch ex As IOException When File.Exists(DataFile)
                    ' Another program made the demo company at the same moment; its copy stays.
                Finally
                    If File.Exists(TempFile) Then File.Delete(TempFile)
                End Try
            End SyncLock
        End Sub

        Private Shared ReadOnly MakingDemoData As New Object()

        Private Shared Sub WriteBlankImage(ByVal ImageFile As String)
            If File.Exists(ImageFile) Then Return
            Dim Format As Imaging.ImageFormat
            Select Case Path.GetExtension(ImageFile).ToLowerInvariant()
                Case ".png" : Format = Imaging.ImageFormat.Png
                Case ".gif" : Format = Imaging.ImageFormat.Gif
                Case ".bmp" : Format = Imaging.ImageFormat.Bmp
                Case Else : Format = Imaging.ImageFormat.Jpeg
            End Select
            Using Blank As New Bitmap(200, 200)
                Using Canvas As Graphics = Graphics.FromImage(Blank)
                    Canvas.Clear(Color.White)
                End Using
                Blank.Save(ImageFile, Format)
            End Using
        End Sub

    End Class

End Namespace
