Partial Public Class DataDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JobsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SaveIn() As String
            Get
                If Me.IsSaveInNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.SaveInColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.SaveInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CsvDelimiter() As String
            Get
                If Me.IsCsvDelimiterNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.CsvDelimiterColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.CsvDelimiterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CsvTextQualifier() As String
            Get
                If Me.IsCsvTextQualifierNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.CsvTextQualifierColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.CsvTextQualifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CsvForceQualifier() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.CsvForceQualifierColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CsvForceQualifier' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.CsvForceQualifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CsvEscapeMode() As String
            Get
                If Me.IsCsvEscapeModeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.CsvEscapeModeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.CsvEscapeModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpUrl() As String
            Get
                If Me.IsHttpUrlNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.HttpUrlColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.HttpUrlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpUsername() As String
            Get
                If Me.IsHttpUsernameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.HttpUsernameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.HttpUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpPassword() As String
            Get
                If Me.IsHttpPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.HttpPasswordColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.HttpPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpNtlmAuth() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.HttpNtlmAuthColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HttpNtlmAuth' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.HttpNtlmAuthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpReadTimeOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.HttpReadTimeOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HttpReadTimeOut' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.HttpReadTimeOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UseHttpErrorResponse() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.UseHttpErrorResponseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseHttpErrorResponse' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.UseHttpErrorResponseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpDisplayResponse() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.HttpDisplayResponseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HttpDisplayResponse' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.HttpDisplayResponseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UploadAsZip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.UploadAsZipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UploadAsZip' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.UploadAsZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WordDoc() As String
            Get
                If Me.IsWordDocNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.WordDocColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.WordDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OpenFileAfterExport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.OpenFileAfterExportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpenFileAfterExport' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.OpenFileAfterExportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SmtpServer() As String
            Get
                If Me.IsSmtpServerNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.SmtpServerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.SmtpServerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SmtpUser() As String
            Get
                If Me.IsSmtpUserNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.SmtpUserColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.SmtpUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SmtpPassword() As String
            Get
                If Me.IsSmtpPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.SmtpPasswordColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.SmtpPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SmtpFrom() As String
            Get
                If Me.IsSmtpFromNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.SmtpFromColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.SmtpFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SmtpTo() As String
            Get
                If Me.IsSmtpToNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.SmtpToColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.SmtpToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FileFormat() As String
            Get
                If Me.IsFileFormatNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.FileFormatColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.FileFormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FTPConnectionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.FTPConnectionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPConnectionID' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.FTPConnectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FtpDirectory() As String
            Get
                If Me.IsFtpDirectoryNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.FtpDirectoryColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.FtpDirectoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SeparateFiles() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.SeparateFilesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeparateFiles' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.SeparateFilesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShowExportPreview() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.ShowExportPreviewColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowExportPreview' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.ShowExportPreviewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HttpPostMode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.HttpPostModeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HttpPostMode' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.HttpPostModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RestrictImagesWithWebPublishFlag() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.RestrictImagesWithWebPublishFlagColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RestrictImagesWithWebPublishFlag' in table 'Jobs' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.RestrictImagesWithWebPublishFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MaxImageWidth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.MaxImageWidthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxImageWidth' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.MaxImageWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MaxImageHeight() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.MaxImageHeightColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxImageHeight' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.MaxImageHeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ImgCompressionLevel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.ImgCompressionLevelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImgCompressionLevel' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.ImgCompressionLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property JobEnabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.JobEnabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobEnabled' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.JobEnabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PublishNewUpdatedImagesOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.PublishNewUpdatedImagesOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PublishNewUpdatedImagesOnly' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.PublishNewUpdatedImagesOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FileNameExpression() As String
            Get
                If Me.IsFileNameExpressionNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.FileNameExpressionColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.FileNameExpressionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UseJoins() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.UseJoinsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseJoins' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.UseJoinsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OnlyIncludeRecordsWithChildren() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.OnlyIncludeRecordsWithChildrenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OnlyIncludeRecordsWithChildren' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.OnlyIncludeRecordsWithChildrenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FilePath() As String
            Get
                If Me.IsFilePathNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.FilePathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.FilePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SOIDataSource() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.SOIDataSourceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOIDataSource' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.SOIDataSourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SOIInvoicePaidFilter() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableJobs.SOIInvoicePaidFilterColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOIInvoicePaidFilter' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.SOIInvoicePaidFilterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UseXMLAttrubutes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.UseXMLAttrubutesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseXMLAttrubutes' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.UseXMLAttrubutesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HierarchalFiles() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.HierarchalFilesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HierarchalFiles' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.HierarchalFilesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ExcludeRelatedColumn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJobs.ExcludeRelatedColumnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcludeRelatedColumn' in table 'Jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJobs.ExcludeRelatedColumnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Extension() As String
            Get
                If Me.IsExtensionNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.ExtensionColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.ExtensionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmailSubject() As String
            Get
                If Me.IsEmailSubjectNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJobs.EmailSubjectColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJobs.EmailSubjectColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
