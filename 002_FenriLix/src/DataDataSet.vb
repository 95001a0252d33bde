' Gives ProductDefaultsRow a null check and a null setter for each of fifteen columns, and defines
' a row-change argument class and a matching handler delegate for each of five row types: Jobs,
' CsvMapping, CustomDefaultValues, SageConnections and ProductDefaults. The row helpers reach
' every column through the row's tableProductDefaults reference, so each check and write uses that
' table's own DataColumn objects instead of a lookup by column name. Each event class fixes a row
' and a DataRowAction when it is constructed and hands them back through read-only properties.
' Each delegate takes exactly one of those classes as its second argument, so a handler receives
' the row already typed.
Partial Public Class DataDataSet
    Inherits DataSet


    Partial Public Class ProductDefaultsRow
        Inherits DataRow

        ''' <summary>
        ''' Every helper below carries DebuggerNonUserCode, so the debugger steps over it. The
        ''' Is…Null and Set…Null methods come in pairs, one pair per column, and every pair follows
        ''' the shape of this first one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsSupplierPartNumberNull() As Boolean
            ' DataRow.IsNull with a DataColumn reads the row's default version: the proposed value
            ' while a BeginEdit is open, otherwise the current one. Passing the column object
            ' skips a name lookup. Test this before reading a column whose stored value may be
            ' DBNull.
            Return Me.IsNull(Me.tableProductDefaults.SupplierPartNumberColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetSupplierPartNumberNull()
            ' Convert.DBNull is the same value as DBNull.Value. The write goes through the row
            ' indexer, so it raises the table's ColumnChanging and ColumnChanged events. A column
            ' that disallows DBNull rejects it with NoNullAllowedException. Outside an edit, the
            ' current version changes at once and an Unchanged row becomes Modified.
            Me(Me.tableProductDefaults.SupplierPartNumberColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsLocationNull() As Boolean
            ' A row whose Location was never assigned holds the column's DefaultValue. That is
            ' DBNull unless the column sets another default, so a new row can already report True
            ' here.
            Return Me.IsNull(Me.tableProductDefaults.LocationColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetLocationNull()
            ' Each setter writes a single column. Clearing several columns outside BeginEdit
            ' therefore raises change events once per call. Wrapping the calls in BeginEdit and
            ' EndEdit groups them into one row change.
            Me(Me.tableProductDefaults.LocationColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.CategoryColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetCategoryNull()
            ' Only Category is touched. The other columns keep their values, and a later
            ' RejectChanges restores Category's original value if the row had one.
            Me(Me.tableProductDefaults.CategoryColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsCommodityCodeNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.CommodityCodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetCommodityCodeNull()
            Me(Me.tableProductDefaults.CommodityCodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsTaxCodeNull() As Boolean
            ' The check is per column, so a row can have TaxCode null while CommodityCode or
            ' SalesNomCode still hold values. Test each column you read.
            Return Me.IsNull(Me.tableProductDefaults.TaxCodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetTaxCodeNull()
            Me(Me.tableProductDefaults.TaxCodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsSalesNomCodeNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.SalesNomCodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetSalesNomCodeNull()
            Me(Me.tableProductDefaults.SalesNomCodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsUnitOfSaleNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.UnitOfSaleColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetUnitOfSaleNull()
            ' After this call, IsUnitOfSaleNull returns True until some other value is written to
            ' the same column.
            Me(Me.tableProductDefaults.UnitOfSaleColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsSupplierNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.SupplierColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetSupplierNull()
            Me(Me.tableProductDefaults.SupplierColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsReOrderLevelNull() As Boolean
            ' Only DBNull counts as null here. A ReOrderLevel of 0 returns False, so code that
            ' treats a zero level as unset must test for zero separately.
            Return Me.IsNull(Me.tableProductDefaults.ReOrderLevelColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetReOrderLevelNull()
            Me(Me.tableProductDefaults.ReOrderLevelColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsReOrderQtyNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.ReOrderQtyColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetReOrderQtyNull()
            ' This writes DBNull rather than zero. Arithmetic on ReOrderQty must check
            ' IsReOrderQtyNull first, because a cleared cell has no numeric value.
            Me(Me.tableProductDefaults.ReOrderQtyColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsDepartmentNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.DepartmentColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetDepartmentNull()
            Me(Me.tableProductDefaults.DepartmentColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.WeightColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetWeightNull()
            Me(Me.tableProductDefaults.WeightColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsStockCodeNull() As Boolean
            ' StockCode follows the same rule as the other columns. A cell holding a real value,
            ' however short, returns False, and only a DBNull cell returns True.
            Return Me.IsNull(Me.tableProductDefaults.StockCodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetStockCodeNull()
            Me(Me.tableProductDefaults.StockCodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableProductDefaults.DescriptionColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetDescriptionNull()
            Me(Me.tableProductDefaults.DescriptionColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function IsPriceNull() As Boolean
            ' As with the other checks, a stored Price of 0 is a real value and returns False.
            ' Only a cleared or never-set cell returns True.
            Return Me.IsNull(Me.tableProductDefaults.PriceColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub SetPriceNull()
            ' Clearing Price makes the cell DBNull, not zero. After AcceptChanges, both the
            ' current and original versions hold DBNull.
            Me(Me.tableProductDefaults.PriceColumn) = System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Carries one Jobs row and the kind of change made to it. Both fields are set only in the
    ''' constructor and have no setter, so a handler cannot swap the row or action it was given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Class JobsRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Holds the row exactly as passed in, including Nothing, because the constructor does no
        ''' check.
        ''' </summary>
        Private eventRow As JobsRow

        ''' <summary>
        ''' A DataRowAction value such as Add, Change, Delete, Commit or Rollback tells handlers
        ''' what happened. For example, DataRowAction.Add describes a newly added row.
        ''' </summary>
        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub New(row As JobsRow, action As DataRowAction)
            ' The argument is stored as is; nothing is copied or validated.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Row() As JobsRow
            Get
                ' Returns the same row object that was passed in, so edits a handler makes through
                ' it change that row.
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Action() As DataRowAction
            Get
                ' The value may hold a flag combination; compare with the specific DataRowAction
                ' members you care about.
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same shape as JobsRowChangeEvent, but typed to CsvMappingRow, so handlers reach its columns
    ''' without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Class CsvMappingRowChangeEvent
        Inherits EventArgs

        Private eventRow As CsvMappingRow

        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub New(row As CsvMappingRow, action As DataRowAction)
            ' Stores both values once; the two read-only properties below only return them.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Row() As CsvMappingRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same shape again, typed to CustomDefaultValuesRow. The Row and Action properties stay fixed
    ''' for the life of the instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Class CustomDefaultValuesRowChangeEvent
        Inherits EventArgs

        Private eventRow As CustomDefaultValuesRow

        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub New(row As CustomDefaultValuesRow, action As DataRowAction)
            ' No null check is made on row, so Row can return Nothing if Nothing was passed.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Row() As CustomDefaultValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same shape again, typed to SageConnectionsRow; the row and the action are fixed at
    ''' construction.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Class SageConnectionsRowChangeEvent
        Inherits EventArgs

        Private eventRow As SageConnectionsRow

        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub New(row As SageConnectionsRow, action As DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Row() As SageConnectionsRow
            Get
                ' Returns the stored reference unchanged on every call.
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Change argument for the ProductDefaultsRow type above. A handler can call that row's Is…Null
    ''' helpers through Row before reading columns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Class ProductDefaultsRowChangeEvent
        Inherits EventArgs

        Private eventRow As ProductDefaultsRow

        Private eventAction As DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub New(row As ProductDefaultsRow, action As DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Row() As ProductDefaultsRow
            Get
                ' The same ProductDefaultsRow reference given to the constructor.
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property Action() As DataRowAction
            Get
                ' Tells a handler whether the row was added, changed, deleted, committed or rolled
                ' back, as set when the instance was built.
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Follows the sender-plus-EventArgs pattern. Any method with this signature can be attached to
    ''' an event declared with this delegate type and will get a JobsRowChangeEvent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub JobsRowChangeEventHandler(sender As Object, e As JobsRowChangeEvent)

    ''' <summary>
    ''' Pairs only with CsvMappingRowChangeEvent; a handler written for another row type will not
    ''' match this signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub CsvMappingRowChangeEventHandler(sender As Object, e As CsvMappingRowChangeEvent)

    ''' <summary>
    ''' Second parameter is CustomDefaultValuesRowChangeEvent, so e.Row is already typed to
    ''' CustomDefaultValuesRow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub CustomDefaultValuesRowChangeEventHandler(sender As Object, e As CustomDefaultValuesRowChangeEvent)

    ''' <summary>
    ''' Second parameter is SageConnectionsRowChangeEvent; handlers read e.Row and e.Action from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub SageConnectionsRowChangeEventHandler(sender As Object, e As SageConnectionsRowChangeEvent)

    ''' <summary>
    ''' Pairs with ProductDefaultsRowChangeEvent, whose Row exposes the null helpers at the top of
    ''' this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Delegate Sub ProductDefaultsRowChangeEventHandler(sender As Object, e As ProductDefaultsRowChangeEvent)

End Class
