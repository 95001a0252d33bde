Imports System.ComponentModel
''' <summary>
''' The LicenseProvider attribute names the provider that the framework's LicenseManager.Validate
''' uses when Validate below checks this type.
''' </summary>
<LicenseProvider(GetType(NorvatorLicensing.NorvatorLicenseProvider))> _
Public Class SharedLicense

    ''' <summary>
    ''' Cached license, which stays Nothing until Validate succeeds or the License setter assigns
    ''' it; once set, Validate returns it without checking again.
    ''' </summary>
    Private _license As NorvatorLicensing.NorvatorLicense

    Public Sub New()

    End Sub

    Public ReadOnly Property ApplicationName() As String
        Get
            Return My.Settings.ApplicationKey
        End Get
    End Property

    Public Property License() As NorvatorLicensing.NorvatorLicense
        Get
            Return _license
        End Get
        Set(ByVal value As NorvatorLicensing.NorvatorLicense)
            _license = value
        End Set
    End Property

    ''' <summary>
    ''' Reached through the type name, so the value is shared by every SharedLicense instance rather
    ''' than held per object.
    ''' </summary>
    Public Property ProxyServer() As Net.WebProxy
        Get
            Return NorvatorLicensing.LicenseManager.ProxyServer
        End Get
        Set(ByVal value As Net.WebProxy)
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

    Public Function ValidateLicenseSubscription(ByRef License As NorvatorLicensing.NorvatorLicense) As Boolean
        ValidateLicenseSubscription = NorvatorLicensing.LicenseManager.ValidateLicenseSubscription(License)
    End Function

    Public Function Validate() As NorvatorLicensing.NorvatorLicense

        'Test for Null condition and Validate license if necessary.
        'If license actually is Null; 
        If _license Is Nothing Then
            Try
                ' If this throws, _license stays Nothing and the next Validate call tries again;
                ' if the subscription check throws instead, the license already assigned here is
                ' kept.
                _license = LicenseManager.Validate(GetType(SharedLicense), Me)
                ValidateLicenseSubscription(_license)
            Catch ex As Exception
                System.Diagnostics.Debug.Print("License Error: " & ex.Message)
            End Try
        End If

        ' Returns Nothing when validation failed.
        Return _license

    End Function

End Class
