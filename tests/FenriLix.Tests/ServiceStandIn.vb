''' <summary>
''' The LiveUpdate and SubscriptionService stand-in (stubs/LiveUpdateServer) on a free port of
''' 127.0.0.1, serving Folder, for as long as this object lives.
''' </summary>
Public Class ServiceStandIn
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly Server As Process

    Public Sub New(ByVal Folder As String)
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
        Listener.Stop()
        Url = "http://127.0.0.1:" & Port & "/"
        Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LiveUpdateServer.exe") & """ " & Port & " """ & Folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Start.EnvironmentVariables.Remove("MONO_IOMAP")
        Server = Process.Start(Start)
        Server.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
    End Sub

End Class
