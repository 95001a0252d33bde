Imports FenriLix
Imports NorvatorLicensing

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program in the test's own process, begun as its start begins it once the licence check has
''' passed: the test hands SharedCode.Applicense a licence object (the licensing stand-in grants
''' none), then AppDataSet, LoadData and the main form. The program's data (Data.xml) and settings
''' are kept under a folder of this test run. Run clicks through the dialogs that open, in the order
''' queued with WhenOpen, and closes (or answers) each message box, keeping its text in Messages.
''' </summary>
Public Class ProgramSession
    Implements IDisposable

    ''' <summary>Where the program keeps its data and settings for this test run (XDG_DATA_HOME).</summary>
    Public Shared ReadOnly DataHome As String = Path.Combine(Path.GetTempPath, "FenriLixTests" & Process.GetCurrentProcess.Id)
    ''' <summary>The Sage demo company where the program looks for it (CommonApplicationData).</summary>
    Public Shared ReadOnly DemoCompany As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Sage\Accounts\2024\Demodata\Accdata")

    Public ReadOnly Work As String = Path.Combine(Path.GetTempPath, "FenriLixTest" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Main As Form1
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Answers As New Queue(Of String)

    Shared Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", DataHome)
    End Sub

    Public Sub New(Optional ByVal Trial As Boolean = True)
        Directory.CreateDirectory(Work)
        File.Delete(Path.Combine(DataHome, "NorvaTor", "Product Importer", "Data.xml"))
        ' A licence service that cannot be reached gives no subscription reminder.
        FenriLix.My.MySettings.Default("ProductImporter_SubscriptionService_SubscriptionService") = "http://127.0.0.1:1/SubscriptionService.asmx"
        Applicense.License = New NorvatorLicense(If(Trial, "TRIAL-1", "PI-1234"), "Test User", "Test Company", Trial, Date.Today.AddDays(If(Trial, 20, 200)))
        AppDataSet = New DataDataSet
        LoadData()
        SageDataCache = New DataCache
        ActiveNewProducts.Clear()
        Main = New Form1
    End Sub

    ''' <summary>Shows the main window (its Load and Shown run).</summary>
    Public Sub Show()
        Run(AddressOf Main.Show)
    End Sub

    ''' <summary>Queues what to do with the next window of type T once it opens.</summary>
    Public Sub WhenOpen(Of T As Form)(ByVal Act As Action(Of T))
        Steps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(F) Act(CType(F, T))))
    End Sub

    ''' <summary>Queues the button (by its text) that answers the next message box; others are closed.</summary>
    Public Sub Answer(ByVal ButtonText As String)
        Answers.Enqueue(ButtonText)
    End Sub

    ''' <summary>
    ''' Does Act on this thread while the queued steps run on the windows as they open; after 60
    ''' seconds every window but the main one is closed. Fails when a step failed (its window is
    ''' closed) or a queued window never opened.
    ''' </summary>
    Public Sub Run(ByVal Act As Action)
        Dim Handled As New HashSet(Of Form)
        Dim Failure As Exception = Nothing
        Dim Deadline As Date = Date.Now.AddSeconds(60)
        Dim Timer As New Timer With {.Interval = 50}
        AddHandler Timer.Tick,
            Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Date.Now > Deadline AndAlso F IsNot Main Then F.Close()
                    If Handled.Contains(F) OrElse Not F.Visible Then Continue For
                    If F.GetType.Name = "MessageBoxForm" Then
                        Handled.Add(F)
                        Messages.Add(CStr(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)))
                        Dim ButtonText As String = If(Answers.Count > 0, Answers.Dequeue, Nothing)
                        Dim Button As Button = F.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = ButtonText)
                        F.BeginInvoke(New Action(Sub() If Button IsNot Nothing Then Button.PerformClick() Else F.Close()))
                    ElseIf Steps.Count > 0 AndAlso Steps.Peek.Key Is F.GetType Then
                        Handled.Add(F)
                        Dim StepToDo As Action(Of Form) = Steps.Dequeue.Value
                        F.BeginInvoke(New Action(
                            Sub()
                                Try
                                    StepToDo(F)
                                Catch ex As Exception
                                    If Failure Is Nothing Then Failure = ex
                                    F.Close()
                                End Try
                            End Sub))
                    End If
                Next
            End Sub
        Timer.Start()
        Try
            Act()
            Do While Steps.Count > 0 AndAlso Date.Now < Deadline
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Application.DoEvents()
        Finally
            Timer.Dispose()
        End Try
        If Failure IsNot Nothing Then Throw New Exception("A step failed", Failure)
        Assert.Empty(Steps)
    End Sub

    ''' <summary>Clicks the menu item of that name on the main window.</summary>
    Public Sub Click(ByVal MenuItem As ToolStripMenuItem)
        Run(AddressOf MenuItem.PerformClick)
    End Sub

    ''' <summary>Clicks the control of that name (a button) on a window.</summary>
    Public Shared Sub ClickOn(ByVal Window As Form, ByVal Name As String)
        CType(Window.Controls.Find(Name, True)(0), Object).PerformClick()
    End Sub

    ''' <summary>
    ''' A new demo company in a folder of this test, as a connection of the program (a folder ending
    ''' in Demodata\Accdata gets the stand-in's demo data; the path is written the Windows way, as
    ''' Sage's own paths are).
    ''' </summary>
    Public Function AddDemoCompany() As DataDataSet.SageConnectionsRow
        Dim Connection As DataDataSet.SageConnectionsRow = AppDataSet.SageConnections.NewSageConnectionsRow
        Connection.SageAccDataPath = Work & "\Demodata\Accdata"
        Connection.SageCompany = "Stationery & Computer Mart UK"
        Directory.CreateDirectory(Connection.SageAccDataPath)
        AppDataSet.SageConnections.AddSageConnectionsRow(Connection)
        Return Connection
    End Function

    ''' <summary>
    ''' Runs SQL on the company through its own ODBC connection, with Values in its "?" placeholders
    ''' in order; a query's rows come back.
    ''' </summary>
    Public Shared Function Query(ByVal Company As String, ByVal Sql As String, ParamArray Values() As Object) As DataTable
        Dim Sage As New SageSDOObjects.Sage.SageConnector With {.CompanyPath = Company}
        Dim Result As New DataTable
        Using Command As New Odbc.OdbcCommand(Sql, Sage.ConnectWithODBC(10))
            For Each Value As Object In Values
                Command.Parameters.AddWithValue("", Value)
            Next
            Result.Load(Command.ExecuteReader)
        End Using
        Sage.Dispose()
        Return Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Application.DoEvents()
        Directory.Delete(Work, True)
    End Sub

End Class
