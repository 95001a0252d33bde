Imports System.Runtime.Serialization
Imports System.Xml


Partial Public Class DataDataSet
    Inherits DataSet
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Xml.Schema.XmlSchemaSet) As Xml.Schema.XmlSchemaComplexType
        Dim ds As DataDataSet = New DataDataSet()
        Dim type As Xml.Schema.XmlSchemaComplexType = New Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Xml.Schema.XmlSchemaSequence = New Xml.Schema.XmlSchemaSequence()
        Dim any As Xml.Schema.XmlSchemaAny = New Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As IO.MemoryStream = New IO.MemoryStream()
            Dim s2 As IO.MemoryStream = New IO.MemoryStream()
            Try 
                Dim schema As Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class FTPServersRow
        Inherits DataRow
        
        Private Ftp As Global.Chilkat.Ftp2
        Private SFtp As Chilkat.SFtp
        
        Public Property IsConnected As Boolean
        Public Property LastErrorText As String
        
        Private tableFTPServers As FTPServersDataTable
        
        Public Function Connect() As Boolean
            Select Case FtpType
                Case "FTP"
                    If Ftp Is Nothing Then
                        Ftp = New Global.Chilkat.Ftp2()
                        Ftp.Hostname = Server
                        Ftp.Username = User
                        Ftp.Password = Password
                        Ftp.Passive = Passive
                        Ftp.Port = Port
                    End If
                    Dim vhold = Ftp.Connect()

                    If Not vhold Then
                        LastErrorText = Ftp.LastErrorText
                        Return False
                    End If

                    Return True
                    
                Case "SFTP"
                    
                    If SFtp Is Nothing Then
                        SFtp = New Global.Chilkat.SFtp()
                    End If

                    SFtp.ConnectTimeoutMs = 5000
                    SFtp.IdleTimeoutMs = 10000

                    Dim vhold2 = SFtp.Connect(Server, Port)
                    
                    If Not vhold2 Then
                        LastErrorText = SFtp.LastErrorText
                        Return False
                    End If
                    
                    If Password <> "" Then
                        If Not SFtp.AuthenticatePw(User, Password) Then
                            LastErrorText = SFtp.LastErrorText
                            Return False
                        End If
                    Else
                        
                        Dim sshKey As New Chilkat.SshKey
                        Dim privateKey = sshKey.LoadText(AuthKey)
                                                
                        If sshKey.LastMethodSuccess = False Then
                            LastErrorText = sshKey.LastErrorText
                            Return False
                        End If
                                                
                        Dim success As Boolean = sshKey.FromOpenSshPrivateKey(privateKey)
                        If (success <> True) Then
                            LastErrorText = sshKey.LastErrorText
                            Return False
                        End If
                    
                        success = SFtp.AuthenticatePk(User, sshKey)
                        If (success <> True) Then
                            LastErrorText = SFtp.LastErrorText
                            Return False
                        End If
                    
                    End If
                    
                    Dim vHold3 = SFtp.InitializeSftp()
                    
                    If Not vHold3 Then
                        LastErrorText = SFtp.LastErrorText
                        Return False
                    End If
                    
                    Return True
                Case Else
                    Return False
            
            End Select
        End Function
        
        Public Function UploadFile(LocalPath As String, RemotePath As String) As Boolean
            Select Case FtpType
                Case "FTP"
                    If Ftp IsNot Nothing Then
                        Dim vHold = Ftp.PutFile(LocalPath,RemotePath)

                        If Not vHold Then
                            LastErrorText = Ftp.LastErrorText
                            Return False
                        End If

                        Return True
                        
                    End If
                    Return False
                    
                Case "SFTP"
                    
                    If SFtp Is Nothing Then
                        
                    Else
                        Dim vHold = SFtp.UploadFileByName(RemotePath, LocalPath)

                        If Not vHold Then
                            LastErrorText = SFtp.LastErrorText
                            Return False
                        End If

                        Return True
                    End If
                Case Else
                    Return False
            
            End Select
            Return False
        End Function
        
        Public Function PutFileFromBinaryData(UploadPath As String, FileBytes As Byte()) As Boolean
            Select Case FtpType
                Case "FTP"
                    If Ftp IsNot Nothing Then
                        Dim vHold = Ftp.PutFileFromBinaryData(UploadPath, FileBytes)

                        If Not vHold Then
                            LastErrorText = Ftp.LastErrorText
                            Return False
                        End If

                        Return True
                        
                    End If
                    Return False
                    
                Case "SFTP"
                    
                    If SFtp IsNot Nothing Then
                                                
                        Dim vBd As New Chilkat.BinData
                        vBd.AppendBinary(FileBytes)
                        
                        Dim success As Boolean = SFtp.UploadBd(vBd, UploadPath)

                        If Not success Then
                            LastErrorText = SFtp.LastErrorText
                            Return False
                        End If

                        Return True
                    End If
                    
                Case Else
                    Return False
            End Select
            Return False
        End Function
        
        Public Function DirExists(RemotePath As String) As Boolean
            Select Case FtpType
                Case "FTP"
                    If Ftp.ChangeRemoteDir(RemotePath) Then
                        Ftp.ChangeRemoteDir("/")
                        Return True
                    Else
                        Ftp.ChangeRemoteDir("/")
                        Return False
                    End If
                    
                Case "SFTP"
                    
                    Dim Ghandle As String
                                
                    Ghandle = SFtp.OpenDir(RemotePath)
                                
                    If Ghandle IsNot Nothing Then
                        SFtp.CloseHandle(Ghandle)
                        Return True
                    End If
                    
                    Return False
                    
                Case Else
                    Return False
            
            End Select
        End Function
        
        Public Function Disconnect() As Boolean
            Select Case FtpType
                Case "FTP"
                    IsConnected = False
                    If Ftp IsNot Nothing Then
                        If Not Ftp.Disconnect() Then
                            LastErrorText = Ftp.LastErrorText
                            Return False
                        End If
                        Return True
                    End If
                    Return True
                Case "SFTP"
                    IsConnected = False
                    Try
                        SFtp.Disconnect()
                    Catch ex As Exception
                        
                    End Try
                    Return True
                Case Else
                    Return False
            
            End Select
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.IsConnected = false
            Me.LastErrorText = ""
            Me.tableFTPServers = CType(Me.Table,FTPServersDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FTPConnectionID() As Integer
            Get
                Return CType(Me(Me.tableFTPServers.FTPConnectionIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFTPServers.FTPConnectionIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Name() As String
            Get
                If Me.IsNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFTPServers.NameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFTPServers.NameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Server() As String
            Get
                If Me.IsServerNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFTPServers.ServerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFTPServers.ServerColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property User() As String
            Get
                If Me.IsUserNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFTPServers.UserColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFTPServers.UserColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Password() As String
            Get
                If Me.IsPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFTPServers.PasswordColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFTPServers.PasswordColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Passive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFTPServers.PassiveColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Passive' in table 'FTPServers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTPServers.PassiveColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FtpType() As String
            Get
                If Me.IsFtpTypeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFTPServers.FtpTypeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFTPServers.FtpTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AuthKey() As String
            Get
                If Me.IsAuthKeyNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableFTPServers.AuthKeyColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFTPServers.AuthKeyColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Port() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFTPServers.PortColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Port' in table 'FTPServers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTPServers.PortColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.NameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNameNull()
            Me(Me.tableFTPServers.NameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsServerNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.ServerColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetServerNull()
            Me(Me.tableFTPServers.ServerColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUserNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.UserColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUserNull()
            Me(Me.tableFTPServers.UserColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPasswordNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.PasswordColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPasswordNull()
            Me(Me.tableFTPServers.PasswordColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPassiveNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.PassiveColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPassiveNull()
            Me(Me.tableFTPServers.PassiveColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFtpTypeNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.FtpTypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFtpTypeNull()
            Me(Me.tableFTPServers.FtpTypeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAuthKeyNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.AuthKeyColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAuthKeyNull()
            Me(Me.tableFTPServers.AuthKeyColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPortNull() As Boolean
            Return Me.IsNull(Me.tableFTPServers.PortColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPortNull()
            Me(Me.tableFTPServers.PortColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JobsDataTable
        Inherits Global.System.Data.TypedTableBase(Of JobsRow)
        
        Private columnJobID As Global.System.Data.DataColumn
        
        Private columnJobType As Global.System.Data.DataColumn
        
        Private columnCategoryID As Global.System.Data.DataColumn
        
        Private columnSortOrder As Global.System.Data.DataColumn
        
        Private columnJobName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnLastExported As Global.System.Data.DataColumn
        
        Private columnLastRunErrorCount As Global.System.Data.DataColumn
        
        Private columnSageConnectionID As Global.System.Data.DataColumn
        
        Private columnDbConnectionID As Global.System.Data.DataColumn
        
        Private columnExportTo As Global.System.Data.DataColumn
        
        Private columnFiltersEnabled As Global.System.Data.DataColumn
        
        Private columnSaveIn As Global.System.Data.DataColumn
        
        Private columnCsvDelimiter As Global.System.Data.DataColumn
        
        Private columnCsvTextQualifier As Global.System.Data.DataColumn
        
        Private columnCsvForceQualifier As Global.System.Data.DataColumn
        
        Private columnCsvEscapeMode As Global.System.Data.DataColumn
        
        Private columnHttpUrl As Global.System.Data.DataColumn
        
        Private columnHttpUsername As Global.System.Data.DataColumn
        
        Private columnHttpPassword As Global.System.Data.DataColumn
        
        Private columnHttpNtlmAuth As Global.System.Data.DataColumn
        
        Private columnHttpReadTimeOut As Global.System.Data.DataColumn
        
        Private columnUseHttpErrorResponse As Global.System.Data.DataColumn
        
        Private columnHttpDisplayResponse As Global.System.Data.DataColumn
        
        Private columnUploadAsZip As Global.System.Data.DataColumn
        
        Private columnWordDoc As Global.System.Data.DataColumn
        
        Private columnOpenFileAfterExport As Global.System.Data.DataColumn
        
        Private columnSmtpServer As Global.System.Data.DataColumn
        
        Private columnSmtpUser As Global.System.Data.DataColumn
        
        Private columnSmtpPassword As Global.System.Data.DataColumn
        
        Private columnSmtpFrom As Global.System.Data.DataColumn
        
        Private columnSmtpTo As Global.System.Data.DataColumn
        
        Private columnFileFormat As Global.System.Data.DataColumn
        
        Private columnFTPConnectionID As Global.System.Data.DataColumn
        
        Private columnFtpDirectory As Global.System.Data.DataColumn
        
        Private columnSeparateFiles As Global.System.Data.DataColumn
        
        Private columnShowExportPreview As Global.System.Data.DataColumn
        
        Private columnHttpPostMode As Global.System.Data.DataColumn
        
        Private columnRestrictImagesWithWebPublishFlag As Global.System.Data.DataColumn
        
        Private columnMaxImageWidth As Global.System.Data.DataColumn
        
        Private columnMaxImageHeight As Global.System.Data.DataColumn
        
        Private columnImgCompressionLevel As Global.System.Data.DataColumn
        
        Private columnJobEnabled As Global.System.Data.DataColumn
        
        Private columnPublishNewUpdatedImagesOnly As Global.System.Data.DataColumn
        
        Private columnFileNameExpression As Global.System.Data.DataColumn
        
        Private columnUseJoins As Global.System.Data.DataColumn
        
        Private columnOnlyIncludeRecordsWithChildren As Global.System.Data.DataColumn
        
        Private columnFilePath As Global.System.Data.DataColumn
        
        Private columnSOIDataSource As Global.System.Data.DataColumn
        
        Private columnSOIInvoicePaidFilter As Global.System.Data.DataColumn
        
        Private columnUseXMLAttrubutes As Global.System.Data.DataColumn
        
        Private columnHierarchalFiles As Global.System.Data.DataColumn
        
        Private columnExcludeRelatedColumn As Global.System.Data.DataColumn
        
        Private columnExtension As Global.System.Data.DataColumn
        
        Private columnEmailSubject As Global.System.Data.DataColumn
        
        Private columnEmailBody As Global.System.Data.DataColumn
        
        Private columnEnabledLogging As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Jobs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property JobIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property JobTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CategoryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SortOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property JobNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastExportedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastExported
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastRunErrorCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastRunErrorCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SageConnectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSageConnectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DbConnectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDbConnectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExportToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FiltersEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiltersEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SaveInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaveIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CsvDelimiterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsvDelimiter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CsvTextQualifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsvTextQualifier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CsvForceQualifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsvForceQualifier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CsvEscapeModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCsvEscapeMode
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event JobsRowChanging As JobsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event JobsRowChanged As JobsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event JobsRowDeleting As JobsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event JobsRowDeleted As JobsRowChangeEventHandler
        
    End Class
    
End Class
