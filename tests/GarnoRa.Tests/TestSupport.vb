Imports System.Diagnostics
Imports System.Windows.Forms
Imports NorvatorLicensing

' The tests share the program's module state (AppDataSet, the licence, My.Settings), so they run
' one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests of 003 (GarnoRa) share: a licence handed to the program, the Sage demo company,
''' a data file of jobs in a temporary folder, message boxes answered, and the program run out of
''' process from a temporary copy.
''' </summary>
Public Module TestSupport

    ''' <summary>
    ''' Settings and data files under the user's folders go to a temporary folder for the whole
    ''' run (Mono reads XDG_CONFIG_HOME and XDG_DATA_HOME for the application data folders); the
    ''' programs run out of process inherit it.
    ''' </summary>
    Sub New()
        Dim UserFolders As String = Path.Combine(Path.GetTempPath, "GarnoRaTests" & Guid.NewGuid.ToString("N"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(UserFolders, "config"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(UserFolders, "data"))
    End Sub

    ''' <summary>The Sage demo company (Demodata\Accdata under the common application data).</summary>
    Public ReadOnly Property DemoCompanyPath As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Sage", "Accounts", "2024", "Demodata", "Accdata")
        End Get
    End Property

    ''' <summary>
    ''' Hands the program a licence (not a trial, a year to run), as only a test may: the
    ''' licensing stand-in grants none.
    ''' </summary>
    Public Sub GiveLicence()
        GarnoRa.SharedCode.Applicense.License = New NorvatorLicense("TEST-0001", "Test User", "Test Company", False, Date.Today.AddYears(1))
    End Sub

    ''' <summary>A new empty folder under the temporary folder.</summary>
    Public Function NewWorkFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath, "GarnoRaTest" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>
    ''' Writes a data file into Folder with a Sage connection to the demo company, the category
    ''' "Demo Jobs" and its job "Customers to CSV" (Customers: ACCOUNT_REF and NAME, to a CSV file
    ''' in Folder), points the program's DataFilePath at it and starts the program's data afresh.
    ''' Returns the data set written; its rows have the IDs the program will read.
    ''' </summary>
    Public Function UseDemoDataFile(ByVal Folder As String) As GarnoRa.DataDataSet
        Dim Data As New GarnoRa.DataDataSet
        Dim Connection = Data.SageConnections.AddSageConnectionsRow("", DemoCompanyPath, "Stationery & Computer Mart UK", "manager", "", CShort(SageSDOObjects.Shared.GetDataVersion(DemoCompanyPath)))
        Dim Category = Data.JobCategories.AddJobCategoriesRow("Demo Jobs")
        Dim Job = Data.Jobs.NewJobsRow
        Job.CategoryID = Category.CategoryID
        Job.JobType = GarnoRa.JobType.ExportData
        Job.JobName = "Customers to CSV"
        Job.Description = "The customers' account references and names."
        Job.SageConnectionID = Connection.SageConnectionID
        Job.ExportTo = GarnoRa.ExportTo.Csv
        Job.SaveIn = Folder
        Data.Jobs.AddJobsRow(Job)
        Dim Table = Data.TableMapping.NewTableMappingRow
        Table.JobID = Job.JobID
        Table.TableID = GarnoRa.SageTableIDs.Customers
        Data.TableMapping.AddTableMappingRow(Table)
        For Each Field As String In {"ACCOUNT_REF", "NAME"}
            Dim Mapping = Data.FieldMapping.NewFieldMappingRow
            Mapping.TableMappingID = Table.TableMappingID
            Mapping.FieldName = Field
            Data.FieldMapping.AddFieldMappingRow(Mapping)
        Next
        Dim DataFile As String = Path.Combine(Folder, "Data.xml")
        Data.WriteXml(DataFile)
        ' No settings upgrade at start: it would reload the settings and lose the path set here.
        GarnoRa.My.MySettings.Default.UpdateRequired = False
        GarnoRa.My.MySettings.Default.DataFilePath = DataFile
        GarnoRa.SharedCode.AppDataSet = New GarnoRa.DataDataSet
        Return Data
    End Function

    ''' <summary>The program's main window, not shown yet, its two pages kept (BrowserPage).</summary>
    Public Function NewMainWindow() As GarnoRa.Form1
        Dim Main As New GarnoRa.Form1
        BrowserPage.Keep(Main.WebBrowser1)
        BrowserPage.Keep(Main.WebBrowser2)
        Return Main
    End Function

    ''' <summary>
    ''' Copies the built program (GarnoRa.exe, its .config, the libraries, the demo data script)
    ''' and ProgramRunner.exe into a new temporary folder, so that what the program writes beside
    ''' itself stays there. Returns the folder.
    ''' </summary>
    Public Function CopyProgram() As String
        Dim Folder As String = NewWorkFolder()
        Dim Built As String = AppDomain.CurrentDomain.BaseDirectory
        For Each Name As String In {"GarnoRa.exe", "GarnoRa.exe.config", "ProgramRunner.exe"}
            File.Copy(Path.Combine(Built, Name), Path.Combine(Folder, Name))
        Next
        For Each Library As String In Directory.GetFiles(Built, "*.dll")
            File.Copy(Library, Path.Combine(Folder, Path.GetFileName(Library)))
        Next
        Directory.CreateDirectory(Path.Combine(Folder, "SageDemoData"))
        For Each DemoFile As String In Directory.GetFiles(Path.Combine(Built, "SageDemoData"))
            File.Copy(DemoFile, Path.Combine(Folder, "SageDemoData", Path.GetFileName(DemoFile)))
        Next
        Return Folder
    End Function

    ''' <summary>
    ''' Runs the copied program in ProgramFolder through ProgramRunner (out of process, under
    ''' Mono) with ProgramRunner's options (such as --trial-license) and the program's arguments,
    ''' waits for it to end and returns the texts of the message boxes it showed (each answered
    ''' with OK), one a line.
    ''' </summary>
    Public Function RunProgram(ByVal ProgramFolder As String, ByVal Options() As String, ParamArray Arguments() As String) As String()
        Dim Quoted = Options.Concat({Path.Combine(ProgramFolder, "GarnoRa.exe")}).Concat(Arguments).Select(Function(A) " """ & A & """")
        Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(ProgramFolder, "ProgramRunner.exe") & """" & String.Concat(Quoted)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = ProgramFolder}
        Using Program As Process = Process.Start(Start)
            Dim Output As String = Program.StandardOutput.ReadToEnd
            Program.WaitForExit()
            Return Output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

End Module

''' <summary>
''' While it lives, answers every message box the program shows in this process: clicks the
''' button that gives Answer (or closes the box when it has none) and keeps the box's text.
''' </summary>
Public Class MessageBoxAnswerer
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Property Answer As DialogResult = DialogResult.OK
    Private ReadOnly Answered As New List(Of Form)
    Private Running As Boolean = True
    Private ReadOnly Watcher As Threading.Thread

    Public Sub New(Optional ByVal Answer As DialogResult = DialogResult.OK)
        Me.Answer = Answer
        Watcher = New Threading.Thread(AddressOf Watch) With {.IsBackground = True}
        Watcher.Start()
    End Sub

    Private Sub Watch()
        While Running
            Threading.Thread.Sleep(100)
            For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToArray
                If OpenForm.GetType.Name = "MessageBoxForm" AndAlso Not Answered.Contains(OpenForm) Then
                    Answered.Add(OpenForm)
                    Dim Text As String = UserActions.MessageBoxText(OpenForm)
                    SyncLock Texts
                        Texts.Add(Text)
                    End SyncLock
                    UserActions.AnswerMessageBox(OpenForm, Answer)
                End If
            Next
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Running = False
        Watcher.Join()
    End Sub

End Class

''' <summary>
''' Mono's WebBrowser has no HTML engine on Linux: it drops the page a program sets through
''' DocumentText and reads back "". Keep hands a browser a stand-in for Mono's engine (remoting
''' proxies of Mono.WebBrowser's IWebBrowser, IDocument and IElement) that keeps the page, so a test
''' reads what the program would show.
''' </summary>
Public Class BrowserPage
    Inherits Runtime.Remoting.Proxies.RealProxy

    Private ReadOnly Page As String()
    Private ReadOnly Child As Object

    Private Sub New(ByVal Face As Type, ByVal Page As String(), ByVal Child As Object)
        MyBase.New(Face)
        Me.Page = Page
        Me.Child = Child
    End Sub

    Public Shared Sub Keep(ByVal Browser As WebBrowser)
        Dim HostField = GetType(WebBrowserBase).GetField("webHost", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim DocumentType As Type = HostField.FieldType.GetProperty("Document").PropertyType
        Dim ElementType As Type = DocumentType.GetProperty("DocumentElement").PropertyType
        Dim Page As String() = {""}
        Dim Element = New BrowserPage(ElementType, Page, Nothing).GetTransparentProxy
        Dim Document = New BrowserPage(DocumentType, Page, Element).GetTransparentProxy
        HostField.SetValue(Browser, New BrowserPage(HostField.FieldType, Page, Document).GetTransparentProxy)
    End Sub

    ''' <summary>Document and DocumentElement lead on, OuterHTML is the page; everything else does nothing.</summary>
    Public Overrides Function Invoke(ByVal Message As Runtime.Remoting.Messaging.IMessage) As Runtime.Remoting.Messaging.IMessage
        Dim Calls = CType(Message, Runtime.Remoting.Messaging.IMethodCallMessage)
        Dim Method = CType(Calls.MethodBase, Reflection.MethodInfo)
        Dim Result As Object = Nothing
        Select Case Method.Name
            Case "get_Document", "get_DocumentElement" : Result = Child
            Case "get_OuterHTML" : Result = Page(0)
            Case "set_OuterHTML" : Page(0) = Calls.Args(0)
            Case Else
                If Method.ReturnType.IsValueType AndAlso Method.ReturnType IsNot GetType(Void) Then Result = Activator.CreateInstance(Method.ReturnType)
                ' Other parts of the engine (Navigation, which Refresh uses when the window is
                ' disabled under a dialog) do nothing either.
                If Method.ReturnType.IsInterface Then Result = New BrowserPage(Method.ReturnType, Page, Nothing).GetTransparentProxy
        End Select
        Return New Runtime.Remoting.Messaging.ReturnMessage(Result, Nothing, 0, Calls.LogicalCallContext, Calls)
    End Function

End Class
