Imports System.Data.Odbc
Imports System.Net
Imports System.Text
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

''' <summary>
''' The export jobs that send to servers, each run from the main window's Export tool against a
''' server on 127.0.0.1: MariaDB (database "exporttest", user "exporter"), an ODBC data source
''' (SQLite3 driver), an HTTP server run by the test, the SMTP server that keeps mail in
''' /tmp/maildir, vsftpd on port 2121 and sshd on port 2222 (user "exporter"). .ci/run starts the
''' servers. Each test reads back what the server received.
''' </summary>
Public Class ServerExportTests

    Private Const ServerUser As String = "exporter"
    Private Const ServerPassword As String = "exporter-pw"
    Private Const MailFolder As String = "/tmp/maildir"

    ''' <summary>The demo company's customers, as the Sage stand-in holds them.</summary>
    Private Shared ReadOnly Customers As String() = {"HOL001=Holt Office Supplies", "KEN001=Kendal Print Works", "MAR001=Marsh Design Studio", "QUI001=Quill & Co Booksellers"}

#Region "Database"

    ''' <summary>
    ''' A database job writes the customers' ACCOUNT_REF, NAME and BALANCE, aliased as the table
    ''' "Customers", into the fields its field map names, keyed on AccountRef. The table held
    ''' HOL001 with an old name and ZZZ999, which Sage lacks; each update mode leaves its own rows.
    ''' </summary>
    <Theory>
    <InlineData(GarnoRa.DatabaseType.MySql, GarnoRa.DatabaseUpdateMode.InsertUpdate, "HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.MySql, GarnoRa.DatabaseUpdateMode.InsertOnly, "HOL001=Old name|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.MySql, GarnoRa.DatabaseUpdateMode.UpdateOnly, "HOL001=Holt Office Supplies|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.MySql, GarnoRa.DatabaseUpdateMode.ClearAndFill, "HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers")>
    <InlineData(GarnoRa.DatabaseType.Odbc, GarnoRa.DatabaseUpdateMode.InsertUpdate, "HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.Odbc, GarnoRa.DatabaseUpdateMode.InsertOnly, "HOL001=Old name|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.Odbc, GarnoRa.DatabaseUpdateMode.UpdateOnly, "HOL001=Holt Office Supplies|ZZZ999=Not in Sage")>
    <InlineData(GarnoRa.DatabaseType.Odbc, GarnoRa.DatabaseUpdateMode.ClearAndFill, "HOL001=Holt Office Supplies|KEN001=Kendal Print Works|MAR001=Marsh Design Studio|QUI001=Quill & Co Booksellers")>
    Public Sub ADatabaseJobWritesTheCustomersInItsUpdateMode(ByVal Type As GarnoRa.DatabaseType, ByVal Mode As GarnoRa.DatabaseUpdateMode, ByVal Expected As String)
        Dim Work As String = NewWorkFolder()
        Using Target As New TargetTable(Type, Work)
            Target.Run("INSERT INTO " & Target.Name & " (AccountRef, CustomerName, Balance) VALUES ('HOL001', 'Old name', 1), ('ZZZ999', 'Not in Sage', 2)")
            Dim Data = DatabaseJob(Work, Target, Mode)
            Dim Shown = RunExportTool(Data)
            Assert.Empty(Shown)
            Assert.Equal(Expected, String.Join("|", Target.Rows("AccountRef, CustomerName")))
            If Mode <> GarnoRa.DatabaseUpdateMode.UpdateOnly Then Assert.Equal({"97.1"}, Target.Rows("Balance", "AccountRef='KEN001'"))
        End Using
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Writes the demo data file with a database job: the demo job turned to export the
    ''' customers (table alias "Customers") to Target in Mode.
    ''' </summary>
    Private Function DatabaseJob(ByVal Work As String, ByVal Target As TargetTable, ByVal Mode As GarnoRa.DatabaseUpdateMode) As GarnoRa.DataDataSet
        Dim Data = UseDemoDataFile(Work)
        Dim Connection = Data.DatabaseConnections.AddDatabaseConnectionsRow("Test database", Target.Database, ServerUser, ServerPassword, "127.0.0.1", Target.Type, 15, 3306)
        Dim Job = SendingJob(Data, GarnoRa.ExportTo.Database)
        Job.DbConnectionID = Connection.DbConnectionID
        Dim Table = Data.TableMapping(0)
        Table.ExportAlias = "Customers"
        Table.DbTable = Target.Name
        Table.DatabaseUpdateMode = Mode
        Data.FieldMapping(0).DbField = "AccountRef"
        Data.FieldMapping(0).IncludeInWhereSQL = True
        Data.FieldMapping(1).DbField = "CustomerName"
        Data.FieldMapping.AddFieldMappingRow(NewField(Data, Table, "BALANCE", "Balance"))
        Data.WriteXml(GarnoRa.My.MySettings.Default.DataFilePath)
        Return Data
    End Function

    Private Shared Function NewField(ByVal Data As GarnoRa.DataDataSet, ByVal Table As GarnoRa.DataDataSet.TableMappingRow, ByVal FieldName As String, ByVal DbField As String) As GarnoRa.DataDataSet.FieldMappingRow
        Dim Field = Data.FieldMapping.NewFieldMappingRow
        Field.TableMappingID = Table.TableMappingID
        Field.FieldName = FieldName
        Field.DbField = DbField
        Return Field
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

        Private Function Open() As IDbConnection
            Dim Connection As IDbConnection
            If Type = GarnoRa.DatabaseType.MySql Then
                Connection = New MySqlConnection("Server=127.0.0.1;Port=3306;Database=exporttest;User ID=" & ServerUser & ";Password=" & ServerPassword)
            Else
                Connection = New OdbcConnection("DSN=" & Database)
            End If
            Connection.Open()
            Return Connection
        End Function

        Public Sub Run(ByVal Sql As String)
            Using Connection = Open(), Command = Connection.CreateCommand
                Command.CommandText = Sql
                Command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>The rows' values of Columns, each row as "first=second", in key order.</summary>
        Public Function Rows(ByVal Columns As String, Optional ByVal Where As String = "1=1") As String()
            Dim Result As New List(Of String)
            Using Connection = Open(), Command = Connection.CreateCommand
                Command.CommandText = "SELECT " & Columns & " FROM " & Name & " WHERE " & Where & " ORDER BY AccountRef"
                Using Reader = Command.ExecuteReader
                    While Reader.Read
                        Result.Add(String.Join("=", Enumerable.Range(0, Reader.FieldCount).Select(Function(I) Convert.ToString(Reader(I), Globalization.CultureInfo.InvariantCulture))))
                    End While
                End Using
            End Using
            Return Result.ToArray
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Run("DROP TABLE " & Name)
        End Sub
    End Class

#End Region

#Region "Running a job"

    ''' <summary>Turns the demo data file's job into a job of ExportTo with no preview.</summary>
    Private Shared Function SendingJob(ByVal Data As GarnoRa.DataDataSet, ByVal ExportTo As GarnoRa.ExportTo) As GarnoRa.DataDataSet.JobsRow
        Dim Job = Data.Jobs(0)
        Job.ExportTo = ExportTo
        Job.ShowExportPreview = False
        Return Job
    End Function

    ''' <summary>
    ''' Opens the main window on the data file, selects the data file's first job and clicks the
    ''' Export tool, as a user does. Returns the message boxes and error windows the export showed
    ''' (each answered with OK or closed), as "title: text" or the window's title.
    ''' </summary>
    Private Function RunExportTool(ByVal Data As GarnoRa.DataDataSet) As List(Of String)
        GiveLicence()
        GarnoRa.SharedCode.AppDataSet = New GarnoRa.DataDataSet
        ' A job left in the monitor by an earlier failed test would never start.
        GarnoRa.SharedCode.JobMonitor.Progress.Clear()
        Dim Shown As New List(Of String)
        Using Boxes As New MessageBoxAnswerer, Windows As New WindowCloser("ErrorViewer", "HtmlErrorViewer")
            Dim Main As New GarnoRa.Form1
            BrowserPage.Keep(Main.WebBrowser1)
            BrowserPage.Keep(Main.WebBrowser2)
            Try
                Main.Show()
                Application.DoEvents()
                Main.TreeView1.GetNodeByKey("Job_" & Data.Jobs(0).JobID).Selected = True
                Application.DoEvents()
                ToolItem(Main, "Export").PerformClick()
                Application.DoEvents()
            Finally
                Main.Close()
                Main.Dispose()
            End Try
            Shown.AddRange(Boxes.Texts)
            Shown.AddRange(Windows.Titles)
        End Using
        Return Shown
    End Function

    ''' <summary>The first enabled menu item or tool button made for the tool with this key.</summary>
    Private Shared Function ToolItem(ByVal Main As Control, ByVal Key As String) As ToolStripItem
        Dim Items As New List(Of ToolStripItem)
        Dim AddItems As Action(Of ToolStripItemCollection) = Sub(Collection)
                                                                 For Each Item As ToolStripItem In Collection
                                                                     Items.Add(Item)
                                                                     If TypeOf Item Is ToolStripDropDownItem Then AddItems(CType(Item, ToolStripDropDownItem).DropDownItems)
                                                                 Next
                                                             End Sub
        Dim Pending As New Queue(Of Control)({Main})
        While Pending.Count > 0
            Dim Current = Pending.Dequeue
            If TypeOf Current Is ToolStrip Then AddItems(CType(Current, ToolStrip).Items)
            For Each Child As Control In Current.Controls
                Pending.Enqueue(Child)
            Next
        End While
        Return Items.First(Function(I) I.Name = Key AndAlso I.Enabled)
    End Function

    ''' <summary>The errors the last run of the job logged (the program's error log of the job).</summary>
    Private Shared Function ErrorLog(ByVal JobID As Integer) As GarnoRa.ExportErrors
        Dim Log As New GarnoRa.ExportErrors
        Log.ReadXml(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Sage Exporter\Error Logs", JobID & ".xml"))
        Return Log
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
                For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Names.Contains(OpenForm.GetType.Name) AndAlso Not Closed.Contains(OpenForm) Then
                        Closed.Add(OpenForm)
                        SyncLock Titles
                            Titles.Add(OpenForm.Text)
                        End SyncLock
                        OpenForm.BeginInvoke(New Action(AddressOf OpenForm.Close))
                    End If
                Next
            End While
        End Sub

        ''' <summary>Stops watching, then closes the windows still open (those shown without waiting).</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Running = False
            Watcher.Join()
            For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToArray
                If Names.Contains(OpenForm.GetType.Name) AndAlso Not Closed.Contains(OpenForm) Then
                    Titles.Add(OpenForm.Text)
                    OpenForm.Close()
                End If
            Next
        End Sub
    End Class

#End Region

End Class
