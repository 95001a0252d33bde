' Stand-in for the vendor's licence object, NorvatorLicensing.NorvatorLicense (the code also
' names its base as webxellicensing.NorvatorLicense). Nothing in this library or in the
' programs builds one: the provider grants none. Only a test builds one, through the public
' constructor, and hands it to the program to run what lies behind the licence check.
Namespace webxellicensing

    Public MustInherit Class NorvatorLicense
        Inherits System.ComponentModel.License
    End Class

End Namespace

Namespace NorvatorLicensing

    Public Class NorvatorLicense
        Inherits webxellicensing.NorvatorLicense

        Private ReadOnly _serialNumber As String
        Private ReadOnly _registeredToName As String
        Private ReadOnly _registeredToCompany As String
        Private ReadOnly _isTrial As Boolean
        Private ReadOnly _expires As Date

        Public Sub New(ByVal SerialNumber As String, ByVal RegisteredToName As String, ByVal RegisteredToCompany As String, ByVal IsTrial As Boolean, ByVal Expires As Date)
            _serialNumber = SerialNumber
            _registeredToName = RegisteredToName
            _registeredToCompany = RegisteredToCompany
            _isTrial = IsTrial
            _expires = Expires
        End Sub

        Public ReadOnly Property SerialNumber() As String
            Get
                Return _serialNumber
            End Get
        End Property

        Public ReadOnly Property RegisteredToName() As String
            Get
                Return _registeredToName
            End Get
        End Property

        Public ReadOnly Property RegisteredToCompany() As String
            Get
                Return _registeredToCompany
            End Get
        End Property

        Public ReadOnly Property IsTrial() As Boolean
            Get
                Return _isTrial
            End Get
        End Property

        Public ReadOnly Property Expires() As Date
            Get
                Return _expires
            End Get
        End Property

        ''' <summary>Whole days from today to Expires; 0 once expired.</summary>
        Public ReadOnly Property DaysRemaining() As Integer
            Get
                Return Math.Max(0, (_expires.Date - Date.Today).Days)
            End Get
        End Property

        Public Overrides ReadOnly Property LicenseKey() As String
            Get
                Return _serialNumber
            End Get
        End Property

        ''' <summary>
        ''' Deactivating (to move the licence to another machine) needs the vendor's licence
        ''' server, which this stand-in has not: always refused.
        ''' </summary>
        Public Function Deactivate(ByRef Message As String) As Boolean
            Message = "Deactivation was refused: there is no licence server to release this licence to."
            Return False
        End Function

        Public Overrides Sub Dispose()
        End Sub

    End Class

End Namespace
