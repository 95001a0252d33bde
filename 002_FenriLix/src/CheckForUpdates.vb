Imports System.Net
Imports System.Diagnostics.Process
Imports System.Net.WebRequest
Imports System.Net.Mail
Imports System.IO
Imports System.ComponentModel


''' <summary>
''' Holds the host application's settings for the update form. The proxy fields are read only when
''' ProxyAddress is non-empty, and the credentials only when ProxyUsername is non-empty. BuildNumber
''' is the dotted local build that is compared with the server's build.
''' </summary>
Public Class HostAppDetails
    Public BuildNumber As String
    Public LiveUpdateKey As String
    Public ProductHistoryUrl As String

    Public ProxyAddress As String
    Public ProxyPort As Integer
    Public ProxyUsername As String
    Public ProxyPassword As String
    Public ProxyDomain As String

    Public ExecutablePath As String

End Class

''' <summary>
''' Checks a web service for a newer build, downloads the installer with a WebClient, then launches
''' the installer and exits. CheckForProductUpdates must run before UpdateNow because it fills
''' ProductDownloadURL.
''' </summary>
Public Class CheckForUpdates

    Private AppDetails As HostAppDetails

    ''' <summary>
    ''' This is a relative path returned by the server. UpdateNow appends it to
    ''' My.Settings.UpdateSite, so while it is still empty the request goes to the site root.
    ''' </summary>
    Private ProductDownloadURL As String = ""

    ''' <summary>
    ''' Holds the download that is in progress so Button1 can cancel it. DownloadComplete sets it
    ''' back to Nothing once the download finishes or is cancelled.
    ''' </summary>
    Private UpdateClient As WebClient

    Sub New(ByVal AppInfo As HostAppDetails)
        AppDetails = AppInfo
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub CheckForUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private iUpdatesAvalible As Boolean

    ReadOnly Property UpdatesAvalible() As Boolean
        Get
            Return iUpdatesAvalible
        End Get
    End Property

    ''' <summary>
    ''' Works in three stages: refresh the local helper executable, fetch the latest build number
    ''' and download URL, then compare builds and set up the label and buttons. Each failure path
    ''' reports the error, hides the update controls and returns early.
    ''' </summary>
    Sub CheckForProductUpdates()

        'Declare a new instance of the servers webservice
        Dim Server As New LiveUpdateServer.LiveUpdate

        'If the application is running via a proxy server we need to direct the webservice to connect via this (giving as many details as we can)
        If AppDetails.ProxyAddress <> "" Then
            ' The same proxy setup appears in UpdateNow. The web service call and the installer
            ' download each need their own proxy.
            Dim cProxy As New WebProxy(AppDetails.ProxyAddress, AppDetails.ProxyPort)
            If AppDetails.ProxyUsername <> "" Then
                cProxy.Credentials = New NetworkCredential(AppDetails.ProxyUsername, AppDetails.ProxyPassword, AppDetails.ProxyDomain)
            End If
            Server.Proxy = cProxy
        End If


        Try

            Dim bLiveUpdateUpdateAvalible As Boolean = False
            Dim mLiveUpdateFilePath As String = System.IO.Path.Combine(Application.StartupPath, "GarviVik.exe")
            ' If the helper file is missing, it is always downloaded. If it is present, the server
            ' decides by comparing against its FileVersion.
            If System.IO.File.Exists(mLiveUpdateFilePath) Then
                Dim SystemFileVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(mLiveUpdateFilePath)
                bLiveUpdateUpdateAvalible = Server.UpdateLiveUpdateFiles(SystemFileVersionInfo.FileVersion)
            Else
                bLiveUpdateUpdateAvalible = True
            End If

            If bLiveUpdateUpdateAvalible Then
                Dim LiveUpdateBuf As Byte() = Server.DownloadLiveUpdateFiles()
                ' File.Create truncates any existing helper, so the downloaded bytes replace it
                ' completely.
                Using fs As System.IO.FileStream = System.IO.File.Create(mLiveUpdateFilePath)
                    fs.Write(LiveUpdateBuf, 0, LiveUpdateBuf.Length)
                    fs.Close()
                End Using
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
            Label1.Text = "Error connecting to server." & vbNewLine & vbNewLine & "ERROR:" & vbNewLine & ex.Message
            Button2.Visible = False
            LinkLabel1.Visible = False
            iUpdatesAvalible = True
            ' The server is disposed here because this early exit skips the Finally of the second
            ' Try block.
            Server.Dispose()
            Exit Sub
        End Try



        'Declare an empty string ready to start receiving information
        Dim LatestBuildNuber As String = ""

        Try

            'Begin receiving data from the server regarding the latest build available
            LatestBuildNuber = Server.GetLatestBuildNumber(AppDetails.LiveUpdateKey)

            'Get the file download URL
            ProductDownloadURL = Server.GetDownloadURL(AppDetails.LiveUpdateKey)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
            Label1.Text = "Error connecting to server." & vbNewLine & vbNewLine & "ERROR:" & vbNewLine & ex.Message
            Button2.Visible = False
            LinkLabel1.Visible = False
            iUpdatesAvalible = True
            Exit Sub
        Finally
            'Remember to dispose the instance of the server
            Server.Dispose()
        End Try


        ' Only a strictly greater server build offers an update. Equal builds and older server
        ' builds both take the "latest version" branch.
        If CompareBuildNumbers(LatestBuildNuber, AppDetails.BuildNumber) > 0 Then

            'The build number online is greater than the build we are currently running (allow user to update)
            Label1.Text = "Updates are avalible, click the Update Now button to download " & LatestBuildNuber
            iUpdatesAvalible = True

        Else

            'There are no updates, the current build is the latest
            Label1.Text = "You are running the latest version, no updates are required."
            Button2.Visible = False
            LinkLabel1.Visible = False

            iUpdatesAvalible = False


        End If


    End Sub

    ''' <summary>
    ''' Compares dotted build strings part by part as numbers rather than as text. A missing
    ''' trailing part counts as 0. For example, "1.2.10" against "1.2.9" reaches 10 versus 9 and
    ''' returns 1, while "1.2" against "1.2.0" returns 0. A part that CLng cannot convert, such as
    ''' an empty string, throws.
    ''' </summary>
    Private Function CompareBuildNumbers(ByVal a As String, ByVal b As String) As Integer
        Dim pa As String() = a.Split("."c)
        Dim pb As String() = b.Split("."c)
        For i As Integer = 0 To Math.Max(pa.Length, pb.Length) - 1
            Dim va As Long = If(i < pa.Length, CLng(pa(i)), 0L)
            Dim vb As Long = If(i < pb.Length, CLng(pb(i)), 0L)
            ' Returns at the first part that differs, so later parts never affect the result.
            If va <> vb Then Return va.CompareTo(vb)
        Next
        Return 0
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Process.Start(AppDetails.ProductHistoryUrl)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' CancelAsync causes DownloadComplete to fire with Cancelled set, and that handler then
        ' skips both the install and the error box.
        If UpdateClient IsNot Nothing Then UpdateClient.CancelAsync()
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        UpdateNow()

    End Sub

    ''' <summary>
    ''' Switches the form into progress mode and starts an asynchronous download. The result is
    ''' handled in DownloadComplete.
    ''' </summary>
    Sub UpdateNow()

        Button2.Visible = False
        LinkLabel1.Visible = False
        Label1.Visible = False
        UltraProgressBar1.Visible = True

        Button1.Text = "Cancel"

        Dim wc As New WebClient
        UpdateClient = wc

        AddHandler wc.DownloadDataCompleted, AddressOf DownloadComplete
        AddHandler wc.DownloadProgressChanged, AddressOf DownloadProgressCallback

        If AppDetails.ProxyAddress <> "" Then
            Dim cProxy As New WebProxy(AppDetails.ProxyAddress, AppDetails.ProxyPort)
            If AppDetails.ProxyUsername <> "" Then
                cProxy.Credentials = New NetworkCredential(AppDetails.ProxyUsername, AppDetails.ProxyPassword, AppDetails.ProxyDomain)
            End If
            wc.Proxy = cProxy
        End If


        ' The download address is the setting followed directly by the server path with no
        ' separator added, so one of the two values must supply the slash.
        wc.DownloadDataAsync(New Uri(My.Settings.UpdateSite & ProductDownloadURL))

    End Sub

    Private Sub DownloadProgressCallback(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)

        UltraProgressBar1.Value = e.ProgressPercentage
        ' DoEvents processes pending window messages so the progress bar repaints while events
        ' keep arriving.
        Application.DoEvents()

    End Sub

    Private Sub DownloadComplete(ByVal sender As Object, ByVal e As System.Net.DownloadDataCompletedEventArgs)

        Dim wc As WebClient = DirectCast(sender, WebClient)
        ' The handlers are detached and the client is disposed before the result is examined, so a
        ' finished client is never reused.
        RemoveHandler wc.DownloadDataCompleted, AddressOf DownloadComplete
        RemoveHandler wc.DownloadProgressChanged, AddressOf DownloadProgressCallback
        wc.Dispose()
        UpdateClient = Nothing

        If Not e.Cancelled AndAlso e.Error Is Nothing Then

            ' Creates a unique empty folder. GetTempFileName creates a file such as "tmpA1B2.tmp",
            ' the ".tmp" is stripped from the name, the file is deleted, and a directory is
            ' created at the stripped path.
            Dim TempFile As String = System.IO.Path.GetTempFileName
            Dim TempPath As String = TempFile.Replace(".tmp", "")
            System.IO.File.Delete(TempFile)

            Dim AdditonalComponetsPath As String = System.IO.Path.Combine(TempPath, "Additional Components")
            System.IO.Directory.CreateDirectory(AdditonalComponetsPath)


            Dim InstallerIniPath As String = System.IO.Path.Combine(Application.StartupPath, "Setup.ini")

            If System.IO.File.Exists(InstallerIniPath) Then
                ' Copy does not overwrite, which is fine because the folder has just been created
                ' empty.
                System.IO.File.Copy(InstallerIniPath, System.IO.Path.Combine(TempPath, "Setup.ini"))
            End If

            'Copy the current running .config to the temp directory (to preserve settings)
            Dim ConfigPath As String = System.IO.Path.Combine(Application.StartupPath, "ProductImporter.exe.config")
            If System.IO.File.Exists(ConfigPath) Then
                System.IO.File.Copy(ConfigPath, System.IO.Path.Combine(AdditonalComponetsPath, "ProductImporter.exe.config"))
            End If


            Dim FilePath As String = System.IO.Path.Combine(TempPath, "ProductImporter.exe")


            ' e.Result holds the whole downloaded body. It is written as the installer executable,
            ' replacing any file at that path because append is False.
            My.Computer.FileSystem.WriteAllBytes(FilePath, e.Result, False)

            Dim p As New Process

            p.StartInfo.FileName = FilePath
            p.Start()

            Me.Close()
            ' The application exits immediately after starting the installer, so the running
            ' program does not keep its files open.
            Application.Exit()

        ElseIf Not e.Cancelled Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
        End If

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click

        Close()
    End Sub

    ''' <summary>
    ''' This menu item starts the same download as Button2 and therefore also depends on
    ''' ProductDownloadURL having been set.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        UpdateNow()

    End Sub
End Class
