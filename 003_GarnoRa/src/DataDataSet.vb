' Holds a typed row class for the CustomFields table and, for each of eleven tables, an EventArgs
' class and a matching delegate that describe one row change. CustomFieldsRow reads and writes
' every cell through the column objects kept in tableCustomFields, so each access goes through the
' DataRow indexer and its change tracking. The text columns Value and DataFormat read back as an
' empty string when they hold DBNull. DataType and IsExpression instead throw
' StrongTypingException, so callers must check the matching IsXxxNull function first. Each
' change-event class is filled once by its constructor and then exposes the row and its
' DataRowAction, read-only, to handlers of the delegate with the same table prefix.
Partial Public Class DataDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class CustomFieldsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Reads the Value cell as text and maps DBNull to String.Empty, so a stored empty string
        ''' and a null cell look the same here; use IsValueNull when that difference matters. Writes
        ''' go through the DataRow indexer, which records the change on the row and raises the
        ''' table's ColumnChanging and ColumnChanged events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Value() As String
            Get
                ' The null test has to come first, because converting DBNull.Value to String with
                ' CType throws InvalidCastException; this getter avoids that exception rather than
                ' catching it.
                If (Me.IsValueNull = True) Then
                    Return String.Empty
                Else
                    ' Reached only for a non-null cell, so the cast simply returns the stored
                    ' text; for example, a stored "abc" comes back as "abc".
                    Return CType(Me(Me.tableCustomFields.ValueColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                ' Assigning to an Unchanged row moves its RowState to Modified, so later change
                ' tracking such as GetChanges includes this row.
                Me(Me.tableCustomFields.ValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataType has no null fallback: it returns the stored text or fails. When the column may
        ''' be empty, check IsDataTypeNull before reading, or the read raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataType() As String
            Get
                Try
                    ' Example: when the cell holds DBNull, CType raises InvalidCastException, and
                    ' the Catch below turns it into a StrongTypingException that names the column
                    ' and the table.
                    Return CType(Me(Me.tableCustomFields.DataTypeColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' The original InvalidCastException is passed as the inner exception, so its
                    ' stack trace stays available to whoever handles the typed error.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataType' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Writes do no null handling of their own; to put the cell back to DBNull, use
                ' SetDataTypeNull.
                Me(Me.tableCustomFields.DataTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same read rule as Value: DBNull becomes String.Empty and any stored text is
        ''' returned as is. Code that must tell an unset format from an empty one therefore calls
        ''' IsDataFormatNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataFormat() As String
            Get
                If (Me.IsDataFormatNull = True) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableCustomFields.DataFormatColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableCustomFields.DataFormatColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A Boolean has no empty value to fall back on, so a DBNull cell cannot read as False
        ''' here. Reading it throws StrongTypingException, which makes IsIsExpressionNull a
        ''' precondition check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property IsExpression() As Boolean
            Get
                Try
                    ' CType unboxes the stored Boolean; a DBNull cell raises InvalidCastException,
                    ' which the Catch below handles.
                    Return CType(Me(Me.tableCustomFields.IsExpressionColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsExpression' in table 'CustomFields' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' The parameter is a Boolean value type, so this setter can only store True or
                ' False; clearing the cell takes SetIsExpressionNull.
                Me(Me.tableCustomFields.IsExpressionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the relation named FK_TableMapping_CustomFields from this row to its parent. The
        ''' name is looked up in the table's ParentRelations on every access, so the getter and
        ''' setter both depend on a relation with exactly that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TableMappingRow() As TableMappingRow
            Get
                ' GetParentRow yields Nothing when this row's key values match no parent row, so
                ' callers must allow for a Nothing result.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_TableMapping_CustomFields")), TableMappingRow)
            End Get
            Set(ByVal value As TableMappingRow)
                ' SetParentRow copies the parent's key values into this row's child-key columns
                ' for that relation, which sets the link without writing the ID column by hand.
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_TableMapping_CustomFields"))
            End Set
        End Property

        ''' <summary>
        ''' True when the TableMappingID cell holds DBNull; this pairs with SetTableMappingIDNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsTableMappingIDNull() As Boolean
            Return Me.IsNull(Me.tableCustomFields.TableMappingIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetTableMappingIDNull()
            ' Convert.DBNull is the same singleton as DBNull.Value. If the column's AllowDBNull is
            ' False, this assignment throws NoNullAllowedException.
            Me(Me.tableCustomFields.TableMappingIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsFieldNameNull() As Boolean
            ' Only tests the FieldName cell, and it never throws for DBNull, so it is safe to call
            ' before reading that column.
            Return Me.IsNull(Me.tableCustomFields.FieldNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetFieldNameNull()
            Me(Me.tableCustomFields.FieldNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsValueNull() As Boolean
            ' After SetValueNull this returns True, and the Value property then reads
            ' String.Empty.
            Return Me.IsNull(Me.tableCustomFields.ValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetValueNull()
            ' Because the Value getter hides the null, this is the way to tell a cleared cell
            ' apart from one set to "".
            Me(Me.tableCustomFields.ValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataTypeNull() As Boolean
            ' Call this before reading DataType: it is the guard that keeps that property's getter
            ' from throwing.
            Return Me.IsNull(Me.tableCustomFields.DataTypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataTypeNull()
            Me(Me.tableCustomFields.DataTypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataFormatNull() As Boolean
            ' Example: if the column has no default value, a new row that never sets DataFormat
            ' holds DBNull, so this returns True and DataFormat reads "".
            Return Me.IsNull(Me.tableCustomFields.DataFormatColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataFormatNull()
            Me(Me.tableCustomFields.DataFormatColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsIsExpressionNull() As Boolean
            ' This is the guard for IsExpression: when it returns True, reading the property
            ' throws instead of giving False.
            Return Me.IsNull(Me.tableCustomFields.IsExpressionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetIsExpressionNull()
            ' Leaves the flag neither True nor False, so any code that reads IsExpression
            ' afterwards must check IsIsExpressionNull first.
            Me(Me.tableCustomFields.IsExpressionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class JobsRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Stores the reference passed to the constructor, not a copy, so edits made through Row
        ''' change that same row object.
        ''' </summary>
        Private eventRow As JobsRow

        ''' <summary>
        ''' Holds the kind of change, such as Add, Change, Delete, Commit or Rollback, as defined by
        ''' DataRowAction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As JobsRow, ByVal action As Global.System.Data.DataRowAction)
            ' MyBase.New only builds an empty EventArgs. Both fields are set once here and no
            ' member changes them afterwards, so a handler sees exactly what the raiser supplied.
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As JobsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class SageConnectionsRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Kept exactly as given; nothing checks it for Nothing, so Row returns whatever the raiser
        ''' passed.
        ''' </summary>
        Private eventRow As SageConnectionsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As SageConnectionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As SageConnectionsRow
            Get
                ' Read-only: handlers can inspect or edit the row's cells, but they cannot swap
                ' the event's row.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' A handler can branch on this value. For example, Delete needs separate
                ' treatment, because reading current values from a deleted row throws
                ' DeletedRowInaccessibleException.
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class DatabaseConnectionsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DatabaseConnectionsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As DatabaseConnectionsRow, ByVal action As Global.System.Data.DataRowAction)
            ' The constructor does no validation, so even DataRowAction.Nothing is accepted and
            ' passed on unchanged.
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As DatabaseConnectionsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class JobCategoriesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As JobCategoriesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As JobCategoriesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As JobCategoriesRow
            Get
                ' Returns the row reference unchanged; no null check or copy happens on the way
                ' out.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class DataFiltersRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DataFiltersRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As DataFiltersRow, ByVal action As Global.System.Data.DataRowAction)
            ' Takes the row and action as a pair; neither can be changed after construction,
            ' because no member writes the fields.
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As DataFiltersRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class TableMappingRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Carries only the TableMapping row itself; any CustomFields rows linked to it must be
        ''' reached from that row.
        ''' </summary>
        Private eventRow As TableMappingRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As TableMappingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As TableMappingRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class FieldMappingRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Holds a FieldMappingRow; like the other event classes, it is set only by its
        ''' constructor.
        ''' </summary>
        Private eventRow As FieldMappingRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As FieldMappingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As FieldMappingRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class TableRelationsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TableRelationsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As TableRelationsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As TableRelationsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class FTPServersRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Holds an FTPServersRow reference, which is set once in the constructor below.
        ''' </summary>
        Private eventRow As FTPServersRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As FTPServersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As FTPServersRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class ImageThumbnailsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ImageThumbnailsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As ImageThumbnailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As ImageThumbnailsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class CustomFieldsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As CustomFieldsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As CustomFieldsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As CustomFieldsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for CustomFields row changes: sender is the object raising the event, and
    ''' e carries the CustomFieldsRow and its DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub CustomFieldsRowChangeEventHandler(ByVal sender As Object, ByVal e As CustomFieldsRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub DataFiltersRowChangeEventHandler(ByVal sender As Object, ByVal e As DataFiltersRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub DatabaseConnectionsRowChangeEventHandler(ByVal sender As Object, ByVal e As DatabaseConnectionsRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub FTPServersRowChangeEventHandler(ByVal sender As Object, ByVal e As FTPServersRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub FieldMappingRowChangeEventHandler(ByVal sender As Object, ByVal e As FieldMappingRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub ImageThumbnailsRowChangeEventHandler(ByVal sender As Object, ByVal e As ImageThumbnailsRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub JobCategoriesRowChangeEventHandler(ByVal sender As Object, ByVal e As JobCategoriesRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub JobsRowChangeEventHandler(ByVal sender As Object, ByVal e As JobsRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub SageConnectionsRowChangeEventHandler(ByVal sender As Object, ByVal e As SageConnectionsRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub TableMappingRowChangeEventHandler(ByVal sender As Object, ByVal e As TableMappingRowChangeEvent)

    ''' <summary>
    ''' All eleven delegates share this shape, an Object sender plus the table-specific event class,
    ''' and they pair one for one with the event classes above.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub TableRelationsRowChangeEventHandler(ByVal sender As Object, ByVal e As TableRelationsRowChangeEvent)
End Class
