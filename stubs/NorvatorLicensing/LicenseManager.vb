' Stand-in for the vendor's NorvatorLicensing.LicenseManager (the vendor's library and its
' licence server are not available). A subscription check always answers unpaid.
Namespace NorvatorLicensing

    Public Class LicenseManager

        ''' <summary>Build number the licence server would be told; kept, not sent anywhere.</summary>
        Public Shared Property ApplicationBuildNumber() As String

        ''' <summary>Proxy for reaching the licence server; kept, not used.</summary>
        Public Shared Property ProxyServer() As Net.WebProxy

        ''' <summary>Always False: no licence has a paid subscription here.</summary>
        Public Shared Function ValidateLicenseSubscription(ByVal License As NorvatorLicense) As Boolean
            Return False
        End Function

    End Class

End Namespace
