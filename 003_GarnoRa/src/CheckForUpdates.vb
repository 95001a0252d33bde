Imports System.Net
Imports System.io
Public Class CheckForUpdates

    ''' <summary>
    ''' Set once by the constructor and then only read: it supplies the proxy settings, the current
    ''' build number, the update key and the history link.
    ''' </summary>
    Dim AppDetails As HostAppDetails
    ''' <summary>
    ''' Filled by CheckForLiveUpdates with the server's reply for AppDetails.LiveUpdateKey.
    ''' </summary>
    Dim ProductDownloadURL As String = ""
    ''' <summary>
    ''' Backing field for UpdatesAvalible; it is set only at the end of CheckForLiveUpdates, so it
    ''' stays False if the server cannot be reached.
    ''' </summary>
    Private iUpdatesAvalible As Boolean
    ''' <summary>
    ''' Holds the WebClient of a running download so Button1 can cancel it; DownloadComplete
    ''' disposes it and sets it back to Nothing.
    ''' </summary>
    Private UpdateClient As WebClient

    Sub New(ByVal AppInfo As HostAppDetails)

        AppDetails = AppInfo
        InitializeComponent()
    End Sub

    Private Sub CheckForUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public ReadOnly Property UpdatesAvalible As Boolean
        Get
            Return iUpdatesAvalible
        End Get
    End Property

    ''' <summary>
    ''' Runs in three stages: it refreshes the local GarviVik.exe from the server, asks for the
    ''' latest build and download URL, and then compares that build with AppDetails.BuildNumber to
    ''' set Label1, the buttons and UpdatesAvalible. A server failure in either Try shows the
    ''' message in a box and in Label1, hides the update controls and returns early.
    ''' </summary>
    Public Sub CheckForLiveUpdates()


        Dim l As New LiveUpdateServer.LiveUpdate


        ' An empty ProxyAddress leaves the server object's proxy untouched; credentials are
        ' attached only when a user name is given.
        If AppDetails.ProxyAddress <> "" Then
            Dim Wb As New WebProxy(AppDetails.ProxyAddress, AppDetails.ProxyPort)

            If AppDetails.ProxyUsername <> "" Then
                Dim myCredentials As New System.Net.NetworkCredential(AppDetails.ProxyUsername, AppDetails.ProxyPassword, AppDetails.ProxyDomain)
                Wb.Credentials = myCredentials
            End If

            l.Proxy = Wb
        End If
        Try


            Dim Success As Boolean = False
            Dim LiveUpdateEXE As String = Path.Combine(Application.StartupPath, "GarviVik.exe")

            ' When GarviVik.exe exists, its file version goes to the server and the reply decides
            ' whether a fresh copy is fetched; when it is missing, Success is forced True so the
            ' file is always created.
            If File.Exists(LiveUpdateEXE) Then
                Dim FVI As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(LiveUpdateEXE)
                Success = l.UpdateLiveUpdateFiles(FVI.FileVersion)
            Else
                Success = True
            End If

            If Success Then
                Dim bArray As Byte() = l.DownloadLiveUpdateFiles()
                ' File.Create replaces any existing GarviVik.exe with the downloaded bytes.
                Using fs As FileStream = File.Create(LiveUpdateEXE)
                    fs.Write(bArray, 0, bArray.Length)
                    fs.Close()
                End Using
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            Label1.Text = "Error connecting to server." & vbCrLf & vbCrLf & "ERROR:" & vbCrLf & ex.Message
            Button2.Visible = False
            LinkLabel1.Visible = False
            ' Disposed here because Exit Sub skips the second Try, whose Finally would otherwise
            ' release the server object.
            l.Dispose()
            Exit Sub
        End Try

        Dim LatestVersion As String = ""

        Try
            LatestVersion = l.GetLatestBuildNumber(AppDetails.LiveUpdateKey)
            ProductDownloadURL = l.GetDownloadURL(AppDetails.LiveUpdateKey)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            Label1.Text = "Error connecting to server." & vbCrLf & vbCrLf & "ERROR:" & vbCrLf & ex.Message
            Button2.Visible = False
            LinkLabel1.Visible = False
            Exit Sub

        Finally

            ' Runs after success and also after the Exit Sub in the Catch above, so the server
            ' object is released on both paths.
            l.Dispose()

        End Try

        If IsNewerVersion(LatestVersion, AppDetails.BuildNumber) Then
            Label1.Text = "Updates are avalible, click the Update Now button to download " & LatestVersion
            iUpdatesAvalible = True
        Else
            Label1.Text = "You are running the latest version, no updates are required."
            Button2.Visible = False
            LinkLabel1.Visible = False
            iUpdatesAvalible = False
        End If
    End Sub

    ''' <summary>
    ''' Compares dot-separated numeric parts from the left, and the first unequal pair decides;
    ''' missing parts count as 0. With "1.2.10" and "1.2.9", the parts 1=1 and 2=2 match, then
    ''' 10&gt;9 gives True. "1.2" and "1.2.0" come out equal and give False, so an equal version
    ''' never counts as newer. Each part must convert with CLng.
    ''' </summary>
    Private Function IsNewerVersion(ByVal Latest As String, ByVal Current As String) As Boolean
        Dim pl As String() = Latest.Split("."c)
        Dim pc As String() = Current.Split("."c)
        For i As Integer = 0 To Math.Max(pl.Length, pc.Length) - 1
            Dim vl As Long = If(i < pl.Length, CLng(pl(i)), 0)
            Dim vc As Long = If(i < pc.Length, CLng(pc(i)), 0)
            If vl <> vc Then Return vl > vc
        Next
        Return False
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(AppDetails.ProductHistoryUrl)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cancelling makes DownloadComplete run with e.Cancelled set, so it disposes the client
        ' without installing anything.
        If UpdateClient IsNot Nothing Then UpdateClient.CancelAsync()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        UpdateNow()

    End Sub

    ''' <summary>
    ''' Switches the form into progress mode and starts an asynchronous download of the whole file
    ''' into memory; DownloadComplete handles the result. The address comes from the application
    ''' settings.
    ''' </summary>
    Public Sub UpdateNow()
        Button2.Visible = False
        LinkLabel1.Visible = False
        Label1.Visible = False
        UltraProgressBar1.Visible = True
        Button1.Text = "Cancel"

        Dim wclient As New WebClient
        UpdateClient = wclient

        AddHandler wclient.DownloadDataCompleted, AddressOf DownloadComplete
        AddHandler wclient.DownloadProgressChanged, AddressOf DownloadProgressCallback
        If AppDetails.ProxyAddress <> "" Then
            Dim Wb As New WebProxy(AppDetails.ProxyAddress, AppDetails.ProxyPort)

            If AppDetails.ProxyUsername <> "" Then
                Dim myCredentials As New System.Net.NetworkCredential(AppDetails.ProxyUsername, AppDetails.ProxyPassword, AppDetails.ProxyDomain)
                Wb.Credentials = myCredentials
            End If

            wclient.Proxy = Wb
        End If

        wclient.DownloadDataAsync(New Uri(My.Settings.ProductDownloadURL))
    End Sub

    Private Sub DownloadProgressCallback(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)

        UltraProgressBar1.Value = e.ProgressPercentage
        ' DoEvents lets the form repaint between progress updates.
        Application.DoEvents()
    End Sub
    Private Sub DownloadComplete(ByVal sender As Object, ByVal e As DownloadDataCompletedEventArgs)
        ' Cleared first, so pressing Button1 after completion only closes the form.
        UpdateClient.Dispose()
        UpdateClient = Nothing
        ' An error is reported only when the download was not cancelled; a cancelled download
        ' passes both branches silently.
        If e.Error IsNot Nothing AndAlso Not e.Cancelled Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, "Error")
        ElseIf Not e.Cancelled Then
            ' The bytes overwrite Exporter.exe in the temp folder (append is False), that file is
            ' started as a new process, and then the form closes and the whole application exits.
            Dim DestFile As String = Path.Combine(Path.GetTempPath, "Exporter.exe")
            My.Computer.FileSystem.WriteAllBytes(DestFile, e.Result, False)

            Dim p As New Process
            p.StartInfo.FileName = DestFile
            p.Start()

            Me.Close()
            Application.Exit()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' This menu item starts the same download as Button2.
        UpdateNow()
    End Sub
End Class
