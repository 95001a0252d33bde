Imports System.ComponentModel
Imports NorvatorLicensing

<LicenseProvider(GetType(NorvatorLicenseProvider))> _
Public Class SharedLicense
    Private _license As NorvatorLicense
    Public ReadOnly Property ApplicationName() As String
        Get
            ' Just pass back the applicaiton name here. 
            Return My.Settings.ApplicationKey
        End Get
    End Property
    Public Property License() As NorvatorLicense
        Get
            Return _license
        End Get
        Set(ByVal value As NorvatorLicense)
            _license = value
        End Set
    End Property
    Public Property ProxyServer() As System.Net.WebProxy
        Get
            Return NorvatorLicensing.LicenseManager.ProxyServer
        End Get
        Set(ByVal value As System.Net.WebProxy)
            NorvatorLicensing.LicenseManager.ProxyServer = value
        End Set
    End Property
    Public Property ApplicationBuildNumber() As String
        Get
            Return NorvatorLicensing.LicenseManager.ApplicationBuildNumber
        End Get
        Set(ByVal value As String)
            NorvatorLicensing.LicenseManager.ApplicationBuildNumber = value
        End Set
    End Property
    Public Function ValidateLicenseSubscription(ByRef License As NorvatorLicense) As Boolean
        Return NorvatorLicensing.LicenseManager.ValidateLicenseSubscription(License)
    End Function
    Public Function Validate() As webxellicensing.NorvatorLicense
        If _license Is Nothing Then
            Try
                'This will search the complied exe for an instance of the license object.  Because the WebxellicensingProvider 
                'which we used as an attribute on this class derives from LicFileLicenseProvider, an NorvatorLicense object will be 
                'saved inside the binary
                _license = System.ComponentModel.LicenseManager.Validate(GetType(SharedLicense), Me)

                'Validate the license subscription.
                ValidateLicenseSubscription(_license)

            Catch ex As Exception
                'Could no initalize the license.  This could be related to the dll's not being preset etc
            End Try
        End If
        Return _license
    End Function


End Class
