Imports System.Net
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Filled by Form1_Load, either from fixed values or from the command line. DoUpdate then reads
    ''' it for the proxy settings, the update key and the program to restart.
    ''' </summary>
    Dim AppDetails As New HostAppDetails
    ''' <summary>
    ''' Holds one row per local file, with its relative name, size and file version, built by
    ''' AddFilesToList. The whole set is sent to the server, which returns the files to download.
    ''' </summary>
    Dim LocalFilesData As New DsLiveUpdate
    ''' <summary>
    ''' Set at the start of DoUpdate. It is the base used to resolve and bounds-check each
    ''' downloaded file's path.
    ''' </summary>
    Dim RootAppPath As String

    Public Sub DoUpdate()
        Me.RootAppPath = Application.StartupPath
        Dim FileErrors As Boolean

        ' Must run before GetUpdatedFileList, because LocalFilesData is the inventory passed to
        ' the server.
        AddFilesToList(Application.StartupPath)

        Dim LiveUpdateService As New LiveUpdateServer.LiveUpdate
        ' A proxy is used only when an address is given. Credentials are attached only when a
        ' username is also set.
        If Me.AppDetails.ProxyAddress <> "" Then
            Dim Proxy As New System.Net.WebProxy(Me.AppDetails.ProxyAddress, Me.AppDetails.ProxyPort)
            If Me.AppDetails.ProxyUsername <> "" Then
                Proxy.Credentials = New NetworkCredential(Me.AppDetails.ProxyUsername, Me.AppDetails.ProxyPassword, Me.AppDetails.ProxyDomain)
            End If
            LiveUpdateService.Proxy = Proxy
        End If

        Dim UpdatedFilesList As System.Data.DataSet = LiveUpdateService.GetUpdatedFileList(Me.AppDetails.LiveUpdateKey, Me.LocalFilesData)

        Me.ProgressBar1.Value = 0
        ' Every row gets one progress step, including skipped and failed rows, so the bar ends at
        ' Maximum.
        Me.ProgressBar1.Maximum = UpdatedFilesList.Tables("Files").Rows.Count
        FileErrors = False
        For Each UpdateFile As System.Data.DataRow In UpdatedFilesList.Tables("Files").Rows

            ' Backslashes are trimmed from both ends so Combine treats the name as relative.
            ' GetFullPath then collapses ".." segments; for example, "..\x.dll" resolves to the
            ' folder above the root.
            Dim FilePath As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(Me.RootAppPath, UpdateFile("FileName").ToString.Trim("\"c)))
            ' A path outside the root is not written. It counts as an error and the loop moves to
            ' the next row.
            If Not IsInsideRoot(FilePath) Then
                FileErrors = True
                Me.ProgressBar1.PerformStep()
                Continue For
            End If
            Dim UpdateFileInfo As New FileInfo(FilePath)

            ' Recreates the server's subfolder layout under the root before the file is written.
            If Not System.IO.Directory.Exists(UpdateFileInfo.Directory.FullName) Then
                System.IO.Directory.CreateDirectory(UpdateFileInfo.Directory.FullName)
            End If

            Try
                Me.Label1.Text = UpdateFile("FileName").ToString
                ' Lets the label and progress bar repaint, since the whole loop runs on the UI
                ' thread.
                Application.DoEvents()
                Dim ByteBuffer() As Byte = LiveUpdateService.DownloadFile(Me.AppDetails.LiveUpdateKey, UpdateFile("FileName").ToString)
                Dim objFileStream As FileStream = File.Create(FilePath)
                objFileStream.Write(ByteBuffer, 0, ByteBuffer.Length)
                objFileStream.Close()
                ' A file whose folder path contains "executeondownload", in any case, is run right
                ' after it is written. The loop waits for it to exit before the next file.
                If System.IO.Path.GetDirectoryName(FilePath).ToLower.IndexOf("executeondownload") > -1 Then
                    Dim ExecuteOnDownload As New Process
                    ExecuteOnDownload.StartInfo.FileName = FilePath
                    ExecuteOnDownload.Start()
                    ExecuteOnDownload.WaitForExit()
                End If
            Catch ex As Exception
                ' A failed download, write or launch shows its message and marks the run as
                ' failed. The loop still goes on with the remaining files.
                MsgBox(ex.Message)
                FileErrors = True
            End Try

            Me.ProgressBar1.PerformStep()

        Next

        If FileErrors Then
            MsgBox("Update completed with errors, please run the check for updates again, press the F11 key to force an update if you are told your running the latest version, if this problem persists please contact support.", MsgBoxStyle.Information, "Live Update")
        Else
            MsgBox("Update complete", MsgBoxStyle.Information, "Live Update")
        End If

        ' The host program is restarted whether or not errors occurred, and then this application
        ' exits.
        Dim ApplicationStart As New Process

        ApplicationStart.StartInfo.FileName = AppDetails.ExecutablePath

        ApplicationStart.Start()

        Application.Exit()

    End Sub

    Private Function IsInsideRoot(ByVal FullPath As String) As Boolean
        ' Exactly one separator is appended so that a sibling folder such as "App2" does not match
        ' the root "App". The comparison ignores case.
        Dim RootFull As String = System.IO.Path.GetFullPath(Me.RootAppPath).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Return FullPath.StartsWith(RootFull, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Sub AddFilesToList(ByVal Path As String)

        Dim DirectoryFiles() As String = System.IO.Directory.GetFiles(Path)
        Dim TempFilesRow As DsLiveUpdate.FilesRow
        For Each FilePath As String In DirectoryFiles
            Dim TempFileInfo As New FileInfo(FilePath)
            Dim FileVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(FilePath)
            TempFilesRow = Me.LocalFilesData.Files.NewFilesRow
            ' Stores the path relative to the startup folder; for example, "...\App\lib\a.dll"
            ' becomes "lib\a.dll".
            TempFilesRow.FileName = FilePath.Replace(Application.StartupPath, "").Trim("\"c)
            TempFilesRow.FileSize = TempFileInfo.Length
            TempFilesRow.Version = FileVersionInfo.FileVersion
            Me.LocalFilesData.Files.AddFilesRow(TempFilesRow)
        Next

        ' Recurses into each subfolder so the inventory covers the whole tree under the starting
        ' folder.
        Dim FileDirectoryies() As String = Directory.GetDirectories(Path)
        For Each SubDirectory As String In FileDirectoryies
            AddFilesToList(SubDirectory)
        Next

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object,
                            ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the update runs once. Starting from a tick lets the form
        ' appear before the blocking work begins.
        Timer1.Enabled = False
        DoUpdate()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no arguments, fixed values are used and no proxy is set. Otherwise the first
        ' argument must hold eight pipe-separated fields: executable path, build number, key,
        ' proxy address, port, username, password and domain. Fewer fields, or a non-numeric port,
        ' throw here.
        If Not My.Application.CommandLineArgs.Count > 0 Then

            AppDetails.ExecutablePath = IO.Path.Combine(Application.StartupPath, "orderimporter.exe")

            AppDetails.BuildNumber = "14.0.0.1"
            AppDetails.LiveUpdateKey = "YOUR_LIVE_UPDATE_KEY"

        Else
            Dim LauncherDetailsArray() As String
            LauncherDetailsArray = (My.Application.CommandLineArgs(0)).Split("|"c)

            Me.AppDetails.ExecutablePath = LauncherDetailsArray(0)

            Me.AppDetails.BuildNumber = LauncherDetailsArray(1)
            Me.AppDetails.LiveUpdateKey = LauncherDetailsArray(2)
            Me.AppDetails.ProxyAddress = LauncherDetailsArray(3)
            Me.AppDetails.ProxyPort = CInt(LauncherDetailsArray(4))
            Me.AppDetails.ProxyUsername = LauncherDetailsArray(5)
            Me.AppDetails.ProxyPassword = LauncherDetailsArray(6)
            Me.AppDetails.ProxyDomain = LauncherDetailsArray(7)

        End If

        Timer1.Enabled = True

    End Sub

End Class
