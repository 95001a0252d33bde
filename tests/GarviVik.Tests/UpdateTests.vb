Imports System.Diagnostics

Public Class UpdateTests

    ''' <summary>
    ''' GarviVik against the LiveUpdate stand-in: the changed and the new file are downloaded, the
    ''' unchanged one is not, a name that leaves the folder is refused and reported, and the host
    ''' program named in the argument is started.
    ''' </summary>
    <Fact>
    Public Sub UpdatesTheFolderFromTheServerAndStartsTheHostProgram()
        ' Each run works in its own fresh temporary folder (a GUID in "N" form, with no hyphens),
        ' which the Finally block deletes whole, so runs never see each other's files.
        Dim Work As String = Path.Combine(Path.GetTempPath, "GarviVikTest" & Guid.NewGuid.ToString("N"))
        Dim ClientFolder As String = Path.Combine(Work, "client")
        ' The server is given the "server" folder; KEY1, also named in the runner's argument, is
        ' the product folder whose files the client is compared against.
        Dim ProductFolder As String = Path.Combine(Work, "server", "KEY1")
        Directory.CreateDirectory(ClientFolder)
        Directory.CreateDirectory(Path.Combine(ProductFolder, "sub"))
        Dim Built As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(Path.Combine(Built, "GarviVik.exe"), Path.Combine(ClientFolder, "GarviVik.exe"))
        File.Copy(Path.Combine(Built, "GarviVik.exe"), Path.Combine(ProductFolder, "GarviVik.exe"))
        File.WriteAllText(Path.Combine(ClientFolder, "same.txt"), "same")
        ' The client's copy gets an old write time, so the final check on that time shows the
        ' unchanged file was left alone rather than downloaded again.
        File.SetLastWriteTime(Path.Combine(ClientFolder, "same.txt"), New DateTime(2001, 1, 1))
        File.WriteAllText(Path.Combine(ProductFolder, "same.txt"), "same")
        File.WriteAllText(Path.Combine(ClientFolder, "changed.txt"), "old")
        File.WriteAllText(Path.Combine(ProductFolder, "changed.txt"), "new text")
        File.WriteAllText(Path.Combine(ProductFolder, "sub", "new.txt"), "new file")
        ' A file whose Windows name climbs out of the folder (a plain file name on Linux).
        Process.Start("sh", "-c ""echo evil > '" & ProductFolder & "/..\evil.txt'""").WaitForExit()
        ' The host script only touches a marker file, which is how the test sees that it was
        ' started.
        Dim HostScript As String = Path.Combine(Work, "host.sh")
        File.WriteAllText(HostScript, "#!/bin/sh" & vbLf & "touch '" & Work & "/host-started'" & vbLf)
        Process.Start("chmod", "+x '" & HostScript & "'").WaitForExit()

        ' The client's config has its default server address rewritten to this port, so client and
        ' server meet on it.
        Dim Port As Integer = FreePort()
        File.WriteAllText(Path.Combine(ClientFolder, "GarviVik.exe.config"),
            File.ReadAllText(Path.Combine(Built, "GarviVik.exe.config")).Replace("127.0.0.1:8731", "127.0.0.1:" & Port))
        Dim ServerStart As New ProcessStartInfo("mono", """" & Path.Combine(Built, "LiveUpdateServer.exe") & """ " & Port & " """ & Path.Combine(Work, "server") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' Without MONO_IOMAP, Mono does not map the backslash in the odd file name, so the server
        ' sees that name as written.
        ServerStart.EnvironmentVariables.Remove("MONO_IOMAP")
        Dim Server As Process = Process.Start(ServerStart)
        Try
            ' Reading the server's first output line blocks until it prints one, so the client
            ' starts only after the server is up.
            Server.StandardOutput.ReadLine()
            File.Copy(Path.Combine(Built, "ProgramRunner.exe"), Path.Combine(ClientFolder, "ProgramRunner.exe"))
            Dim Program As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(ClientFolder, "ProgramRunner.exe") & """ """ & Path.Combine(ClientFolder, "GarviVik.exe") & """ """ & HostScript & "|1.0.0.0|KEY1||0|||""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Reading standard output to its end also waits for the program to exit, so the file
            ' checks below see the finished update.
            Dim Messages() As String = Program.StandardOutput.ReadToEnd.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)

            Assert.Equal("new text", File.ReadAllText(Path.Combine(ClientFolder, "changed.txt")))
            Assert.Equal("new file", File.ReadAllText(Path.Combine(ClientFolder, "sub", "new.txt")))
            Assert.Equal(New DateTime(2001, 1, 1), File.GetLastWriteTime(Path.Combine(ClientFolder, "same.txt")))
            ' A name climbing out of the client folder would land in Work, so no evil.txt there
            ' means it was refused.
            Assert.False(File.Exists(Path.Combine(Work, "evil.txt")))
            Assert.StartsWith("Update completed with errors", Messages.Last)
            ' The host is started asynchronously, so the marker is polled 50 times at 100 ms,
            ' about five seconds.
            For Wait As Integer = 1 To 50
                If File.Exists(Path.Combine(Work, "host-started")) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(File.Exists(Path.Combine(Work, "host-started")))
        Finally
            Server.Kill()
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binding port 0 lets the system pick a free loopback port; stopping the listener frees it for
    ''' the server.
    ''' </summary>
    Private Function FreePort() As Integer
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        FreePort = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
        Listener.Stop()
    End Function

End Class
