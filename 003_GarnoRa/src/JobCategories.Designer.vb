<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JobCategories
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("JobCategories", -1)
        Dim JobCategories_CategoryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CategoryID")
        Dim JobCategories_CategoryName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CategoryName")
        Dim JobCategories_JobCategories_Jobs As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobCategories_Jobs")
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("JobCategories_Jobs", 0)
        Dim Jobs_JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim Jobs_CategoryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CategoryID")
        Dim Jobs_SortOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SortOrder")
        Dim Jobs_JobName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobName")
        Dim Jobs_LastStartTime As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastStartTime")
        Dim Jobs_LastEndTime As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastEndTime")
        Dim Jobs_LastRunErrorCount As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastRunErrorCount")
        Dim Jobs_SageConnectionID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SageConnectionID")
        Dim Jobs_DbConnectionID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbConnectionID")
        Dim Jobs_ExportTo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ExportTo")
        Dim Jobs_FiltersEnabled As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FiltersEnabled")
        Dim Jobs_SaveIn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaveIn")
        Dim Jobs_CsvDelimiter As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CsvDelimiter")
        Dim Jobs_CsvTextQualifier As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CsvTextQualifier")
        Dim Jobs_CsvForceQualifier As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CsvForceQualifier")
        Dim Jobs_CsvEscapeMode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CsvEscapeMode")
        Dim Jobs_HttpUrl As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HttpUrl")
        Dim Jobs_HttpUsername As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HttpUsername")
        Dim Jobs_HttpPassword As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HttpPassword")
        Dim Jobs_HttpNtlmAuth As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HttpNtlmAuth")
        Dim Jobs_UseHttpErrorResponse As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UseHttpErrorResponse")
        Dim Jobs_UploadAsZip As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UploadAsZip")
        Dim Jobs_WordDoc As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WordDoc")
        Dim Jobs_OpenFileAfterExport As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OpenFileAfterExport")
        Dim Jobs_SmtpServer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SmtpServer")
        Dim Jobs_SmtpUser As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SmtpUser")
        Dim Jobs_SmtpPassword As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SmtpPassword")
        Dim Jobs_SmtpFrom As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SmtpFrom")
        Dim Jobs_SmtpTo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SmtpTo")
        Dim Jobs_FileFormat As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileFormat")
        Dim Jobs_FtpServer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FtpServer")
        Dim Jobs_FtpUser As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FtpUser")
        Dim Jobs_FtpPassword As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FtpPassword")
        Dim Jobs_FtpDirectory As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FtpDirectory")
        Dim Jobs_FtpPassive As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FtpPassive")
        Dim Jobs_SeparateFiles As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SeparateFiles")
        Dim Jobs_ShowExportPreview As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ShowExportPreview")
        Dim Jobs_HttpPostMode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HttpPostMode")
        Dim Jobs_FK_Jobs_TableMapping As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FK_Jobs_TableMapping")
        Dim Jobs_FK_Jobs_TableRelations As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FK_Jobs_TableRelations")
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_Jobs_TableMapping", 1)
        Dim TableMapping_TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim TableMapping_JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim TableMapping_TableID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableID")
        Dim TableMapping_DbTable As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbTable")
        Dim TableMapping_SortOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SortOrder")
        Dim TableMapping_FilePath As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FilePath")
        Dim TableMapping_DatabaseUpdateMode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DatabaseUpdateMode")
        Dim TableMapping_IsEnabled As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IsEnabled")
        Dim TableMapping_FK_TableMapping_DataFilters As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FK_TableMapping_DataFilters")
        Dim TableMapping_FK_TableMapping_FieldMapping As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FK_TableMapping_FieldMapping")
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_TableMapping_DataFilters", 2)
        Dim DataFilters_TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim DataFilters_Clause As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Clause")
        Dim DataFilters_FieldName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FieldName")
        Dim DataFilters_Operator As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operator")
        Dim DataFilters_Value As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value")
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_TableMapping_FieldMapping", 2)
        Dim FieldMapping_FieldMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FieldMappingID")
        Dim FieldMapping_TableMappingID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TableMappingID")
        Dim FieldMapping_FieldName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FieldName")
        Dim FieldMapping_DbField As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DbField")
        Dim FieldMapping_ExportAlias As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ExportAlias")
        Dim FieldMapping_IncludeInWhereSQL As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IncludeInWhereSQL")
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_Jobs_TableRelations", 1)
        Dim TableRelations_ID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim TableRelations_JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim TableRelations_ParentTable As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ParentTable")
        Dim TableRelations_ChildTable As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChildTable")
        Dim TableRelations_ParentColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ParentColumn")
        Dim TableRelations_ChildColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChildColumn")
        Me.BsJobCategories = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDataSet = New GarnoRa.DataDataSet
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Button3 = New Infragistics.Win.Misc.UltraButton
        Me.Button2 = New Infragistics.Win.Misc.UltraButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        CType(Me.BsJobCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BsJobCategories
        '
        Me.BsJobCategories.DataMember = "JobCategories"
        Me.BsJobCategories.DataSource = Me.DataDataSet
        '
        'DataDataSet
        '
        Me.DataDataSet.DataSetName = "DataDataSet"
        Me.DataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.BsJobCategories
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        JobCategories_CategoryID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        JobCategories_CategoryID.Header.VisiblePosition = 0
        JobCategories_CategoryID.Hidden = True
        JobCategories_CategoryName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        JobCategories_CategoryName.Header.Caption = "Category"
        JobCategories_CategoryName.Header.VisiblePosition = 1
        JobCategories_JobCategories_Jobs.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        JobCategories_JobCategories_Jobs.Header.VisiblePosition = 2
        UltraGridBand4.Columns.AddRange(New Object() {JobCategories_CategoryID, JobCategories_CategoryName, JobCategories_JobCategories_Jobs})
        Jobs_JobID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Jobs_JobID.Header.VisiblePosition = 0
        Jobs_CategoryID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Jobs_CategoryID.Header.VisiblePosition = 1
        Jobs_SortOrder.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SortOrder.Header.VisiblePosition = 2
        Jobs_JobName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Jobs_JobName.Header.VisiblePosition = 3
        Jobs_LastStartTime.Header.VisiblePosition = 4
        Jobs_LastEndTime.Header.VisiblePosition = 6
        Jobs_LastRunErrorCount.Header.VisiblePosition = 8
        Jobs_SageConnectionID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Jobs_SageConnectionID.Header.VisiblePosition = 5
        Jobs_DbConnectionID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Jobs_DbConnectionID.Header.VisiblePosition = 7
        Jobs_ExportTo.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Jobs_ExportTo.Header.VisiblePosition = 9
        Jobs_FiltersEnabled.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FiltersEnabled.Header.VisiblePosition = 10
        Jobs_SaveIn.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SaveIn.Header.VisiblePosition = 11
        Jobs_CsvDelimiter.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_CsvDelimiter.Header.VisiblePosition = 12
        Jobs_CsvTextQualifier.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_CsvTextQualifier.Header.VisiblePosition = 13
        Jobs_CsvForceQualifier.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_CsvForceQualifier.Header.VisiblePosition = 14
        Jobs_CsvEscapeMode.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_CsvEscapeMode.Header.VisiblePosition = 15
        Jobs_HttpUrl.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_HttpUrl.Header.VisiblePosition = 16
        Jobs_HttpUsername.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_HttpUsername.Header.VisiblePosition = 17
        Jobs_HttpPassword.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_HttpPassword.Header.VisiblePosition = 18
        Jobs_HttpNtlmAuth.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_HttpNtlmAuth.Header.VisiblePosition = 19
        Jobs_UseHttpErrorResponse.Header.VisiblePosition = 23
        Jobs_UploadAsZip.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_UploadAsZip.Header.VisiblePosition = 20
        Jobs_WordDoc.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_WordDoc.Header.VisiblePosition = 21
        Jobs_OpenFileAfterExport.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_OpenFileAfterExport.Header.VisiblePosition = 22
        Jobs_SmtpServer.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SmtpServer.Header.VisiblePosition = 24
        Jobs_SmtpUser.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SmtpUser.Header.VisiblePosition = 25
        Jobs_SmtpPassword.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SmtpPassword.Header.VisiblePosition = 26
        Jobs_SmtpFrom.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SmtpFrom.Header.VisiblePosition = 27
        Jobs_SmtpTo.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SmtpTo.Header.VisiblePosition = 28
        Jobs_FileFormat.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FileFormat.Header.VisiblePosition = 29
        Jobs_FtpServer.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FtpServer.Header.VisiblePosition = 30
        Jobs_FtpUser.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FtpUser.Header.VisiblePosition = 31
        Jobs_FtpPassword.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FtpPassword.Header.VisiblePosition = 32
        Jobs_FtpDirectory.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FtpDirectory.Header.VisiblePosition = 33
        Jobs_FtpPassive.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FtpPassive.Header.VisiblePosition = 34
        Jobs_SeparateFiles.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_SeparateFiles.Header.VisiblePosition = 35
        Jobs_ShowExportPreview.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_ShowExportPreview.Header.VisiblePosition = 36
        Jobs_HttpPostMode.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_HttpPostMode.Header.VisiblePosition = 37
        Jobs_FK_Jobs_TableMapping.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Jobs_FK_Jobs_TableMapping.Header.VisiblePosition = 38
        Jobs_FK_Jobs_TableRelations.Header.VisiblePosition = 39
        UltraGridBand5.Columns.AddRange(New Object() {Jobs_JobID, Jobs_CategoryID, Jobs_SortOrder, Jobs_JobName, Jobs_LastStartTime, Jobs_LastEndTime, Jobs_LastRunErrorCount, Jobs_SageConnectionID, Jobs_DbConnectionID, Jobs_ExportTo, Jobs_FiltersEnabled, Jobs_SaveIn, Jobs_CsvDelimiter, Jobs_CsvTextQualifier, Jobs_CsvForceQualifier, Jobs_CsvEscapeMode, Jobs_HttpUrl, Jobs_HttpUsername, Jobs_HttpPassword, Jobs_HttpNtlmAuth, Jobs_UseHttpErrorResponse, Jobs_UploadAsZip, Jobs_WordDoc, Jobs_OpenFileAfterExport, Jobs_SmtpServer, Jobs_SmtpUser, Jobs_SmtpPassword, Jobs_SmtpFrom, Jobs_SmtpTo, Jobs_FileFormat, Jobs_FtpServer, Jobs_FtpUser, Jobs_FtpPassword, Jobs_FtpDirectory, Jobs_FtpPassive, Jobs_SeparateFiles, Jobs_ShowExportPreview, Jobs_HttpPostMode, Jobs_FK_Jobs_TableMapping, Jobs_FK_Jobs_TableRelations})
        TableMapping_TableMappingID.Header.VisiblePosition = 0
        TableMapping_JobID.Header.VisiblePosition = 1
        TableMapping_TableID.Header.VisiblePosition = 2
        TableMapping_DbTable.Header.VisiblePosition = 3
        TableMapping_SortOrder.Header.VisiblePosition = 4
        TableMapping_FilePath.Header.VisiblePosition = 5
        TableMapping_DatabaseUpdateMode.Header.VisiblePosition = 6
        TableMapping_IsEnabled.Header.VisiblePosition = 7
        TableMapping_FK_TableMapping_DataFilters.Header.VisiblePosition = 8
        TableMapping_FK_TableMapping_FieldMapping.Header.VisiblePosition = 9
        UltraGridBand6.Columns.AddRange(New Object() {TableMapping_TableMappingID, TableMapping_JobID, TableMapping_TableID, TableMapping_DbTable, TableMapping_SortOrder, TableMapping_FilePath, TableMapping_DatabaseUpdateMode, TableMapping_IsEnabled, TableMapping_FK_TableMapping_DataFilters, TableMapping_FK_TableMapping_FieldMapping})
        DataFilters_TableMappingID.Header.VisiblePosition = 0
        DataFilters_Clause.Header.VisiblePosition = 1
        DataFilters_FieldName.Header.VisiblePosition = 2
        DataFilters_Operator.Header.VisiblePosition = 3
        DataFilters_Value.Header.VisiblePosition = 4
        UltraGridBand8.Columns.AddRange(New Object() {DataFilters_TableMappingID, DataFilters_Clause, DataFilters_FieldName, DataFilters_Operator, DataFilters_Value})
        FieldMapping_FieldMappingID.Header.VisiblePosition = 0
        FieldMapping_TableMappingID.Header.VisiblePosition = 1
        FieldMapping_FieldName.Header.VisiblePosition = 2
        FieldMapping_DbField.Header.VisiblePosition = 3
        FieldMapping_ExportAlias.Header.VisiblePosition = 4
        FieldMapping_IncludeInWhereSQL.Header.VisiblePosition = 5
        UltraGridBand9.Columns.AddRange(New Object() {FieldMapping_FieldMappingID, FieldMapping_TableMappingID, FieldMapping_FieldName, FieldMapping_DbField, FieldMapping_ExportAlias, FieldMapping_IncludeInWhereSQL})
        TableRelations_ID.Header.VisiblePosition = 0
        TableRelations_JobID.Header.VisiblePosition = 1
        TableRelations_ParentTable.Header.VisiblePosition = 2
        TableRelations_ChildTable.Header.VisiblePosition = 3
        TableRelations_ParentColumn.Header.VisiblePosition = 4
        TableRelations_ChildColumn.Header.VisiblePosition = 5
        UltraGridBand7.Columns.AddRange(New Object() {TableRelations_ID, TableRelations_JobID, TableRelations_ParentTable, TableRelations_ChildTable, TableRelations_ParentColumn, TableRelations_ChildColumn})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(16, 24)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(351, 293)
        Me.UltraGrid1.TabIndex = 13
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(310, 354)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(216, 354)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "OK"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraGrid1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(386, 336)
        Me.UltraGroupBox1.TabIndex = 16
        Me.UltraGroupBox1.Text = "Job Categories"
        '
        'JobCategories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(412, 393)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JobCategories"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Job Categories"
        CType(Me.BsJobCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BsJobCategories As System.Windows.Forms.BindingSource
    Friend WithEvents DataDataSet As GarnoRa.DataDataSet
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
End Class
