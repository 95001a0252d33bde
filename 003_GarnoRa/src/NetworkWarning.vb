''' <summary>
''' Warns that the Sage data path is on a network drive. The check box sets HideNetworkWarning;
''' SageConnections saves the settings when the warning is closed with OK.
''' </summary>
Public Class NetworkWarning

End Class
