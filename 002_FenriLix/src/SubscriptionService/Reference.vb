' A SOAP client proxy for one remote operation, GetExpiryDate, which sends a serial number and
' gets back a string. It can be called synchronously through Invoke, or asynchronously through
' InvokeAsync with a completion event. The endpoint URL comes from application settings when the
' proxy is constructed. Url and UseDefaultCredentials shadow the base properties to track whether
' credentials were set by the caller. Default credentials are switched on implicitly for a local
' service and cleared again if the URL later moves to a non-local address. Async outcomes are
' wrapped in GetExpiryDateCompletedEventArgs.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace SubscriptionService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SubscriptionServiceSoap", [Namespace]:="http://norvator.com/SubscriptionService")>  _
    Public Class SubscriptionService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback, created on the first async call and reused for every later one.
        ''' </summary>
        Private GetExpiryDateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's implicit choice of default credentials stands; any
        ''' assignment through the shadowed UseDefaultCredentials sets it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter; the base URL is checked for being local before
            ' the new value is stored.
            Me.Url = My.MySettings.Default.ProductImporter_SubscriptionService_SubscriptionService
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
                ' The old URL is read before assignment: a local service with implicit credentials
                ' moving to a non-local URL loses default credentials, so they are not sent to a
                ' remote host unasked.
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
                ' Setting it explicitly, even to False, stops the Url setter from ever changing
                ' credentials afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetExpiryDateCompleted As GetExpiryDateCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://norvator.com/SubscriptionService/GetExpiryDate", RequestNamespace:="http://norvator.com/SubscriptionService", ResponseNamespace:="http://norvator.com/SubscriptionService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExpiryDate(ByVal SerialNumber As String) As String
            ' Invoke returns the response parts as an object array; element 0 holds the method's
            ' string return value.
            Dim results() As Object = Me.Invoke("GetExpiryDate", New Object() {SerialNumber})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExpiryDateAsync(ByVal SerialNumber As String)
            Me.GetExpiryDateAsync(SerialNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetExpiryDateAsync(ByVal SerialNumber As String, ByVal userState As Object)
            If (Me.GetExpiryDateOperationCompleted Is Nothing) Then
                Me.GetExpiryDateOperationCompleted = AddressOf Me.OnGetExpiryDateOperationCompleted
            End If
            ' userState is handed back in the event args and is the key CancelAsync uses to cancel
            ' this call.
            Me.InvokeAsync("GetExpiryDate", New Object() {SerialNumber}, Me.GetExpiryDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExpiryDateOperationCompleted(ByVal arg As Object)
            ' GetExpiryDateCompletedEvent is the backing delegate VB creates for the event; with
            ' no handlers attached the result is discarded.
            If (Not (Me.GetExpiryDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExpiryDateCompleted(Me, New GetExpiryDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for a host spelled localhost (any case) on a port of 1024 or above; null or
        ''' empty gives False, and a string that is not an absolute URI makes the Uri constructor
        ''' throw.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GetExpiryDateCompletedEventHandler(ByVal sender As Object, ByVal e As GetExpiryDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetExpiryDateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only the proxy's completion callback builds these from
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws the captured error wrapped in TargetInvocationException, or
                ' InvalidOperationException if the call was cancelled, before any result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
