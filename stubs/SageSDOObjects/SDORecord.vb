' Stand-in for Sage 50 Accounts' SDO records (the objects SageConnector.CreateObject makes), as
' 002_FenriLix and 003_GarnoRa use them late-bound: Record.Fields.Item(name).Value and
' Record.Fields(name).Value, read and written, and (002's import) Find, AddNew and Update. Not Sage's code. A record is one row of one table
' of the company's SQLite file; a field answers to its ODBC column name and to its SDO name
' (the company's SDO_FIELDS table lists those that differ).
Imports System.Data.Odbc
Imports System.Linq

Namespace SageSDOObjects.Sage

    Public Class SDORecord

        Friend ReadOnly Connection As OdbcConnection
        Friend ReadOnly TableName As String
        ''' <summary>The SQLite rowid of the row read, or 0 when no row is read.</summary>
        Friend RowId As Long

        Private ReadOnly _Fields As New SDOFields()

        Friend Sub New(ByVal Connection As OdbcConnection, ByVal TableName As String)
            Me.Connection = Connection
            Me.TableName = TableName
        End Sub

        Public ReadOnly Property Fields As SDOFields
            Get
                Return _Fields
            End Get
        End Property

        ''' <summary>
        ''' Reads the first row (in the table's order) that matches Condition, SQL with a ? for each
        ''' of Values; "" reads the first row. Returns False, and empties every field, when no row
        ''' matches. Changes not saved are dropped.
        ''' </summary>
        Friend Function Read(ByVal Condition As String, ByVal ParamArray Values() As Object) As Boolean
            Dim Query As String = "SELECT rowid AS SDO_ROWID, * FROM " & TableName & If(Condition <> "", " WHERE " & Condition, "") & " ORDER BY rowid LIMIT 1"
            Using Command As New OdbcCommand(Query, Connection)
                For Each Value As Object In Values
                    Command.Parameters.AddWithValue("P" & Command.Parameters.Count, Value)
                Next
                Using Reader As OdbcDataReader = Command.ExecuteReader()
                    If _Fields.All.Count = 0 Then AddFields(Reader)
                    Dim Found As Boolean = Reader.Read()
                    RowId = If(Found, CLng(Reader.GetValue(0)), 0)
                    For Each Field As SDOField In _Fields.All
                        Field.Load(If(Found, Reader.GetValue(Field.Ordinal), Nothing))
                    Next
                    Return Found
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Reads the first row whose field FieldName (ODBC or SDO name) equals Value; False, and every
        ''' field empty, when there is none (002_FenriLix finds stock by STOCK_CODE or
        ''' SUPPLIER_PART_NUMBER).
        ''' </summary>
        Public Function Find(ByVal FieldName As String, ByVal Value As Object) As Boolean
            Return Read(_Fields.Item(FieldName).Name & " = ?", Value)
        End Function

        ''' <summary>Empties the record for a new row; Update adds it.</summary>
        Public Sub AddNew()
            RowId = 0
            For Each Field As SDOField In _Fields.All
                Field.Load(Nothing)
            Next
        End Sub

        ''' <summary>
        ''' Saves the fields written since the record was read: adds the row after AddNew, changes
        ''' the row read otherwise, then reads it back (so fields not written show the table's
        ''' defaults). Throws when the company refuses the row (a stock code already used).
        ''' </summary>
        Public Function Update() As Boolean
            Dim Changed As List(Of SDOField) = _Fields.All.FindAll(Function(Field) Field.Changed)
            If Changed.Count > 0 Then
                Dim Names As IEnumerable(Of String) = Changed.Select(Function(Field) Field.Name)
                Dim Sql As String = If(RowId = 0,
                    "INSERT INTO " & TableName & " (" & String.Join(", ", Names) & ") VALUES (" & String.Join(", ", Names.Select(Function(Name) "?")) & ")",
                    "UPDATE " & TableName & " SET " & String.Join(" = ?, ", Names) & " = ? WHERE rowid = " & RowId)
                Using Command As New OdbcCommand(Sql, Connection)
                    For Each Field As SDOField In Changed
                        Command.Parameters.AddWithValue("P" & Command.Parameters.Count, If(Field.Value, DBNull.Value))
                    Next
                    Command.ExecuteNonQuery()
                End Using
                If RowId = 0 Then
                    Using Command As New OdbcCommand("SELECT last_insert_rowid()", Connection)
                        RowId = CLng(Command.ExecuteScalar())
                    End Using
                End If
            End If
            Return Read("rowid = ?", RowId)
        End Function

        Private Sub AddFields(ByVal Reader As OdbcDataReader)
            Dim SdoNames As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using Command As New OdbcCommand("SELECT NAME_ODBC, NAME_SDO FROM SDO_FIELDS WHERE TABLE_NAME = ?", Connection)
                Command.Parameters.AddWithValue("TABLE_NAME", TableName)
                Using Names As OdbcDataReader = Command.ExecuteReader()
                    While Names.Read()
                        SdoNames(Names.GetString(0)) = Names.GetString(1)
                    End While
                End Using
            End Using
            For Ordinal As Integer = 1 To Reader.FieldCount - 1
                Dim Name As String = Reader.GetName(Ordinal)
                _Fields.Add(New SDOField(Name, Ordinal), If(SdoNames.ContainsKey(Name), SdoNames(Name), Name))
            Next
        End Sub

    End Class

    ''' <summary>The fields of an SDO record, by ODBC or SDO name (case ignored).</summary>
    Public Class SDOFields

        ''' <summary>Every field, in column order.</summary>
        Friend ReadOnly All As New List(Of SDOField)
        Private ReadOnly ByName As New Dictionary(Of String, SDOField)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal Name As String) As SDOField
            Get
                Dim Field As SDOField = Nothing
                If Not ByName.TryGetValue(Name, Field) Then
                    Throw New ArgumentException("The Sage record has no field named """ & Name & """.")
                End If
                Return Field
            End Get
        End Property

        Friend Sub Add(ByVal Field As SDOField, ByVal SdoName As String)
            All.Add(Field)
            ByName(Field.Name) = Field
            ByName(SdoName) = Field
        End Sub

    End Class

    ''' <summary>
    ''' One field of an SDO record. Writing Value only changes the record in memory; Changed says
    ''' which fields a save has to write.
    ''' </summary>
    Public Class SDOField

        ''' <summary>The ODBC column name.</summary>
        Friend ReadOnly Name As String
        Friend ReadOnly Ordinal As Integer
        Friend Changed As Boolean
        Private _Value As Object

        Friend Sub New(ByVal Name As String, ByVal Ordinal As Integer)
            Me.Name = Name
            Me.Ordinal = Ordinal
        End Sub

        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(ByVal NewValue As Object)
                _Value = NewValue
                Changed = True
            End Set
        End Property

        Friend Sub Load(ByVal StoredValue As Object)
            _Value = StoredValue
            Changed = False
        End Sub

    End Class

End Namespace
