' A SOAP client proxy for a remote update service, whose six operations take a key string, a build
' string, a file name or a DataSet of client files and return a string, a Boolean, a byte array or
' a DataSet. Each operation has a blocking form that calls Invoke and casts the first result, and
' a pair of Async overloads that call InvokeAsync with a callback created on first use. That
' callback wraps the completion data in the operation's own event-args class and raises the
' matching Completed event. The constructor takes the endpoint from application settings, and the
' Url and UseDefaultCredentials shadows share one flag that decides whether automatically enabled
' credentials are dropped when the endpoint changes. Reading Result on any event-args object
' rethrows the call's error or cancellation before returning the value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LiveUpdateServer
    
    ''' <summary>
    ''' Client for the service binding named in the attribute; SoapHttpClientProtocol does the HTTP
    ''' transport and XML serialization, and this class only maps each operation to its request name
    ''' and result type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LiveUpdateSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LiveUpdate
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for the async form of one operation; it stays Nothing until the
        ''' first async call, and that call creates it and reuses it on later calls. The five fields
        ''' below follow the same pattern.
        ''' </summary>
        Private GetLatestBuildNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDownloadURLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLiveUpdateFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadLiveUpdateFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdatedFileListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials were chosen by a caller or the endpoint is not a local high-port
        ''' host; the Url setter turns default credentials off only while this is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from a stored application setting, so the service address can change
        ''' without rebuilding the client.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.SageExporter_LiveUpdateServer_LiveUpdate
            ' For a localhost endpoint on port 1024 or above, default credentials are switched on
            ' without counting as an explicit choice. Any other endpoint is marked explicit, so
            ' later Url changes never touch credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can undo the credentials
        ''' the constructor switched on.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Goes through MyBase so the explicit flag stays False; using the shadowed
                    ' property here would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose credentials, which then
        ''' protects them from the Url setter.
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
        ''' The six Completed events fire only for the Async forms; the blocking functions return
        ''' directly and raise nothing.
        ''' </summary>
        Public Event GetLatestBuildNumberCompleted As GetLatestBuildNumberCompletedEventHandler
        
        Public Event GetDownloadURLCompleted As GetDownloadURLCompletedEventHandler
        
        Public Event UpdateLiveUpdateFilesCompleted As UpdateLiveUpdateFilesCompletedEventHandler
        
        Public Event DownloadLiveUpdateFilesCompleted As DownloadLiveUpdateFilesCompletedEventHandler
        
        Public Event GetUpdatedFileListCompleted As GetUpdatedFileListCompletedEventHandler
        
        Public Event DownloadFileCompleted As DownloadFileCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLatestBuildNumber", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestBuildNumber(ByVal ProductKey As String) As String
            ' Invoke serializes the arguments into the named request and returns the response
            ' parts as an array; element 0 holds the return value.
            Dim results() As Object = Me.Invoke("GetLatestBuildNumber", New Object() {ProductKey})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState leaves the call without a token for CancelAsync to target.
        ''' </summary>
        Public Overloads Sub GetLatestBuildNumberAsync(ByVal ProductKey As String)
            Me.GetLatestBuildNumberAsync(ProductKey, Nothing)
        End Sub
        
        Public Overloads Sub GetLatestBuildNumberAsync(ByVal ProductKey As String, ByVal userState As Object)
            ' The callback is created lazily and reused, so repeated async calls do not allocate
            ' new delegates.
            If (Me.GetLatestBuildNumberOperationCompleted Is Nothing) Then
                Me.GetLatestBuildNumberOperationCompleted = AddressOf Me.OnGetLatestBuildNumberOperationCompleted
            End If
            ' The userState passed here is returned unchanged in the event args and is the token
            ' CancelAsync matches.
            Me.InvokeAsync("GetLatestBuildNumber", New Object() {ProductKey}, Me.GetLatestBuildNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLatestBuildNumberOperationCompleted(ByVal arg As Object)
            ' GetLatestBuildNumberCompletedEvent is the hidden backing field VB creates for the
            ' event; when no handler is attached, the results are discarded and no event-args
            ' object is built.
            If (Not (Me.GetLatestBuildNumberCompletedEvent) Is Nothing) Then
                ' The base class always hands its completion callback an InvokeCompletedEventArgs,
                ' so this cast does not fail.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed through unread; any failure surfaces
                ' only when a handler reads Result.
                RaiseEvent GetLatestBuildNumberCompleted(Me, New GetLatestBuildNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadURL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadURL(ByVal ProductKey As String) As String
            ' Same request and response pattern as GetLatestBuildNumber, with a different request
            ' name.
            Dim results() As Object = Me.Invoke("GetDownloadURL", New Object() {ProductKey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetDownloadURLAsync(ByVal ProductKey As String)
            Me.GetDownloadURLAsync(ProductKey, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadURLAsync(ByVal ProductKey As String, ByVal userState As Object)
            If (Me.GetDownloadURLOperationCompleted Is Nothing) Then
                Me.GetDownloadURLOperationCompleted = AddressOf Me.OnGetDownloadURLOperationCompleted
            End If
            Me.InvokeAsync("GetDownloadURL", New Object() {ProductKey}, Me.GetDownloadURLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDownloadURLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDownloadURLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDownloadURLCompleted(Me, New GetDownloadURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLiveUpdateFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLiveUpdateFiles(ByVal LocalBuildNumber As String) As Boolean
            ' The single argument is the local build string; the response element is deserialized
            ' into a Boolean.
            Dim results() As Object = Me.Invoke("UpdateLiveUpdateFiles", New Object() {LocalBuildNumber})
            ' Under Option Strict Off, CType of a missing value to Boolean yields False, so an
            ' empty response reads as False rather than failing.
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadLiveUpdateFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadLiveUpdateFiles() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' New Object(-1) {} is a zero-length array, because this request carries no
            ' parameters.
            Dim results() As Object = Me.Invoke("DownloadLiveUpdateFiles", New Object(-1) {})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub DownloadLiveUpdateFilesAsync()
            Me.DownloadLiveUpdateFilesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload has no operation argument, so userState is its only parameter.
        ''' </summary>
        Public Overloads Sub DownloadLiveUpdateFilesAsync(ByVal userState As Object)
            If (Me.DownloadLiveUpdateFilesOperationCompleted Is Nothing) Then
                Me.DownloadLiveUpdateFilesOperationCompleted = AddressOf Me.OnDownloadLiveUpdateFilesOperationCompleted
            End If
            Me.InvokeAsync("DownloadLiveUpdateFiles", New Object(-1) {}, Me.DownloadLiveUpdateFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadLiveUpdateFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadLiveUpdateFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadLiveUpdateFilesCompleted(Me, New DownloadLiveUpdateFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUpdatedFileList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdatedFileList(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet) As System.Data.DataSet
            ' Both the key and the DataSet are serialized into the request; the DataSet travels as
            ' XML with its schema, and the reply is rebuilt as a new DataSet.
            Dim results() As Object = Me.Invoke("GetUpdatedFileList", New Object() {ProductKey, ClientFiles})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetUpdatedFileListAsync(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet)
            Me.GetUpdatedFileListAsync(ProductKey, ClientFiles, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller's ClientFiles object is captured in the argument array, so changing it before
        ''' the call completes may change what is sent.
        ''' </summary>
        Public Overloads Sub GetUpdatedFileListAsync(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet, ByVal userState As Object)
            If (Me.GetUpdatedFileListOperationCompleted Is Nothing) Then
                Me.GetUpdatedFileListOperationCompleted = AddressOf Me.OnGetUpdatedFileListOperationCompleted
            End If
            Me.InvokeAsync("GetUpdatedFileList", New Object() {ProductKey, ClientFiles}, Me.GetUpdatedFileListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUpdatedFileListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdatedFileListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdatedFileListCompleted(Me, New GetUpdatedFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadFile(ByVal ProductKey As String, ByVal FileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Two string arguments, in this order, form the request; the reply is decoded from
            ' base64 into bytes like DownloadLiveUpdateFiles.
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
            ' Each async call of any operation runs through the base class's InvokeAsync with its
            ' own userState for tracking.
            Me.InvokeAsync("DownloadFile", New Object() {ProductKey, FileName}, Me.DownloadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadFileCompleted(Me, New DownloadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method with a public one so callers can cancel by the userState given
        ''' to an Async call; the matching Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for a localhost host on a port of 1024 or above; the constructor and the Url
        ''' setter use this to decide on default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url returns False before any parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws for a relative or malformed address, so a bad setting value fails in
            ' the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion data for the async GetLatestBuildNumber call; the base class stores the error,
    ''' the cancelled flag and userState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLatestBuildNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response parts from the service; element 0 is the operation's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend so that only this assembly's proxy can build it, from the parts of an
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled: a TargetInvocationException wraps
                ' the error, and a cancelled call gives InvalidOperationException. A handler
                ' should check Error or Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Only reached on success, when results holds the deserialized reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetDownloadURLAsync, with the same rethrow-on-read rule.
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
                ' Reading Result after a failed or cancelled call throws here instead of returning
                ' Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateLiveUpdateFilesAsync, exposing the Boolean reply.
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
                ' Checked before the cast, so a failed call cannot be mistaken for a False reply.
                Me.RaiseExceptionIfNecessary
                ' On success, element 0 converts to Boolean; a Nothing element becomes False under
                ' Option Strict Off.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for DownloadLiveUpdateFilesAsync, carrying the decoded bytes.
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
                ' Error and cancellation are checked before the byte array is handed out.
                Me.RaiseExceptionIfNecessary
                ' Returns the array held in results rather than a copy, so changes by one handler
                ' are seen by later handlers of the same event.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetUpdatedFileListAsync, carrying the DataSet rebuilt from the reply.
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
                ' A failed or cancelled call throws here, so no half-filled DataSet is returned.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the DataSet deserialized from the reply; it is a different object
                ' from the ClientFiles that was sent.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for DownloadFileAsync; the reply is the requested file's contents as bytes.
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
                ' Same guard as the other Result properties: an error or a cancellation throws
                ' before the cast.
                Me.RaiseExceptionIfNecessary
                ' The cast returns the decoded byte array for the requested file, and every read
                ' returns that same array.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
End Namespace
