Option Strict Off
Option Explicit On

Partial Public Class DataDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JobsDataTable
        Inherits Global.System.Data.TypedTableBase(Of JobsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpUrlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpUrl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpUsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpNtlmAuthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpNtlmAuth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpReadTimeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpReadTimeOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UseHttpErrorResponseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseHttpErrorResponse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpDisplayResponseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpDisplayResponse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UploadAsZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUploadAsZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WordDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWordDoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OpenFileAfterExportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpenFileAfterExport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmtpServerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmtpServer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmtpUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmtpUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmtpPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmtpPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmtpFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmtpFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmtpToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmtpTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FileFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FTPConnectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPConnectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FtpDirectoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFtpDirectory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SeparateFilesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeparateFiles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ShowExportPreviewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowExportPreview
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HttpPostModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHttpPostMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RestrictImagesWithWebPublishFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRestrictImagesWithWebPublishFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MaxImageWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxImageWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MaxImageHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxImageHeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImgCompressionLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImgCompressionLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property JobEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PublishNewUpdatedImagesOnlyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPublishNewUpdatedImagesOnly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FileNameExpressionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileNameExpression
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UseJoinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseJoins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OnlyIncludeRecordsWithChildrenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOnlyIncludeRecordsWithChildren
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FilePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SOIDataSourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOIDataSource
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SOIInvoicePaidFilterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOIInvoicePaidFilter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UseXMLAttrubutesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseXMLAttrubutes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HierarchalFilesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHierarchalFiles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExcludeRelatedColumnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcludeRelatedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExtensionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtension
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmailSubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmailBodyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailBody
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EnabledLoggingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnabledLogging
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As JobsRow
            Get
                Return CType(Me.Rows(index),JobsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddJobsRow(ByVal row As JobsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddJobsRow( _
                    ByVal JobType As Integer,  _
                    ByVal parentJobCategoriesRowByJobCategories_Jobs As JobCategoriesRow,  _
                    ByVal SortOrder As Integer,  _
                    ByVal JobName As String,  _
                    ByVal Description As String,  _
                    ByVal LastExported As String,  _
                    ByVal LastRunErrorCount As Integer,  _
                    ByVal SageConnectionID As Integer,  _
                    ByVal DbConnectionID As Integer,  _
                    ByVal ExportTo As Integer,  _
                    ByVal FiltersEnabled As Boolean,  _
                    ByVal SaveIn As String,  _
                    ByVal CsvDelimiter As String,  _
                    ByVal CsvTextQualifier As String,  _
                    ByVal CsvForceQualifier As Boolean,  _
                    ByVal CsvEscapeMode As String,  _
                    ByVal HttpUrl As String,  _
                    ByVal HttpUsername As String,  _
                    ByVal HttpPassword As String,  _
                    ByVal HttpNtlmAuth As Boolean,  _
                    ByVal HttpReadTimeOut As Integer,  _
                    ByVal UseHttpErrorResponse As Boolean,  _
                    ByVal HttpDisplayResponse As Boolean,  _
                    ByVal UploadAsZip As Boolean,  _
                    ByVal WordDoc As String,  _
                    ByVal OpenFileAfterExport As Boolean,  _
                    ByVal SmtpServer As String,  _
                    ByVal SmtpUser As String,  _
                    ByVal SmtpPassword As String,  _
                    ByVal SmtpFrom As String,  _
                    ByVal SmtpTo As String,  _
                    ByVal FileFormat As String,  _
                    ByVal FTPConnectionID As Integer,  _
                    ByVal FtpDirectory As String,  _
                    ByVal SeparateFiles As Boolean,  _
                    ByVal ShowExportPreview As Boolean,  _
                    ByVal HttpPostMode As Integer,  _
                    ByVal RestrictImagesWithWebPublishFlag As Boolean,  _
                    ByVal MaxImageWidth As Integer,  _
                    ByVal MaxImageHeight As Integer,  _
                    ByVal ImgCompressionLevel As Integer,  _
                    ByVal JobEnabled As Boolean,  _
                    ByVal PublishNewUpdatedImagesOnly As Boolean,  _
                    ByVal FileNameExpression As String,  _
                    ByVal UseJoins As Boolean,  _
                    ByVal OnlyIncludeRecordsWithChildren As Boolean,  _
                    ByVal FilePath As String,  _
                    ByVal SOIDataSource As Integer,  _
                    ByVal SOIInvoicePaidFilter As Integer,  _
                    ByVal UseXMLAttrubutes As Boolean,  _
                    ByVal HierarchalFiles As Boolean,  _
                    ByVal ExcludeRelatedColumn As Boolean,  _
                    ByVal Extension As String,  _
                    ByVal EmailSubject As String,  _
                    ByVal EmailBody As String,  _
                    ByVal EnabledLogging As Boolean) As JobsRow
            Dim rowJobsRow As JobsRow = CType(Me.NewRow,JobsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, JobType, Nothing, SortOrder, JobName, Description, LastExported, LastRunErrorCount, SageConnectionID, DbConnectionID, ExportTo, FiltersEnabled, SaveIn, CsvDelimiter, CsvTextQualifier, CsvForceQualifier, CsvEscapeMode, HttpUrl, HttpUsername, HttpPassword, HttpNtlmAuth, HttpReadTimeOut, UseHttpErrorResponse, HttpDisplayResponse, UploadAsZip, WordDoc, OpenFileAfterExport, SmtpServer, SmtpUser, SmtpPassword, SmtpFrom, SmtpTo, FileFormat, FTPConnectionID, FtpDirectory, SeparateFiles, ShowExportPreview, HttpPostMode, RestrictImagesWithWebPublishFlag, MaxImageWidth, MaxImageHeight, ImgCompressionLevel, JobEnabled, PublishNewUpdatedImagesOnly, FileNameExpression, UseJoins, OnlyIncludeRecordsWithChildren, FilePath, SOIDataSource, SOIInvoicePaidFilter, UseXMLAttrubutes, HierarchalFiles, ExcludeRelatedColumn, Extension, EmailSubject, EmailBody, EnabledLogging}
            If (Not (parentJobCategoriesRowByJobCategories_Jobs) Is Nothing) Then
                columnValuesArray(2) = parentJobCategoriesRowByJobCategories_Jobs(0)
            End If
            rowJobsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJobsRow)
            Return rowJobsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByJobID(ByVal JobID As Integer) As JobsRow
            Return CType(Me.Rows.Find(New Object() {JobID}),JobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JobsDataTable = CType(MyBase.Clone,JobsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JobsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJobID = MyBase.Columns("JobID")
            Me.columnJobType = MyBase.Columns("JobType")
            Me.columnCategoryID = MyBase.Columns("CategoryID")
            Me.columnSortOrder = MyBase.Columns("SortOrder")
            Me.columnJobName = MyBase.Columns("JobName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastExported = MyBase.Columns("LastExported")
            Me.columnLastRunErrorCount = MyBase.Columns("LastRunErrorCount")
            Me.columnSageConnectionID = MyBase.Columns("SageConnectionID")
            Me.columnDbConnectionID = MyBase.Columns("DbConnectionID")
            Me.columnExportTo = MyBase.Columns("ExportTo")
            Me.columnFiltersEnabled = MyBase.Columns("FiltersEnabled")
            Me.columnSaveIn = MyBase.Columns("SaveIn")
            Me.columnCsvDelimiter = MyBase.Columns("CsvDelimiter")
            Me.columnCsvTextQualifier = MyBase.Columns("CsvTextQualifier")
            Me.columnCsvForceQualifier = MyBase.Columns("CsvForceQualifier")
            Me.columnCsvEscapeMode = MyBase.Columns("CsvEscapeMode")
            Me.columnHttpUrl = MyBase.Columns("HttpUrl")
            Me.columnHttpUsername = MyBase.Columns("HttpUsername")
            Me.columnHttpPassword = MyBase.Columns("HttpPassword")
            Me.columnHttpNtlmAuth = MyBase.Columns("HttpNtlmAuth")
            Me.columnHttpReadTimeOut = MyBase.Columns("HttpReadTimeOut")
            Me.columnUseHttpErrorResponse = MyBase.Columns("UseHttpErrorResponse")
            Me.columnHttpDisplayResponse = MyBase.Columns("HttpDisplayResponse")
            Me.columnUploadAsZip = MyBase.Columns("UploadAsZip")
            Me.columnWordDoc = MyBase.Columns("WordDoc")
            Me.columnOpenFileAfterExport = MyBase.Columns("OpenFileAfterExport")
            Me.columnSmtpServer = MyBase.Columns("SmtpServer")
            Me.columnSmtpUser = MyBase.Columns("SmtpUser")
            Me.columnSmtpPassword = MyBase.Columns("SmtpPassword")
            Me.columnSmtpFrom = MyBase.Columns("SmtpFrom")
            Me.columnSmtpTo = MyBase.Columns("SmtpTo")
            Me.columnFileFormat = MyBase.Columns("FileFormat")
            Me.columnFTPConnectionID = MyBase.Columns("FTPConnectionID")
            Me.columnFtpDirectory = MyBase.Columns("FtpDirectory")
            Me.columnSeparateFiles = MyBase.Columns("SeparateFiles")
            Me.columnShowExportPreview = MyBase.Columns("ShowExportPreview")
            Me.columnHttpPostMode = MyBase.Columns("HttpPostMode")
            Me.columnRestrictImagesWithWebPublishFlag = MyBase.Columns("RestrictImagesWithWebPublishFlag")
            Me.columnMaxImageWidth = MyBase.Columns("MaxImageWidth")
            Me.columnMaxImageHeight = MyBase.Columns("MaxImageHeight")
            Me.columnImgCompressionLevel = MyBase.Columns("ImgCompressionLevel")
            Me.columnJobEnabled = MyBase.Columns("JobEnabled")
            Me.columnPublishNewUpdatedImagesOnly = MyBase.Columns("PublishNewUpdatedImagesOnly")
            Me.columnFileNameExpression = MyBase.Columns("FileNameExpression")
            Me.columnUseJoins = MyBase.Columns("UseJoins")
            Me.columnOnlyIncludeRecordsWithChildren = MyBase.Columns("OnlyIncludeRecordsWithChildren")
            Me.columnFilePath = MyBase.Columns("FilePath")
            Me.columnSOIDataSource = MyBase.Columns("SOIDataSource")
            Me.columnSOIInvoicePaidFilter = MyBase.Columns("SOIInvoicePaidFilter")
            Me.columnUseXMLAttrubutes = MyBase.Columns("UseXMLAttrubutes")
            Me.columnHierarchalFiles = MyBase.Columns("HierarchalFiles")
            Me.columnExcludeRelatedColumn = MyBase.Columns("ExcludeRelatedColumn")
            Me.columnExtension = MyBase.Columns("Extension")
            Me.columnEmailSubject = MyBase.Columns("EmailSubject")
            Me.columnEmailBody = MyBase.Columns("EmailBody")
            Me.columnEnabledLogging = MyBase.Columns("EnabledLogging")
        End Sub
        
    End Class
    
End Class
