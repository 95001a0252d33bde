Partial Public Class DataDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JobsDataTable
        Inherits Global.System.Data.TypedTableBase(Of JobsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJobID = New Global.System.Data.DataColumn("JobID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobID)
            Me.columnJobType = New Global.System.Data.DataColumn("JobType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobType)
            Me.columnCategoryID = New Global.System.Data.DataColumn("CategoryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryID)
            Me.columnSortOrder = New Global.System.Data.DataColumn("SortOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortOrder)
            Me.columnJobName = New Global.System.Data.DataColumn("JobName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastExported = New Global.System.Data.DataColumn("LastExported", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastExported)
            Me.columnLastRunErrorCount = New Global.System.Data.DataColumn("LastRunErrorCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastRunErrorCount)
            Me.columnSageConnectionID = New Global.System.Data.DataColumn("SageConnectionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSageConnectionID)
            Me.columnDbConnectionID = New Global.System.Data.DataColumn("DbConnectionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDbConnectionID)
            Me.columnExportTo = New Global.System.Data.DataColumn("ExportTo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportTo)
            Me.columnFiltersEnabled = New Global.System.Data.DataColumn("FiltersEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiltersEnabled)
            Me.columnSaveIn = New Global.System.Data.DataColumn("SaveIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaveIn)
            Me.columnCsvDelimiter = New Global.System.Data.DataColumn("CsvDelimiter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsvDelimiter)
            Me.columnCsvTextQualifier = New Global.System.Data.DataColumn("CsvTextQualifier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsvTextQualifier)
            Me.columnCsvForceQualifier = New Global.System.Data.DataColumn("CsvForceQualifier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsvForceQualifier)
            Me.columnCsvEscapeMode = New Global.System.Data.DataColumn("CsvEscapeMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCsvEscapeMode)
            Me.columnHttpUrl = New Global.System.Data.DataColumn("HttpUrl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpUrl)
            Me.columnHttpUsername = New Global.System.Data.DataColumn("HttpUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpUsername)
            Me.columnHttpPassword = New Global.System.Data.DataColumn("HttpPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpPassword)
            Me.columnHttpNtlmAuth = New Global.System.Data.DataColumn("HttpNtlmAuth", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpNtlmAuth)
            Me.columnHttpReadTimeOut = New Global.System.Data.DataColumn("HttpReadTimeOut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpReadTimeOut)
            Me.columnUseHttpErrorResponse = New Global.System.Data.DataColumn("UseHttpErrorResponse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseHttpErrorResponse)
            Me.columnHttpDisplayResponse = New Global.System.Data.DataColumn("HttpDisplayResponse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpDisplayResponse)
            Me.columnUploadAsZip = New Global.System.Data.DataColumn("UploadAsZip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploadAsZip)
            Me.columnWordDoc = New Global.System.Data.DataColumn("WordDoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWordDoc)
            Me.columnOpenFileAfterExport = New Global.System.Data.DataColumn("OpenFileAfterExport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpenFileAfterExport)
            Me.columnSmtpServer = New Global.System.Data.DataColumn("SmtpServer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmtpServer)
            Me.columnSmtpUser = New Global.System.Data.DataColumn("SmtpUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmtpUser)
            Me.columnSmtpPassword = New Global.System.Data.DataColumn("SmtpPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmtpPassword)
            Me.columnSmtpFrom = New Global.System.Data.DataColumn("SmtpFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmtpFrom)
            Me.columnSmtpTo = New Global.System.Data.DataColumn("SmtpTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmtpTo)
            Me.columnFileFormat = New Global.System.Data.DataColumn("FileFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileFormat)
            Me.columnFTPConnectionID = New Global.System.Data.DataColumn("FTPConnectionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPConnectionID)
            Me.columnFtpDirectory = New Global.System.Data.DataColumn("FtpDirectory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFtpDirectory)
            Me.columnSeparateFiles = New Global.System.Data.DataColumn("SeparateFiles", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeparateFiles)
            Me.columnShowExportPreview = New Global.System.Data.DataColumn("ShowExportPreview", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowExportPreview)
            Me.columnHttpPostMode = New Global.System.Data.DataColumn("HttpPostMode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHttpPostMode)
            Me.columnRestrictImagesWithWebPublishFlag = New Global.System.Data.DataColumn("RestrictImagesWithWebPublishFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestrictImagesWithWebPublishFlag)
            Me.columnMaxImageWidth = New Global.System.Data.DataColumn("MaxImageWidth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxImageWidth)
            Me.columnMaxImageHeight = New Global.System.Data.DataColumn("MaxImageHeight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxImageHeight)
            Me.columnImgCompressionLevel = New Global.System.Data.DataColumn("ImgCompressionLevel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImgCompressionLevel)
            Me.columnJobEnabled = New Global.System.Data.DataColumn("JobEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobEnabled)
            Me.columnPublishNewUpdatedImagesOnly = New Global.System.Data.DataColumn("PublishNewUpdatedImagesOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPublishNewUpdatedImagesOnly)
            Me.columnFileNameExpression = New Global.System.Data.DataColumn("FileNameExpression", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileNameExpression)
            Me.columnUseJoins = New Global.System.Data.DataColumn("UseJoins", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseJoins)
            Me.columnOnlyIncludeRecordsWithChildren = New Global.System.Data.DataColumn("OnlyIncludeRecordsWithChildren", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnlyIncludeRecordsWithChildren)
            Me.columnFilePath = New Global.System.Data.DataColumn("FilePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilePath)
            Me.columnSOIDataSource = New Global.System.Data.DataColumn("SOIDataSource", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOIDataSource)
            Me.columnSOIInvoicePaidFilter = New Global.System.Data.DataColumn("SOIInvoicePaidFilter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOIInvoicePaidFilter)
            Me.columnUseXMLAttrubutes = New Global.System.Data.DataColumn("UseXMLAttrubutes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseXMLAttrubutes)
            Me.columnHierarchalFiles = New Global.System.Data.DataColumn("HierarchalFiles", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHierarchalFiles)
            Me.columnExcludeRelatedColumn = New Global.System.Data.DataColumn("ExcludeRelatedColumn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcludeRelatedColumn)
            Me.columnExtension = New Global.System.Data.DataColumn("Extension", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtension)
            Me.columnEmailSubject = New Global.System.Data.DataColumn("EmailSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailSubject)
            Me.columnEmailBody = New Global.System.Data.DataColumn("EmailBody", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailBody)
            Me.columnEnabledLogging = New Global.System.Data.DataColumn("EnabledLogging", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnabledLogging)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJobID}, true))
            Me.columnJobID.AutoIncrement = true
            Me.columnJobID.AutoIncrementSeed = 1
            Me.columnJobID.AllowDBNull = false
            Me.columnJobID.Unique = true
            Me.columnJobType.DefaultValue = CType(1,Integer)
            Me.columnCategoryID.DefaultValue = CType(0,Integer)
            Me.columnSortOrder.DefaultValue = CType(0,Integer)
            Me.columnJobName.MaxLength = 255
            Me.columnLastExported.DefaultValue = CType("Never",String)
            Me.columnLastRunErrorCount.DefaultValue = CType(0,Integer)
            Me.columnSageConnectionID.AllowDBNull = false
            Me.columnSageConnectionID.DefaultValue = CType(0,Integer)
            Me.columnDbConnectionID.DefaultValue = CType(0,Integer)
            Me.columnExportTo.DefaultValue = CType(3,Integer)
            Me.columnFiltersEnabled.DefaultValue = CType(false,Boolean)
            Me.columnCsvDelimiter.DefaultValue = CType(",",String)
            Me.columnCsvTextQualifier.DefaultValue = CType("""",String)
            Me.columnCsvForceQualifier.DefaultValue = CType(false,Boolean)
            Me.columnCsvEscapeMode.DefaultValue = CType("Doubled",String)
            Me.columnHttpUrl.DefaultValue = CType("http://",String)
            Me.columnHttpNtlmAuth.DefaultValue = CType(false,Boolean)
            Me.columnHttpReadTimeOut.DefaultValue = CType(20,Integer)
            Me.columnUseHttpErrorResponse.DefaultValue = CType(false,Boolean)
            Me.columnHttpDisplayResponse.DefaultValue = CType(false,Boolean)
            Me.columnUploadAsZip.DefaultValue = CType(false,Boolean)
            Me.columnOpenFileAfterExport.DefaultValue = CType(false,Boolean)
            Me.columnSmtpServer.DefaultValue = CType("localhost",String)
            Me.columnFileFormat.DefaultValue = CType("Xml",String)
            Me.columnFTPConnectionID.DefaultValue = CType(0,Integer)
            Me.columnFtpDirectory.DefaultValue = CType("/",String)
            Me.columnSeparateFiles.DefaultValue = CType(true,Boolean)
            Me.columnShowExportPreview.DefaultValue = CType(true,Boolean)
            Me.columnHttpPostMode.DefaultValue = CType(2,Integer)
            Me.columnRestrictImagesWithWebPublishFlag.DefaultValue = CType(true,Boolean)
            Me.columnMaxImageWidth.DefaultValue = CType(0,Integer)
            Me.columnMaxImageHeight.DefaultValue = CType(0,Integer)
            Me.columnImgCompressionLevel.DefaultValue = CType(80,Integer)
            Me.columnJobEnabled.DefaultValue = CType(true,Boolean)
            Me.columnPublishNewUpdatedImagesOnly.DefaultValue = CType(false,Boolean)
            Me.columnFileNameExpression.DefaultValue = CType("{category}-{jobname}-{table}",String)
            Me.columnUseJoins.DefaultValue = CType(false,Boolean)
            Me.columnOnlyIncludeRecordsWithChildren.DefaultValue = CType(false,Boolean)
            Me.columnSOIDataSource.DefaultValue = CType(1,Integer)
            Me.columnSOIInvoicePaidFilter.DefaultValue = CType(1,Integer)
            Me.columnUseXMLAttrubutes.DefaultValue = CType(true,Boolean)
            Me.columnHierarchalFiles.DefaultValue = CType(false,Boolean)
            Me.columnExcludeRelatedColumn.DefaultValue = CType(true,Boolean)
            Me.columnEmailSubject.DefaultValue = CType("Emailing Sage Data",String)
            Me.columnEmailBody.DefaultValue = CType("Emailing Sage Data",String)
            Me.columnEnabledLogging.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewJobsRow() As JobsRow
            Return CType(Me.NewRow,JobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JobsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent JobsRowChanged(Me, New JobsRowChangeEvent(CType(e.Row,JobsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent JobsRowChanging(Me, New JobsRowChangeEvent(CType(e.Row,JobsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent JobsRowDeleted(Me, New JobsRowChangeEvent(CType(e.Row,JobsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent JobsRowDeleting(Me, New JobsRowChangeEvent(CType(e.Row,JobsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveJobsRow(ByVal row As JobsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataDataSet = New DataDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "JobsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SageConnectionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SageConnectionsRow)
        
        Private columnSageConnectionID As Global.System.Data.DataColumn
        
        Private columnSagePath As Global.System.Data.DataColumn
        
        Private columnSageAccDataPath As Global.System.Data.DataColumn
        
        Private columnSageCompany As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnPassword As Global.System.Data.DataColumn
        
        Private columnSageVersion As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SageConnections"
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
        Public ReadOnly Property SageConnectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSageConnectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SagePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSagePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SageAccDataPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSageAccDataPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SageCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSageCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SageVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSageVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SageConnectionsRow
            Get
                Return CType(Me.Rows(index),SageConnectionsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SageConnectionsRowChanging As SageConnectionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SageConnectionsRowChanged As SageConnectionsRowChangeEventHandler
        
    End Class
    
End Class
