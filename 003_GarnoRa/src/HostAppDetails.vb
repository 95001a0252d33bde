''' <summary>
''' Plain data holder that CheckForUpdates reads for version, update key, history link and proxy
''' settings.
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
