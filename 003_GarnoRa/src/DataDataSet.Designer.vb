'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableJobs As JobsDataTable
    
    Private tableSageConnections As SageConnectionsDataTable
    
    Private tableDatabaseConnections As DatabaseConnectionsDataTable
    
    Private tableJobCategories As JobCategoriesDataTable
    
    Private tableDataFilters As DataFiltersDataTable
    
    Private tableTableMapping As TableMappingDataTable
    
    Private tableFieldMapping As FieldMappingDataTable
    
    Private tableTableRelations As TableRelationsDataTable
    
    Private tableFTPServers As FTPServersDataTable
    
    Private tableImageThumbnails As ImageThumbnailsDataTable
    
    Private tableCustomFields As CustomFieldsDataTable
    
    Private relationFK_TableMapping_DataFilters As Global.System.Data.DataRelation
    
    Private relationFK_Jobs_TableMapping As Global.System.Data.DataRelation
    
    Private relationFK_TableMapping_FieldMapping As Global.System.Data.DataRelation
    
    Private relationFK_Jobs_TableRelations As Global.System.Data.DataRelation
    
    Private relationFK_Jobs_ImageThumbnails As Global.System.Data.DataRelation
    
    Private relationFK_TableMapping_CustomFields As Global.System.Data.DataRelation
    
    Private relationJobCategories_Jobs As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Jobs")) Is Nothing) Then
                MyBase.Tables.Add(New JobsDataTable(ds.Tables("Jobs")))
            End If
            If (Not (ds.Tables("SageConnections")) Is Nothing) Then
                MyBase.Tables.Add(New SageConnectionsDataTable(ds.Tables("SageConnections")))
            End If
            If (Not (ds.Tables("DatabaseConnections")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseConnectionsDataTable(ds.Tables("DatabaseConnections")))
            End If
            If (Not (ds.Tables("JobCategories")) Is Nothing) Then
                MyBase.Tables.Add(New JobCategoriesDataTable(ds.Tables("JobCategories")))
            End If
            If (Not (ds.Tables("DataFilters")) Is Nothing) Then
                MyBase.Tables.Add(New DataFiltersDataTable(ds.Tables("DataFilters")))
            End If
            If (Not (ds.Tables("TableMapping")) Is Nothing) Then
                MyBase.Tables.Add(New TableMappingDataTable(ds.Tables("TableMapping")))
            End If
            If (Not (ds.Tables("FieldMapping")) Is Nothing) Then
                MyBase.Tables.Add(New FieldMappingDataTable(ds.Tables("FieldMapping")))
            End If
            If (Not (ds.Tables("TableRelations")) Is Nothing) Then
                MyBase.Tables.Add(New TableRelationsDataTable(ds.Tables("TableRelations")))
            End If
            If (Not (ds.Tables("FTPServers")) Is Nothing) Then
                MyBase.Tables.Add(New FTPServersDataTable(ds.Tables("FTPServers")))
            End If
            If (Not (ds.Tables("ImageThumbnails")) Is Nothing) Then
                MyBase.Tables.Add(New ImageThumbnailsDataTable(ds.Tables("ImageThumbnails")))
            End If
            If (Not (ds.Tables("CustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New CustomFieldsDataTable(ds.Tables("CustomFields")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Jobs() As JobsDataTable
        Get
            Return Me.tableJobs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SageConnections() As SageConnectionsDataTable
        Get
            Return Me.tableSageConnections
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatabaseConnections() As DatabaseConnectionsDataTable
        Get
            Return Me.tableDatabaseConnections
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JobCategories() As JobCategoriesDataTable
        Get
            Return Me.tableJobCategories
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataFilters() As DataFiltersDataTable
        Get
            Return Me.tableDataFilters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableMapping() As TableMappingDataTable
        Get
            Return Me.tableTableMapping
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FieldMapping() As FieldMappingDataTable
        Get
            Return Me.tableFieldMapping
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableRelations() As TableRelationsDataTable
        Get
            Return Me.tableTableRelations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FTPServers() As FTPServersDataTable
        Get
            Return Me.tableFTPServers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImageThumbnails() As ImageThumbnailsDataTable
        Get
            Return Me.tableImageThumbnails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CustomFields() As CustomFieldsDataTable
        Get
            Return Me.tableCustomFields
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataDataSet = CType(MyBase.Clone,DataDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Jobs")) Is Nothing) Then
                MyBase.Tables.Add(New JobsDataTable(ds.Tables("Jobs")))
            End If
            If (Not (ds.Tables("SageConnections")) Is Nothing) Then
                MyBase.Tables.Add(New SageConnectionsDataTable(ds.Tables("SageConnections")))
            End If
            If (Not (ds.Tables("DatabaseConnections")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseConnectionsDataTable(ds.Tables("DatabaseConnections")))
            End If
            If (Not (ds.Tables("JobCategories")) Is Nothing) Then
                MyBase.Tables.Add(New JobCategoriesDataTable(ds.Tables("JobCategories")))
            End If
            If (Not (ds.Tables("DataFilters")) Is Nothing) Then
                MyBase.Tables.Add(New DataFiltersDataTable(ds.Tables("DataFilters")))
            End If
            If (Not (ds.Tables("TableMapping")) Is Nothing) Then
                MyBase.Tables.Add(New TableMappingDataTable(ds.Tables("TableMapping")))
            End If
            If (Not (ds.Tables("FieldMapping")) Is Nothing) Then
                MyBase.Tables.Add(New FieldMappingDataTable(ds.Tables("FieldMapping")))
            End If
            If (Not (ds.Tables("TableRelations")) Is Nothing) Then
                MyBase.Tables.Add(New TableRelationsDataTable(ds.Tables("TableRelations")))
            End If
            If (Not (ds.Tables("FTPServers")) Is Nothing) Then
                MyBase.Tables.Add(New FTPServersDataTable(ds.Tables("FTPServers")))
            End If
            If (Not (ds.Tables("ImageThumbnails")) Is Nothing) Then
                MyBase.Tables.Add(New ImageThumbnailsDataTable(ds.Tables("ImageThumbnails")))
            End If
            If (Not (ds.Tables("CustomFields")) Is Nothing) Then
                MyBase.Tables.Add(New CustomFieldsDataTable(ds.Tables("CustomFields")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableJobs = CType(MyBase.Tables("Jobs"),JobsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJobs) Is Nothing) Then
                Me.tableJobs.InitVars
            End If
        End If
        Me.tableSageConnections = CType(MyBase.Tables("SageConnections"),SageConnectionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSageConnections) Is Nothing) Then
                Me.tableSageConnections.InitVars
            End If
        End If
        Me.tableDatabaseConnections = CType(MyBase.Tables("DatabaseConnections"),DatabaseConnectionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatabaseConnections) Is Nothing) Then
                Me.tableDatabaseConnections.InitVars
            End If
        End If
        Me.tableJobCategories = CType(MyBase.Tables("JobCategories"),JobCategoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJobCategories) Is Nothing) Then
                Me.tableJobCategories.InitVars
            End If
        End If
        Me.tableDataFilters = CType(MyBase.Tables("DataFilters"),DataFiltersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataFilters) Is Nothing) Then
                Me.tableDataFilters.InitVars
            End If
        End If
        Me.tableTableMapping = CType(MyBase.Tables("TableMapping"),TableMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableMapping) Is Nothing) Then
                Me.tableTableMapping.InitVars
            End If
        End If
        Me.tableFieldMapping = CType(MyBase.Tables("FieldMapping"),FieldMappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFieldMapping) Is Nothing) Then
                Me.tableFieldMapping.InitVars
            End If
        End If
        Me.tableTableRelations = CType(MyBase.Tables("TableRelations"),TableRelationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableRelations) Is Nothing) Then
                Me.tableTableRelations.InitVars
            End If
        End If
        Me.tableFTPServers = CType(MyBase.Tables("FTPServers"),FTPServersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFTPServers) Is Nothing) Then
                Me.tableFTPServers.InitVars
            End If
        End If
        Me.tableImageThumbnails = CType(MyBase.Tables("ImageThumbnails"),ImageThumbnailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImageThumbnails) Is Nothing) Then
                Me.tableImageThumbnails.InitVars
            End If
        End If
        Me.tableCustomFields = CType(MyBase.Tables("CustomFields"),CustomFieldsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomFields) Is Nothing) Then
                Me.tableCustomFields.InitVars
            End If
        End If
        Me.relationFK_TableMapping_DataFilters = Me.Relations("FK_TableMapping_DataFilters")
        Me.relationFK_Jobs_TableMapping = Me.Relations("FK_Jobs_TableMapping")
        Me.relationFK_TableMapping_FieldMapping = Me.Relations("FK_TableMapping_FieldMapping")
        Me.relationFK_Jobs_TableRelations = Me.Relations("FK_Jobs_TableRelations")
        Me.relationFK_Jobs_ImageThumbnails = Me.Relations("FK_Jobs_ImageThumbnails")
        Me.relationFK_TableMapping_CustomFields = Me.Relations("FK_TableMapping_CustomFields")
        Me.relationJobCategories_Jobs = Me.Relations("JobCategories_Jobs")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableJobs = New JobsDataTable()
        MyBase.Tables.Add(Me.tableJobs)
        Me.tableSageConnections = New SageConnectionsDataTable()
        MyBase.Tables.Add(Me.tableSageConnections)
        Me.tableDatabaseConnections = New DatabaseConnectionsDataTable()
        MyBase.Tables.Add(Me.tableDatabaseConnections)
        Me.tableJobCategories = New JobCategoriesDataTable()
        MyBase.Tables.Add(Me.tableJobCategories)
        Me.tableDataFilters = New DataFiltersDataTable()
        MyBase.Tables.Add(Me.tableDataFilters)
        Me.tableTableMapping = New TableMappingDataTable()
        MyBase.Tables.Add(Me.tableTableMapping)
        Me.tableFieldMapping = New FieldMappingDataTable()
        MyBase.Tables.Add(Me.tableFieldMapping)
        Me.tableTableRelations = New TableRelationsDataTable()
        MyBase.Tables.Add(Me.tableTableRelations)
        Me.tableFTPServers = New FTPServersDataTable()
        MyBase.Tables.Add(Me.tableFTPServers)
        Me.tableImageThumbnails = New ImageThumbnailsDataTable()
        MyBase.Tables.Add(Me.tableImageThumbnails)
        Me.tableCustomFields = New CustomFieldsDataTable()
        MyBase.Tables.Add(Me.tableCustomFields)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_TableMapping_DataFilters", New Global.System.Data.DataColumn() {Me.tableTableMapping.TableMappingIDColumn}, New Global.System.Data.DataColumn() {Me.tableDataFilters.TableMappingIDColumn})
        Me.tableDataFilters.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Jobs_TableMapping", New Global.System.Data.DataColumn() {Me.tableJobs.JobIDColumn}, New Global.System.Data.DataColumn() {Me.tableTableMapping.JobIDColumn})
        Me.tableTableMapping.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_TableMapping_FieldMapping", New Global.System.Data.DataColumn() {Me.tableTableMapping.TableMappingIDColumn}, New Global.System.Data.DataColumn() {Me.tableFieldMapping.TableMappingIDColumn})
        Me.tableFieldMapping.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Jobs_TableRelations", New Global.System.Data.DataColumn() {Me.tableJobs.JobIDColumn}, New Global.System.Data.DataColumn() {Me.tableTableRelations.JobIDColumn})
        Me.tableTableRelations.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Jobs_ImageThumbnails", New Global.System.Data.DataColumn() {Me.tableJobs.JobIDColumn}, New Global.System.Data.DataColumn() {Me.tableImageThumbnails.JobIDColumn})
        Me.tableImageThumbnails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_TableMapping_CustomFields", New Global.System.Data.DataColumn() {Me.tableTableMapping.TableMappingIDColumn}, New Global.System.Data.DataColumn() {Me.tableCustomFields.TableMappingIDColumn})
        Me.tableCustomFields.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_TableMapping_DataFilters = New Global.System.Data.DataRelation("FK_TableMapping_DataFilters", New Global.System.Data.DataColumn() {Me.tableTableMapping.TableMappingIDColumn}, New Global.System.Data.DataColumn() {Me.tableDataFilters.TableMappingIDColumn}, false)
        Me.Relations.Add(Me.relationFK_TableMapping_DataFilters)
        Me.relationFK_Jobs_TableMapping = New Global.System.Data.DataRelation("FK_Jobs_TableMapping", New Global.System.Data.DataColumn() {Me.tableJobs.JobIDColumn}, New Global.System.Data.DataColumn() {Me.tableTableMapping.JobIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Jobs_TableMapping)
        Me.relationFK_TableMapping_FieldMapping = New Global.System.Data.DataRelation("FK_TableMapping_FieldMapping", New Global.System.Data.DataColumn() {Me.tableTableMapping.TableMappingIDColumn}, New Global.System.Data.DataColumn() {Me.tableFieldMapping.TableMappingIDColumn}, false)
        Me.Relations.Add(Me.relationFK_TableMapping_FieldMapping)
        Me.relationFK_Jobs_TableRelations = New Global.System.Data.DataRelation("FK_Jobs_TableRelations", New Global.System.Data.DataColumn() {Me.tableJobs.JobIDColumn}, New Global.System.Data.DataColumn() {Me.tableTableRelations.JobIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Jobs_TableRelations)
        Me.relationFK_Jobs_ImageThumbnails = New Global.System.Data.DataRelation("FK_Jobs_ImageThumbnails", New Global.System.Data.DataColumn() {Me.tableJobs.JobIDColumn}, New Global.System.Data.DataColumn() {Me.tableImageThumbnails.JobIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Jobs_ImageThumbnails)
        Me.relationFK_TableMapping_CustomFields = New Global.System.Data.DataRelation("FK_TableMapping_CustomFields", New Global.System.Data.DataColumn() {Me.tableTableMapping.TableMappingIDColumn}, New Global.System.Data.DataColumn() {Me.tableCustomFields.TableMappingIDColumn}, false)
        Me.Relations.Add(Me.relationFK_TableMapping_CustomFields)
        Me.relationJobCategories_Jobs = New Global.System.Data.DataRelation("JobCategories_Jobs", New Global.System.Data.DataColumn() {Me.tableJobCategories.CategoryIDColumn}, New Global.System.Data.DataColumn() {Me.tableJobs.CategoryIDColumn}, false)
        Me.Relations.Add(Me.relationJobCategories_Jobs)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeJobs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSageConnections() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDatabaseConnections() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeJobCategories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDataFilters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTableMapping() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFieldMapping() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTableRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFTPServers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeImageThumbnails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCustomFields() As Boolean
        Return false
    End Function
    
End Class
