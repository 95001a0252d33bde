' Wraps a remote SOAP update service so callers can invoke its six web operations over HTTP, each
' in a blocking form and an event-based asynchronous form. Blocking calls go through Invoke and
' cast the first element of the returned object array to the declared type. Asynchronous calls go
' through InvokeAsync with a cached callback, which wraps the outcome in an operation-specific
' event-args class and raises the matching Completed event. The shadowed Url and
' UseDefaultCredentials properties share a flag, so default credentials applied automatically for
' a local endpoint are dropped once the address moves away from it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LiveUpdateServer
    
    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to one SOAP binding name and XML
    ''' namespace. Request and response element names are resolved within that namespace, so the
    ''' server must use the same namespace or serialization fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LiveUpdateSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LiveUpdate
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback is cached per operation. Each stays Nothing until its operation's first
        ''' Async call creates it, and that same delegate is reused afterwards.
        ''' </summary>
        Private GetLatestBuildNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDownloadURLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLiveUpdateFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadLiveUpdateFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdatedFileListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once the caller sets UseDefaultCredentials, or when the constructor finds a
        ''' non-local endpoint. While it is False, the Url setter may switch default credentials off
        ''' on its own.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint is read from application settings through the shadowed Url setter. The base
        ''' Url does not yet point at a local address at that moment, so the setter leaves
        ''' credentials alone here.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.ProductImporter_LiveUpdateServer_LiveUpdate
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the shadowed property also sets the flag to True. The next line
                ' must therefore come after this one, so the choice is recorded as automatic;
                ' reversing the two lines would stop the Url setter from ever undoing it.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint is treated as explicitly configured. As a result,
                ' later Url changes on this instance never touch the credentials setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The property shadows rather than overrides the base property. The credential logic
        ''' therefore runs only when the proxy is used through a LiveUpdate reference, not through a
        ''' SoapHttpClientProtocol reference.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The test reads the current address before it is replaced. For example, an old
                ' address on host localhost port 8080, the flag False and a new address on another
                ' host pass all three tests, so default credentials are turned off. If the new
                ' address were localhost port 9000, the third test fails and the credentials stay
                ' on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the flag stays False. Going
                    ' through the shadowed setter would mark the setting as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here marks the setting as explicit, so later Url changes no longer alter
        ''' it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised from its matching On...OperationCompleted callback after
        ''' InvokeAsync finishes. Handlers receive a typed args object whose Result property throws
        ''' if the call failed or was cancelled.
        ''' </summary>
        Public Event GetLatestBuildNumberCompleted As GetLatestBuildNumberCompletedEventHandler
        
        Public Event GetDownloadURLCompleted As GetDownloadURLCompletedEventHandler
        
        Public Event UpdateLiveUpdateFilesCompleted As UpdateLiveUpdateFilesCompletedEventHandler
        
        Public Event DownloadLiveUpdateFilesCompleted As DownloadLiveUpdateFilesCompletedEventHandler
        
        Public Event GetUpdatedFileListCompleted As GetUpdatedFileListCompletedEventHandler
        
        Public Event DownloadFileCompleted As DownloadFileCompletedEventHandler
        
        ''' <summary>
        ''' The call uses the wrapped document/literal style: ProductKey becomes a child element of
        ''' a GetLatestBuildNumber request element, and the first URI is sent as the SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLatestBuildNumber", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestBuildNumber(ByVal ProductKey As String) As String
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. It returns the deserialized outputs as an array whose element 0 is the return
            ' value.
            Dim results() As Object = Me.Invoke("GetLatestBuildNumber", New Object() {ProductKey})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This convenience overload passes Nothing as the user state, which later reappears as
        ''' UserState in the event args.
        ''' </summary>
        Public Overloads Sub GetLatestBuildNumberAsync(ByVal ProductKey As String)
            Me.GetLatestBuildNumberAsync(ProductKey, Nothing)
        End Sub
        
        Public Overloads Sub GetLatestBuildNumberAsync(ByVal ProductKey As String, ByVal userState As Object)
            ' The callback is created only once and then kept, so repeated calls reuse one
            ' delegate instead of allocating a new one each time.
            If (Me.GetLatestBuildNumberOperationCompleted Is Nothing) Then
                Me.GetLatestBuildNumberOperationCompleted = AddressOf Me.OnGetLatestBuildNumberOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the exchange ends, the base class calls the
            ' cached callback with an InvokeCompletedEventArgs holding the results, the error, the
            ' cancellation flag and userState.
            Me.InvokeAsync("GetLatestBuildNumber", New Object() {ProductKey}, Me.GetLatestBuildNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLatestBuildNumberOperationCompleted(ByVal arg As Object)
            ' GetLatestBuildNumberCompletedEvent is the hidden backing field that VB creates for
            ' the event. Testing it skips building args when no handler is attached.
            If (Not (Me.GetLatestBuildNumberCompletedEvent) Is Nothing) Then
                ' The argument is the InvokeCompletedEventArgs that the base class built for this
                ' operation, which is why a direct cast is used.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are handed over unchanged. Reading the return value
                ' is deferred until a handler reads Result, where the error check runs first.
                RaiseEvent GetLatestBuildNumberCompleted(Me, New GetLatestBuildNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same wrapped document/literal shape as GetLatestBuildNumber, with its own
        ''' SOAPAction and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadURL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadURL(ByVal ProductKey As String) As String
            ' The name passed to Invoke must equal this method's name, because the base class uses
            ' it to find the method's SOAP metadata.
            Dim results() As Object = Me.Invoke("GetDownloadURL", New Object() {ProductKey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetDownloadURLAsync(ByVal ProductKey As String)
            Me.GetDownloadURLAsync(ProductKey, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadURLAsync(ByVal ProductKey As String, ByVal userState As Object)
            ' The callback is bound lazily, exactly as in GetLatestBuildNumberAsync.
            If (Me.GetDownloadURLOperationCompleted Is Nothing) Then
                Me.GetDownloadURLOperationCompleted = AddressOf Me.OnGetDownloadURLOperationCompleted
            End If
            Me.InvokeAsync("GetDownloadURL", New Object() {ProductKey}, Me.GetDownloadURLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDownloadURLOperationCompleted(ByVal arg As Object)
            ' Args are built only when a handler is attached to GetDownloadURLCompleted.
            If (Not (Me.GetDownloadURLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDownloadURLCompleted(Me, New GetDownloadURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLiveUpdateFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLiveUpdateFiles(ByVal LocalBuildNumber As String) As Boolean
            ' The caller's build number string is the only request element.
            Dim results() As Object = Me.Invoke("UpdateLiveUpdateFiles", New Object() {LocalBuildNumber})
            ' CType unboxes the returned Boolean. If the element were Nothing, VB would convert it
            ' to False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateLiveUpdateFilesAsync(ByVal LocalBuildNumber As String)
            Me.UpdateLiveUpdateFilesAsync(LocalBuildNumber, Nothing)
        End Sub
        
        Public Overloads Sub UpdateLiveUpdateFilesAsync(ByVal LocalBuildNumber As String, ByVal userState As Object)
            If (Me.UpdateLiveUpdateFilesOperationCompleted Is Nothing) Then
                Me.UpdateLiveUpdateFilesOperationCompleted = AddressOf Me.OnUpdateLiveUpdateFilesOperationCompleted
            End If
            Me.InvokeAsync("UpdateLiveUpdateFiles", New Object() {LocalBuildNumber}, Me.UpdateLiveUpdateFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLiveUpdateFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLiveUpdateFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLiveUpdateFilesCompleted(Me, New UpdateLiveUpdateFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The response element is declared base64Binary, so the byte array travels as base64 text
        ''' in the SOAP body and is decoded back into raw bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadLiveUpdateFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadLiveUpdateFiles() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' New Object(-1) {} is an empty array: an upper bound of -1 means zero elements, which
            ' matches the empty parameter list.
            Dim results() As Object = Me.Invoke("DownloadLiveUpdateFiles", New Object(-1) {})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub DownloadLiveUpdateFilesAsync()
            Me.DownloadLiveUpdateFilesAsync(Nothing)
        End Sub
        
        Public Overloads Sub DownloadLiveUpdateFilesAsync(ByVal userState As Object)
            If (Me.DownloadLiveUpdateFilesOperationCompleted Is Nothing) Then
                Me.DownloadLiveUpdateFilesOperationCompleted = AddressOf Me.OnDownloadLiveUpdateFilesOperationCompleted
            End If
            ' The same empty argument array is used here, because the operation takes no request
            ' parameters.
            Me.InvokeAsync("DownloadLiveUpdateFiles", New Object(-1) {}, Me.DownloadLiveUpdateFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadLiveUpdateFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadLiveUpdateFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadLiveUpdateFilesCompleted(Me, New DownloadLiveUpdateFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A DataSet is serialized as XML in both directions, so the server must accept and return
        ''' a DataSet-shaped element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUpdatedFileList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdatedFileList(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet) As System.Data.DataSet
            ' ProductKey and ClientFiles are passed in this order, which must match the parameter
            ' order of the attributed method.
            Dim results() As Object = Me.Invoke("GetUpdatedFileList", New Object() {ProductKey, ClientFiles})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetUpdatedFileListAsync(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet)
            Me.GetUpdatedFileListAsync(ProductKey, ClientFiles, Nothing)
        End Sub
        
        Public Overloads Sub GetUpdatedFileListAsync(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetUpdatedFileListOperationCompleted Is Nothing) Then
                Me.GetUpdatedFileListOperationCompleted = AddressOf Me.OnGetUpdatedFileListOperationCompleted
            End If
            ' The argument order here must stay the same as in the blocking GetUpdatedFileList.
            Me.InvokeAsync("GetUpdatedFileList", New Object() {ProductKey, ClientFiles}, Me.GetUpdatedFileListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUpdatedFileListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdatedFileListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdatedFileListCompleted(Me, New GetUpdatedFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' As with DownloadLiveUpdateFiles, the returned bytes arrive as base64 text and are
        ''' decoded by the serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadFile(ByVal ProductKey As String, ByVal FileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' ProductKey and FileName are sent as two request elements, in the method's parameter
            ' order.
            Dim results() As Object = Me.Invoke("DownloadFile", New Object() {ProductKey, FileName})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub DownloadFileAsync(ByVal ProductKey As String, ByVal FileName As String)
            Me.DownloadFileAsync(ProductKey, FileName, Nothing)
        End Sub
        
        Public Overloads Sub DownloadFileAsync(ByVal ProductKey As String, ByVal FileName As String, ByVal userState As Object)
            If (Me.DownloadFileOperationCompleted Is Nothing) Then
                Me.DownloadFileOperationCompleted = AddressOf Me.OnDownloadFileOperationCompleted
            End If
            ' The completion callback is shared by every DownloadFileAsync call on this instance.
            ' Handlers can tell concurrent downloads apart only through the userState each call
            ' supplied.
            Me.InvokeAsync("DownloadFile", New Object() {ProductKey, FileName}, Me.DownloadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadFileCompleted(Me, New DownloadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The call forwards to the base class, which cancels the pending asynchronous call started
        ''' with the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' An address counts as local when its host is localhost in any letter case and its port is
        ''' 1024 or higher. For example, localhost on port 8080 gives True, while localhost with no
        ''' port uses HTTP's default of 80 and gives False; any other host gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and empty input return False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException.
            ' That exception reaches the caller of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' These are the typed arguments for GetLatestBuildNumberCompleted. The constructor is Friend,
    ''' so only code in this assembly creates them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLatestBuildNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the raw output array from the call, with the return value at element 0. It is
        ''' read only after the error and cancellation checks pass.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException for a cancelled call,
                ' or a TargetInvocationException wrapping Error for a failed one. Either way,
                ' results(0) is read only for successful calls.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These are the typed arguments for GetDownloadURLCompleted, built the same way as
    ''' GetLatestBuildNumberCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDownloadURLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This checks for failure or cancellation before the string is read from element
                ' 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These are the typed arguments for UpdateLiveUpdateFilesCompleted, carrying a Boolean result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateLiveUpdateFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The boxed Boolean at element 0 is unboxed here, and only after the success
                ' check.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These are the typed arguments for DownloadLiveUpdateFilesCompleted, carrying the decoded
    ''' bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadLiveUpdateFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The decoded byte array is returned as is from element 0.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These are the typed arguments for GetUpdatedFileListCompleted, carrying the deserialized
    ''' DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdatedFileListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result on a failed or cancelled call throws here instead of returning a
                ' partial DataSet.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These are the typed arguments for DownloadFileCompleted; UserState identifies which
    ''' DownloadFileAsync call finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                ' The error and cancellation checks run before the bytes at element 0 are
                ' returned.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
End Namespace
