Imports System.Diagnostics
Imports System.Windows.Forms
Imports GarnoRa

''' <summary>The main window's File, Tools and Help menus beyond the jobs: updates, preferences, about, licence, help.</summary>
Public Class MainMenuTests

    ''' <summary>
    ''' File > Check for Updates against the LiveUpdate stand-in: the updater (GarviVik.exe) is
    ''' fetched beside the program, the latest build asked for, and the answer shown until closed.
    ''' </summary>
    <Fact>
    Public Sub CheckForUpdatesFetchesTheUpdaterAndAsksForTheLatestBuild()
        Dim Calls As List(Of String) = Nothing
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunWithLiveUpdate(ProgramFolder, {"--trial-license", "--click=CheckForUpdates", "--click=Button1", "--click=Exit"}, Calls)

            Assert.Empty(Messages)
            Assert.Equal({"DownloadLiveUpdateFiles ", "GetLatestBuildNumber SE", "GetDownloadURL SE"}, Calls)
            Assert.Equal("the updater", File.ReadAllText(Path.Combine(ProgramFolder, "GarviVik.exe")))
        Finally
            Directory.Delete(ProgramFolder, True)
        End Try
    End Sub

    ''' <summary>
    ''' With "check for updates on start-up" set, the start checks the LiveUpdate stand-in and, as
    ''' it offers a newer build (one with fewer parts, too), shows the Live Update prompt.
    ''' </summary>
    <Theory>
    <InlineData("99.0.0.0")>
    <InlineData("2.0")>
    Public Sub AtStartANewerBuildIsToldInTheLiveUpdatePrompt(ByVal LatestBuild As String)
        Dim Calls As List(Of String) = Nothing
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunWithLiveUpdate(ProgramFolder, {"--trial-license", "--setting=CheckForUpdatesOnStartUp=True", "--click=OK_Button", "--click=Exit"}, Calls, LatestBuild)

            Assert.Empty(Messages)
            Assert.Equal({"DownloadLiveUpdateFiles ", "GetLatestBuildNumber SE", "GetDownloadURL SE"}, Calls)
            Assert.True(File.Exists(Path.Combine(ProgramFolder, "GarviVik.exe")))
        Finally
            Directory.Delete(ProgramFolder, True)
        End Try
    End Sub

    ''' <summary>
    ''' The start's check goes through the proxy that the user sets in the preferences (with the
    ''' check at start); when the proxy gives no answer the error is shown, and no Live Update prompt.
    ''' </summary>
    <Fact>
    Public Sub AtStartTheCheckGoesThroughTheProxyAndAnErrorGivesNoPrompt()
        Dim Proxy As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Proxy.Start()
        ' The proxy reads the request's first line and hangs up.
        Dim Asked As Task(Of String) = Task.Run(
            Function()
                Using Client As Net.Sockets.TcpClient = Proxy.AcceptTcpClient(), Reader As New StreamReader(Client.GetStream)
                    Return Reader.ReadLine()
                End Using
            End Function)
        Dim Windows As New List(Of String)
        ' Not a loopback address, which Mono never sends through a proxy.
        Dim Url As String = "http://" & Net.Dns.GetHostName() & ":1/LiveUpdate.asmx"
        Using Session As New MainWindowSession
            Dim Settings As GarnoRa.My.MySettings = GarnoRa.My.MySettings.Default
            Dim Names As String() = {"CheckForUpdatesOnStartUp", "UseProxy", "ProxyDomain", "ProxyPort", "SageExporter_LiveUpdateServer_LiveUpdate"}
            Dim Kept As Object() = Names.Select(Function(Name) Settings(Name)).ToArray
            Settings("SageExporter_LiveUpdateServer_LiveUpdate") = Url
            Try
                Session.WhenOpen(Of Preferences)(
                    Sub(F)
                        UserActions.ClickCheckBox(F.CheckBox2)
                        F.TabControl1.SelectedTab = F.TabControl1.Tabs(1)
                        Application.DoEvents()
                        UserActions.ClickCheckBox(F.ChkUseProxy)
                        UserActions.TypeInto(F.TextBox5, "127.0.0.1")
                        UserActions.TypeInto(F.TextBox4, CStr(CType(Proxy.LocalEndpoint, Net.IPEndPoint).Port))
                        F.Button2.PerformClick()
                    End Sub)
                Session.ClickTool("Preferences")
                Using Watcher As New WindowWatcher(Sub(Window)
                                                       Windows.Add(Window.Text)
                                                       Window.Close()
                                                   End Sub)
                    Session.Run(AddressOf Session.Main.OnLoadCheckForUpdates)
                End Using
                Assert.True(Asked.Wait(0), "No request reached the proxy.")
                Assert.StartsWith("POST " & Url & " ", Asked.Result)
                Assert.Single(Session.Messages)
                Assert.Empty(Windows)
            Finally
                For i As Integer = 0 To Names.Length - 1
                    Settings(Names(i)) = Kept(i)
                Next
                Settings.Save()
                Proxy.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The check for updates that a page offers (HtmlCheckForUpdates) opens Check for Updates; with
    ''' the LiveUpdate server out of reach it says so, in a message and in the window.
    ''' </summary>
    <Fact>
    Public Sub HtmlCheckForUpdatesTellsWhenTheServerIsOutOfReach()
        Dim Url As Object = GarnoRa.My.MySettings.Default("SageExporter_LiveUpdateServer_LiveUpdate")
        Using Session As New MainWindowSession
            ' A port where nothing listens: nothing is fetched, so nothing is written beside the test host.
            GarnoRa.My.MySettings.Default("SageExporter_LiveUpdateServer_LiveUpdate") = "http://127.0.0.1:1/LiveUpdate.asmx"
            Dim Shown As String = Nothing
            Session.WhenOpen(Of GarnoRa.CheckForUpdates)(
                Sub(F)
                    Shown = F.Label1.Text
                    F.Button1.PerformClick()
                End Sub)
            Session.Run(AddressOf Session.Main.HtmlCheckForUpdates)

            Assert.Single(Session.Messages)
            Assert.StartsWith("Error connecting to server." & vbCrLf & vbCrLf & "ERROR:" & vbCrLf & Session.Messages(0), Shown)
        End Using
        GarnoRa.My.MySettings.Default("SageExporter_LiveUpdateServer_LiveUpdate") = Url
    End Sub

    ''' <summary>
    ''' Preferences: a port that is no number is refused while reports are to be sent; OK saves the
    ''' settings, Cancel takes back the changes (and every other setting keeps its value).
    ''' </summary>
    <Fact>
    Public Sub PreferencesSaveOnOkAndAreTakenBackOnCancel()
        Dim Settings As GarnoRa.My.MySettings = GarnoRa.My.MySettings.Default
        Dim Kept As Object() = {Settings.MaxActiveJobs, Settings.HttpUserAgent, Settings.Notifications, Settings.SmtpPort}
        Try
            Using Session As New MainWindowSession
                Session.WhenOpen(Of Preferences)(
                    Sub(F)
                        F.UltraNumericEditor1.Value = 3
                        ' The boxes of a tab are bound once the tab shows, as when the user opens it.
                        F.TabControl1.SelectedTab = F.TabControl1.Tabs(1)
                        Application.DoEvents()
                        F.UltraTextEditor1.Text = "Exporter Test"
                        F.TabControl1.SelectedTab = F.TabControl1.Tabs(2)
                        Application.DoEvents()
                        F.UltraOptionSet1.CheckedIndex = 1
                        F.TxtSmtpPort.Text = "port"
                        F.Button2.PerformClick()
                        Assert.True(F.Visible)
                        F.TxtSmtpPort.Text = "2525"
                        F.Button2.PerformClick()
                    End Sub)
                Session.ClickTool("Preferences")
                Settings.Reload()
                Assert.Equal(Of Object)({3, "Exporter Test", 1, "2525"}, {Settings.MaxActiveJobs, Settings.HttpUserAgent, Settings.Notifications, Settings.SmtpPort})

                Session.WhenOpen(Of Preferences)(
                    Sub(F)
                        F.TabControl1.SelectedTab = F.TabControl1.Tabs(1)
                        Application.DoEvents()
                        F.UltraTextEditor1.Text = "Changed"
                        Assert.Equal("Changed", Settings.HttpUserAgent)
                        F.Button3.PerformClick()
                    End Sub)
                Session.ClickTool("Preferences")

                Assert.Equal("Exporter Test", Settings.HttpUserAgent)
                Assert.Equal("SE", Settings.LiveUpdateKey)
                Assert.Equal({"Smtp Port should be a whole number numeric value, 25 is the default for most SMTP Servers."}, Session.Messages)
            End Using
        Finally
            Settings.MaxActiveJobs = Kept(0)
            Settings.HttpUserAgent = Kept(1)
            Settings.Notifications = Kept(2)
            Settings.SmtpPort = Kept(3)
            Settings.Save()
        End Try
    End Sub

    ''' <summary>
    ''' About shows the licence handed over (not a trial: no Register) and Move moves the data file,
    ''' the program going on with it in its new place.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTheLicenceAndMovesTheDataFile()
        Using Session As New MainWindowSession
            Dim OldFile As String = GarnoRa.My.MySettings.Default.DataFilePath
            Dim NewFile As String = Path.Combine(Session.Work, "Moved.xml")
            Dim Shown As String() = Nothing
            Session.WhenOpen(Of AboutBox1)(
                Sub(F)
                    Shown = {F.LblRegisteredToName.Text, F.LblRegisteredToCompany.Text, F.LblRegisteredToSerial.Text, F.LblSubscription.Text, F.BtnRegister.Visible.ToString, F.TxtDataFilePath.Text}
                    F.TxtDataFilePath.Controls.OfType(Of Button).Single(Function(B) B.Text = "Move").PerformClick()
                    Shown = Shown.Concat({F.TxtDataFilePath.Text}).ToArray
                    F.OKButton.PerformClick()
                End Sub)
            Session.WhenFileDialog(NewFile)
            Session.ClickTool("About")

            Assert.Equal({"Name: Test User", "Company: Test Company", "Serial: TEST-0001", "Subscription Expires: " & Date.Today.AddYears(1).ToShortDateString, "False", OldFile, NewFile}, Shown)
            Assert.Equal(NewFile, GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.False(File.Exists(OldFile))
            Session.SelectNode("Job_" & Session.DemoJob.JobID)
            Session.ClickContextTool("CopyJob")
            Dim Saved As New DataDataSet
            Saved.ReadXml(NewFile)
            Assert.Equal({"Customers to CSV", "Customers to CSV (2)"}, Saved.Jobs.Select(Function(J) J.JobName))
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>Transfer Licence (shown for a licence that is not a trial) is refused by the licensing stand-in; the program goes on.</summary>
    <Fact>
    Public Sub TransferLicenceIsRefused()
        Using Session As New MainWindowSession
            Session.WhenOpen(Of TransferLicense)(
                Sub(F)
                    F.BtnTransfer.PerformClick()
                    F.UltraButton3.PerformClick()
                End Sub)
            Session.ClickTool("TransferLicense")

            Assert.Equal({"Deactivation was refused: there is no licence server to release this licence to."}, Session.Messages)
            Assert.True(Session.Main.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Help > Contents opens help.chm beside the program in the help viewer (Mono's: MONO_HELP_VIEWER)
    ''' and Sage Exporter Online starts what ProductWebSiteURL names; a script stands in for both.
    ''' </summary>
    <Fact>
    Public Sub HelpOpensTheHelpFileAndTheWebSite()
        Dim Site As String = GarnoRa.My.MySettings.Default.ProductWebSiteURL
        Using Session As New MainWindowSession
            Dim Opened As String = Path.Combine(Session.Work, "opened.txt")
            Dim Viewer As String = Path.Combine(Session.Work, "viewer.sh")
            File.WriteAllText(Viewer, "#!/bin/sh" & vbLf & "echo ""$0 $@"" >> '" & Opened & "'" & vbLf)
            Process.Start("chmod", "+x '" & Viewer & "'").WaitForExit()
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Viewer)
            GarnoRa.My.MySettings.Default.ProductWebSiteURL = Viewer
            Try
                Session.ClickTool("Contents")
                Session.ClickTool("SageExporterOnline")
                For Wait As Integer = 1 To 50
                    If File.Exists(Opened) AndAlso File.ReadAllLines(Opened).Length = 2 Then Exit For
                    Threading.Thread.Sleep(100)
                Next
            Finally
                Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
                GarnoRa.My.MySettings.Default.ProductWebSiteURL = Site
            End Try

            Assert.Equal({Viewer & " " & Path.Combine(Application.StartupPath, "help.chm"), Viewer & " "}, File.ReadAllLines(Opened))
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the copied program through ProgramRunner with the LiveUpdate stand-in on a free port
    ''' (pointed at through the program's .exe.config), offering build 99.0.0.0 of the product "SE"
    ''' and an updater; fails when the program has not ended after two minutes (a window the clicks
    ''' wait for never showed). Returns the message box texts; Calls gets the server's operations.
    ''' </summary>
    Private Function RunWithLiveUpdate(ByVal ProgramFolder As String, ByVal Options() As String, ByRef Calls As List(Of String), Optional ByVal LatestBuild As String = "99.0.0.0") As String()
        Dim Built As String = AppDomain.CurrentDomain.BaseDirectory
        Dim ServerFolder As String = NewWorkFolder()
        File.WriteAllText(Path.Combine(ServerFolder, "GarviVik.exe"), "the updater")
        File.WriteAllText(Path.Combine(ServerFolder, "SE.build"), LatestBuild)
        File.WriteAllText(Path.Combine(ServerFolder, "SE.url"), "exporter.exe")
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
        Listener.Stop()
        Dim Config As String = Path.Combine(ProgramFolder, "GarnoRa.exe.config")
        File.WriteAllText(Config, File.ReadAllText(Config).Replace("127.0.0.1:8731", "127.0.0.1:" & Port))

        Dim ServerStart As New ProcessStartInfo("mono", """" & Path.Combine(Built, "LiveUpdateServer.exe") & """ " & Port & " """ & ServerFolder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ServerStart.EnvironmentVariables.Remove("MONO_IOMAP")
        Dim Server As Process = Process.Start(ServerStart)
        Dim ProgramStart As New ProcessStartInfo("mono", """" & Path.Combine(ProgramFolder, "ProgramRunner.exe") & """" & String.Concat(Options.Select(Function(O) " """ & O & """")) & " """ & Path.Combine(ProgramFolder, "GarnoRa.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = ProgramFolder}
        Try
            Server.StandardOutput.ReadLine()
            Using Program As Process = Process.Start(ProgramStart)
                Dim Output = Program.StandardOutput.ReadToEndAsync
                Dim Ended As Boolean = Program.WaitForExit(120000)
                If Not Ended Then Program.Kill()
                Assert.True(Ended, "The program did not end.")
                Assert.True(Output.Wait(10000))
                Return Output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            End Using
        Finally
            Server.Kill()
            Calls = Server.StandardOutput.ReadToEnd.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList
            Directory.Delete(ServerFolder, True)
        End Try
    End Function

End Class
