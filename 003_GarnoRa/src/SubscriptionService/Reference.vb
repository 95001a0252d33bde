' A SOAP client that sends a serial number to a remote GetExpiryDate operation and returns its
' string reply, either blocking or asynchronously. The constructor takes the endpoint from
' application settings. The shadowed Url and UseDefaultCredentials properties track whether the
' caller chose the credential setting, so credentials switched on automatically for a local
' endpoint are dropped when the client is pointed elsewhere. The async path registers one shared
' callback, which wraps the raw results in GetExpiryDateCompletedEventArgs and raises
' GetExpiryDateCompleted.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SubscriptionService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SubscriptionServiceSoap", [Namespace]:="http://norvator.com/SubscriptionService")>  _
    Partial Public Class SubscriptionService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first async call and then reused, so every later async call completes
        ''' through the same delegate.
        ''' </summary>
        Private GetExpiryDateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local
        ''' endpoint; the Url setter withdraws credentials only in that state.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = Global.GarnoRa.My.MySettings.Default.SageExporter_SubscriptionService_SubscriptionService
            ' A local settings endpoint gets default credentials automatically but is flagged as
            ' not chosen by the caller, so a later Url change can withdraw them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Turns credentials off only when moving from an auto-credentialed local endpoint
                ' to a non-local one. For example, localhost:8080 to a remote host turns them off,
                ' but not after the caller has set UseDefaultCredentials.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Records the choice as the caller's, so later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetExpiryDateCompleted As GetExpiryDateCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://norvator.com/SubscriptionService/GetExpiryDate", RequestNamespace:="http://norvator.com/SubscriptionService", ResponseNamespace:="http://norvator.com/SubscriptionService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExpiryDate(ByVal SerialNumber As String) As String
            ' Index 0 of the returned array holds the operation's return value.
            Dim results() As Object = Me.Invoke("GetExpiryDate", New Object() {SerialNumber})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetExpiryDateAsync(ByVal SerialNumber As String)
            Me.GetExpiryDateAsync(SerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetExpiryDateAsync(ByVal SerialNumber As String, ByVal userState As Object)
            If (Me.GetExpiryDateOperationCompleted Is Nothing) Then
                Me.GetExpiryDateOperationCompleted = AddressOf Me.OnGetExpiryDateOperationCompleted
            End If
            Me.InvokeAsync("GetExpiryDate", New Object() {SerialNumber}, Me.GetExpiryDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExpiryDateOperationCompleted(ByVal arg As Object)
            ' GetExpiryDateCompletedEvent is the event's backing field; the check skips building
            ' event arguments when no handler is attached.
            If (Not (Me.GetExpiryDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExpiryDateCompleted(Me, New GetExpiryDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string counts as non-local and returns before parsing; any
            ' other malformed string makes New Uri throw.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetExpiryDateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw result array from the completed async call; element 0 is the reply string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so results are read only after a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
