''' <summary>
''' The program in a process of its own, run through ProgramRunner from a copy in a temporary folder
''' (it writes beside itself), with its .exe.config pointed at the stand-ins.
''' </summary>
Public Class StartTests

    Private Function CopyOfProgram(ByVal Work As String) As String
        Dim Built As String = AppDomain.CurrentDomain.BaseDirectory
        Dim Folder As String = Path.Combine(Work, "program")
        Directory.CreateDirectory(Folder)
        For Each Name As String In {"FenriLix.exe", "FenriLix.exe.config", "Infragistics.dll", "NorvatorLicensing.dll", "NorvatorUI.dll", "SageSDOObjects.dll", "System.Resources.Extensions.dll", "System.Memory.dll", "System.Buffers.dll", "System.Numerics.Vectors.dll", "System.Runtime.CompilerServices.Unsafe.dll", "ProgramRunner.exe"}
            File.Copy(Path.Combine(Built, Name), Path.Combine(Folder, Name))
        Next
        Return Folder
    End Function

    Private Function Start(ByVal Folder As String, ByVal Work As String, ByVal Options As String) As Process
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(Folder, "ProgramRunner.exe") & """ " & Options & " """ & Path.Combine(Folder, "FenriLix.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Info.EnvironmentVariables("XDG_DATA_HOME") = Work
        Info.EnvironmentVariables("TMPDIR") = Work
        Return Process.Start(Info)
    End Function

    ''' <summary>Without a licence (the licensing stand-in grants none) the program says so and ends.</summary>
    <Fact>
    Public Sub StartWithoutLicenceIsRefused()
        Dim Work As String = Path.Combine(Path.GetTempPath, "FenriLixStart" & Guid.NewGuid.ToString("N"))
        Try
            Dim Program As Process = Start(CopyOfProgram(Work), Work, "")
            Assert.Equal("Product Importer has no valid licence on this computer, so it cannot start.", Program.StandardOutput.ReadToEnd.Trim)
            Assert.True(Program.WaitForExit(10000))
        Finally
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>
    ''' Check for updates against the LiveUpdate stand-in: the updater (GarviVik.exe) beside the
    ''' program is refreshed, the newer build is offered, and Update Now downloads the product from
    ''' the update site at the path the server gave.
    ''' </summary>
    <Fact>
    Public Sub CheckForUpdatesRefreshesTheUpdaterAndDownloadsTheNewBuild()
        Dim Work As String = Path.Combine(Path.GetTempPath, "FenriLixUpdate" & Guid.NewGuid.ToString("N"))
        Dim Served As String = Path.Combine(Work, "server")
        Directory.CreateDirectory(Path.Combine(Served, "downloads"))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GarviVik.exe"), Path.Combine(Served, "GarviVik.exe"))
        File.WriteAllText(Path.Combine(Served, "PI.build"), "1.0.0.9")
        File.WriteAllText(Path.Combine(Served, "PI.url"), "downloads/ProductImporter-setup.exe")
        File.WriteAllText(Path.Combine(Served, "downloads", "ProductImporter-setup.exe"), "new build")
        Dim Folder As String = CopyOfProgram(Work)
        Using Server As New ServiceStandIn(Served)
            File.WriteAllText(Path.Combine(Folder, "FenriLix.exe.config"), File.ReadAllText(Path.Combine(Folder, "FenriLix.exe.config")).Replace("http://127.0.0.1:8731/", Server.Url))
            Dim Program As Process = Start(Folder, Work, "--trial-license --setting=UpdateSite=" & Server.Url & " --click=CheckForUpdatesToolStripMenuItem --click=Button2")
            Try
                Dim Downloaded As String = Nothing
                For Wait As Integer = 1 To 300
                    Downloaded = Directory.GetFiles(Work, "ProductImporter.exe", SearchOption.AllDirectories).FirstOrDefault
                    If Downloaded IsNot Nothing AndAlso File.ReadAllText(Downloaded) = "new build" Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.Equal("new build", File.ReadAllText(Downloaded))
                Assert.Equal(File.ReadAllBytes(Path.Combine(Served, "GarviVik.exe")), File.ReadAllBytes(Path.Combine(Folder, "GarviVik.exe")))
            Finally
                ' Starting the downloaded Windows installer fails here, so the program is ended.
                Program.Kill()
                Program.WaitForExit()
                Directory.Delete(Work, True)
            End Try
        End Using
    End Sub

End Class
