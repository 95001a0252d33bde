' Stand-in for the vendor's NorvatorLicensing licence provider (the vendor's library and its
' licence server are not available). It ALWAYS refuses: it grants no licence, so
' System.ComponentModel.LicenseManager.Validate throws a LicenseException. No key, setting,
' file or date changes that.
Imports System.ComponentModel

Namespace NorvatorLicensing

    Public Class NorvatorLicenseProvider
        Inherits LicFileLicenseProvider

        ''' <summary>Grants no licence (no licence file is read).</summary>
        Public Overrides Function GetLicense(ByVal context As LicenseContext, ByVal type As Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As License
            Return Nothing
        End Function

    End Class

End Namespace
