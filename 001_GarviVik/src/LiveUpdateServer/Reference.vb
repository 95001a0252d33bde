' A SOAP client for a live-update web service with five operations. They fetch a build number for
' a product key, send a local build number and receive a Boolean, download a byte array, exchange
' a DataSet of client files for a DataSet of updated files, and download one named file. Each
' operation has a blocking method that calls Invoke and async overloads that call InvokeAsync with
' a cached callback. That callback wraps the InvokeCompletedEventArgs in a typed args class and
' raises the matching event, and reading the args' Result rethrows any error or cancellation. The
' constructor reads the endpoint from application settings, and the shadowed Url and
' UseDefaultCredentials properties share a flag that lets a localhost default for credentials be
' undone later.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LiveUpdateSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LiveUpdate
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion callback per operation, created on that operation's first async
        ''' call and reused for every later one.
        ''' </summary>
        Private GetLatestBuildNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLiveUpdateFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadLiveUpdateFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdatedFileListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has assigned UseDefaultCredentials through this class, or when the
        ''' constructor saw a non-local URL. While it stays False, the Url setter may turn default
        ''' credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the endpoint first and then decides about credentials, because that decision is
        ''' made on the URL just assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter below, not straight to the base property.
            Me.Url = My.MySettings.Default.GarviVik_LiveUpdateServer_LiveUpdate
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter marks the flag True, so the next line must run after it to
                ' record that this value came from the constructor rather than the caller.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that moving away from a local endpoint can also drop credentials
        ''' that were only turned on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the flag stays False and a later move
                    ' back to a non-local URL still behaves the same way.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property counts as the caller's choice and stops the Url
        ''' setter from overriding it.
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
        ''' Raised on completion of the matching async call only when at least one handler is
        ''' attached.
        ''' </summary>
        Public Event GetLatestBuildNumberCompleted As GetLatestBuildNumberCompletedEventHandler
        
        Public Event UpdateLiveUpdateFilesCompleted As UpdateLiveUpdateFilesCompletedEventHandler
        
        Public Event DownloadLiveUpdateFilesCompleted As DownloadLiveUpdateFilesCompletedEventHandler
        
        Public Event GetUpdatedFileListCompleted As GetUpdatedFileListCompletedEventHandler
        
        Public Event DownloadFileCompleted As DownloadFileCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLatestBuildNumber", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestBuildNumber(ByVal ProductKey As String) As String
            ' Invoke serializes the arguments in the order given and returns the response parts as
            ' an object array. Element 0 is the return value.
            Dim results() As Object = Me.Invoke("GetLatestBuildNumber", New Object() {ProductKey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetLatestBuildNumberAsync(ByVal ProductKey As String)
            Me.GetLatestBuildNumberAsync(ProductKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back in the completed event and is the key CancelAsync uses to find
        ''' this call.
        ''' </summary>
        Public Overloads Sub GetLatestBuildNumberAsync(ByVal ProductKey As String, ByVal userState As Object)
            ' Creates the callback delegate only once, so repeated async calls share one instance.
            If (Me.GetLatestBuildNumberOperationCompleted Is Nothing) Then
                Me.GetLatestBuildNumberOperationCompleted = AddressOf Me.OnGetLatestBuildNumberOperationCompleted
            End If
            Me.InvokeAsync("GetLatestBuildNumber", New Object() {ProductKey}, Me.GetLatestBuildNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the raw InvokeCompletedEventArgs from the base class and forwards it as the
        ''' typed args class.
        ''' </summary>
        Private Sub OnGetLatestBuildNumberOperationCompleted(ByVal arg As Object)
            ' With no handler attached the result is dropped without being read.
            If (Not (Me.GetLatestBuildNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLatestBuildNumberCompleted(Me, New GetLatestBuildNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one string and reads a Boolean back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLiveUpdateFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLiveUpdateFiles(ByVal LocalBuildNumber As String) As Boolean
            Dim results() As Object = Me.Invoke("UpdateLiveUpdateFiles", New Object() {LocalBuildNumber})
            ' CType unboxes element 0. An empty response part would make this cast fail rather
            ' than return a default.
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
        ''' The reply element is declared as base64Binary, so the bytes arrive encoded as text and
        ''' are decoded into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadLiveUpdateFiles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadLiveUpdateFiles() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' New Object(-1) {} is a zero-length array, since this operation takes no parameters.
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
            ' Passes the same empty argument array as the blocking form; only the callback and
            ' userState differ.
            Me.InvokeAsync("DownloadLiveUpdateFiles", New Object(-1) {}, Me.DownloadLiveUpdateFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadLiveUpdateFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadLiveUpdateFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadLiveUpdateFilesCompleted(Me, New DownloadLiveUpdateFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both DataSets travel as serialized XML, so the returned DataSet is a new object rather
        ''' than the one passed in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUpdatedFileList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdatedFileList(ByVal ProductKey As String, ByVal ClientFiles As System.Data.DataSet) As System.Data.DataSet
            ' ProductKey and ClientFiles must stay in this order to match the parameter order of
            ' the request message.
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
            Me.InvokeAsync("GetUpdatedFileList", New Object() {ProductKey, ClientFiles}, Me.GetUpdatedFileListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUpdatedFileListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdatedFileListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdatedFileListCompleted(Me, New GetUpdatedFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the named file's bytes for the given product key, decoded from base64 like
        ''' DownloadLiveUpdateFiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadFile(ByVal ProductKey As String, ByVal FileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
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
            Me.InvokeAsync("DownloadFile", New Object() {ProductKey, FileName}, Me.DownloadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadFileCompleted(Me, New DownloadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending async call started with the same userState. Its completed event then
        ''' reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as a local endpoint. Null or empty input returns False
        ''' before any parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for relative or malformed text, so a bad setting fails in
            ' the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "loca"& _ 
                            "lHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLatestBuildNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The response parts handed over by the base class. Only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend so that only code in this assembly, such as the proxy's callback, creates these
        ''' args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before any result is read, wrapping the call's Error in a
                ' TargetInvocationException or throwing InvalidOperationException if the call was
                ' cancelled. Results is not touched in those cases.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateLiveUpdateFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts for the Boolean-returning operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this property on a failed or cancelled call throws instead of returning False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadLiveUpdateFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts for the parameterless download.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the decoded bytes as held in the results array, after the same error and
        ''' cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdatedFileListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts for the file-list exchange.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the DataSet deserialized from the response, after the same error and
        ''' cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DownloadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response parts for the single-file download.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the bytes for the file named in the request, after the same error and
        ''' cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each delegate type fixes the args class its event passes, so a handler receives a typed
    ''' Result and needs no cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub GetLatestBuildNumberCompletedEventHandler(ByVal sender As Object, ByVal e As GetLatestBuildNumberCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub UpdateLiveUpdateFilesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLiveUpdateFilesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub DownloadLiveUpdateFilesCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadLiveUpdateFilesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub GetUpdatedFileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdatedFileListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub DownloadFileCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadFileCompletedEventArgs)
End Namespace
