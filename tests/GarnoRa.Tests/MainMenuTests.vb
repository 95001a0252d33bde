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
    ''' it offers a newer build, shows the Live Update prompt.
    ''' </summary>
    <Fact>
    Public Sub AtStartANewerBuildIsToldInTheLiveUpdatePrompt()
        Dim Calls As List(Of String) = Nothing
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunWithLiveUpdate(ProgramFolder, {"--trial-license", "--setting=CheckForUpdatesOnStartUp=True", "--click=OK_Button", "--click=Exit"}, Calls)

            Assert.Empty(Messages)
            Assert.Equal({"DownloadLiveUpdateFiles ", "GetLatestBuildNumber SE", "GetDownloadURL SE"}, Calls)
            Assert.True(File.Exists(Path.Combine(ProgramFolder, "GarviVik.exe")))
        Finally
            Directory.Delete(ProgramFolder, True)
        End Try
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
    ''' Runs the copied program through ProgramRunner with the LiveUpdate stand-in on a free port
    ''' (pointed at through the program's .exe.config), offering build 99.0.0.0 of the product "SE"
    ''' and an updater; fails when the program has not ended after two minutes (a window the clicks
    ''' wait for never showed). Returns the message box texts; Calls gets the server's operations.
    ''' </summary>
    Private Function RunWithLiveUpdate(ByVal ProgramFolder As String, ByVal Options() As String, ByRef Calls As List(Of String)) As String()
        Dim Built As String = AppDomain.CurrentDomain.BaseDirectory
        Dim ServerFolder As String = NewWorkFolder()
        File.WriteAllText(Path.Combine(ServerFolder, "GarviVik.exe"), "the updater")
        File.WriteAllText(Path.Combine(ServerFolder, "SE.build"), "99.0.0.0")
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
