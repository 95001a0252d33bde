' Stand-in for Sage 50 Accounts' SageSDOObjects library: the connector to one company, through
' ODBC (ConnectWithODBC, OdbcFill, FillSchema, the Get...ODBC lists) and SDO (Connect,
' CreateObject). Not Sage's code. Both sides use the same SQLite file (see Shared.vb), so the
' program's own SQL, ODBC escapes such as {d '2024-01-31'} included, runs as it is written.
Imports System.Data.Odbc
Imports System.Text.RegularExpressions

Namespace SageSDOObjects.Sage

    Public Class SageConnector
        Implements IDisposable

        ''' <summary>
        ''' The SQLite3 driver cuts a column label at its last dot, so an alias such as
        ''' AS 'STOCK.STOCK_CODE' would come back as STOCK_CODE. Such aliases go to the driver with
        ''' their dots written as this, and the table's columns get their dots back.
        ''' </summary>
        Private Const DotInLabel As String = "_x002E_"

        Private Connection As OdbcConnection

        ''' <summary>The company's ACCDATA folder.</summary>
        Public Property CompanyPath As String = ""
        ''' <summary>Kept for the login; the stand-in's companies have no user list to check it against.</summary>
        Public Property UserName As String = ""
        Public Property Password As String = ""

        Public ReadOnly Property Version As Integer
            Get
                Return [Shared].GetDataVersion(CompanyPath)
            End Get
        End Property

        Public ReadOnly Property VersionName As String
            Get
                Return [Shared].GetDataVersionName(CompanyPath)
            End Get
        End Property

        ''' <summary>
        ''' Whether the running program is registered for SDO access to this company (its
        ''' SDO_REGISTRATION table). False when the folder holds no company.
        ''' </summary>
        Public ReadOnly Property IsRegistered As Boolean
            Get
                Using Company As OdbcConnection = [Shared].OpenCompany(CompanyPath, 10)
                    If Company Is Nothing Then Return False
                    Using Command As New OdbcCommand("SELECT COUNT(*) FROM SDO_REGISTRATION WHERE APPLICATION = ?", Company)
                        Command.Parameters.AddWithValue("APPLICATION", ApplicationName())
                        Return CInt(Command.ExecuteScalar()) > 0
                    End Using
                End Using
            End Get
        End Property

        ''' <summary>
        ''' Registers the running program for SDO access to this company. False when the folder
        ''' holds no company.
        ''' </summary>
        Public Function Register() As Boolean
            Using Company As OdbcConnection = [Shared].OpenCompany(CompanyPath, 10)
                If Company Is Nothing Then Return False
                Using Command As New OdbcCommand("INSERT OR REPLACE INTO SDO_REGISTRATION (APPLICATION, REGISTERED) VALUES (?, ?)", Company)
                    Command.Parameters.AddWithValue("APPLICATION", ApplicationName())
                    Command.Parameters.AddWithValue("REGISTERED", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                    Command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        End Function

        Private Shared Function ApplicationName() As String
            Dim Entry As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If Entry Is Nothing Then Return AppDomain.CurrentDomain.FriendlyName
            Return Entry.GetName().Name
        End Function

        ''' <summary>
        ''' Opens the company for SDO work (CreateObject). False when the folder holds no company.
        ''' </summary>
        Public Function Connect() As Boolean
            Disconnect()
            Connection = [Shared].OpenCompany(CompanyPath, 30)
            Return Connection IsNot Nothing
        End Function

        ''' <summary>
        ''' Opens the company through ODBC and returns the open connection, or Nothing when the
        ''' folder holds no company. Timeout (seconds) is how long a statement waits for a lock held
        ''' by another program.
        ''' </summary>
        Public Function ConnectWithODBC(Optional ByVal Timeout As Integer = 30) As OdbcConnection
            Disconnect()
            Connection = [Shared].OpenCompany(CompanyPath, Timeout)
            Return Connection
        End Function

        Private Function OpenConnection() As OdbcConnection
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("Not connected to the Sage company """ & CompanyPath & """.")
            End If
            Return Connection
        End Function

        ''' <summary>Runs Query and adds its rows to Table.</summary>
        Public Sub OdbcFill(ByVal Query As String, ByVal Table As DataTable)
            RunQuery(Query, Table, False)
        End Sub

        ''' <summary>Adds Query's columns, with their types and key, to Table without reading rows.</summary>
        Public Sub FillSchema(ByVal Query As String, ByVal Table As DataTable)
            RunQuery(Query, Table, True)
        End Sub

        Private Sub RunQuery(ByVal Query As String, ByVal Table As DataTable, ByVal SchemaOnly As Boolean)
            Dim Sql As String = Regex.Replace(Query, "\bAS\s+'([^']*\.[^']*)'", Function(Found As Match) "AS '" & Found.Groups(1).Value.Replace(".", DotInLabel) & "'", RegexOptions.IgnoreCase)
            Dim Relabel As Boolean = Sql <> Query
            If Relabel Then
                For Each Column As DataColumn In Table.Columns
                    Column.ColumnName = Column.ColumnName.Replace(".", DotInLabel)
                Next
            End If
            Try
                Using Adapter As New OdbcDataAdapter(Sql, OpenConnection())
                    If SchemaOnly Then
                        Adapter.FillSchema(Table, SchemaType.Source)
                    Else
                        Adapter.Fill(Table)
                    End If
                End Using
            Finally
                If Relabel Then
                    For Each Column As DataColumn In Table.Columns
                        Column.ColumnName = Column.ColumnName.Replace(DotInLabel, ".")
                    Next
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Nominal codes: ACCOUNT_REF, NAME. Sorted orders them by code.
        ''' </summary>
        Public Function GetNominalCodesODBC(ByVal Sorted As Boolean) As DataTable
            Return GetList("NominalRecord", "SELECT ACCOUNT_REF, NAME FROM NOMINAL_LEDGER", "ACCOUNT_REF", Sorted)
        End Function

        ''' <summary>Stock categories: NUMBER, NAME. Sorted orders them by number.</summary>
        Public Function GetStockCategoriesODBC(ByVal Sorted As Boolean) As DataTable
            Return GetList("StockCategory", "SELECT NUMBER, NAME FROM STOCK_CAT", "NUMBER", Sorted)
        End Function

        ''' <summary>Departments: NUMBER, NAME. Sorted orders them by number.</summary>
        Public Function GetDepartmentsODBC(ByVal Sorted As Boolean) As DataTable
            Return GetList("DepartmentData", "SELECT NUMBER, NAME FROM DEPARTMENT", "NUMBER", Sorted)
        End Function

        ''' <summary>Suppliers: ACCOUNT_REF, NAME. Sorted orders them by account.</summary>
        Public Function GetSuppliersODBC(ByVal Sorted As Boolean) As DataTable
            Return GetList("PurchaseRecord", "SELECT ACCOUNT_REF, NAME FROM PURCHASE_LEDGER", "ACCOUNT_REF", Sorted)
        End Function

        ''' <summary>Tax codes: TAX_CODE, DESCRIPTION. Sorted orders them by code.</summary>
        Public Function GetTaxCodesODBC(ByVal Sorted As Boolean) As DataTable
            Return GetList("TaxCodes", "SELECT TAX_CODE, DESCRIPTION FROM TAX_CODE", "TAX_CODE", Sorted)
        End Function

        Private Function GetList(ByVal Name As String, ByVal Query As String, ByVal KeyColumn As String, ByVal Sorted As Boolean) As DataTable
            Dim List As New DataTable(Name)
            OdbcFill(Query & If(Sorted, " ORDER BY " & KeyColumn, ""), List)
            Return List
        End Function

        ''' <summary>
        ''' An SDO object of the open company (Connect first), named as in its SDO_OBJECTS table:
        ''' "SetupData" is the company's details, "StockRecord" a stock record, and so on. It holds
        ''' the first record of its table.
        ''' </summary>
        Public Function CreateObject(ByVal Name As String) As Object
            Dim TableName As Object
            Using Command As New OdbcCommand("SELECT TABLE_NAME FROM SDO_OBJECTS WHERE OBJECT_NAME = ?", OpenConnection())
                Command.Parameters.AddWithValue("OBJECT_NAME", Name)
                TableName = Command.ExecuteScalar()
            End Using
            If TableName Is Nothing OrElse TableName Is DBNull.Value Then
                Throw New ArgumentException("Sage has no SDO object named """ & Name & """.")
            End If
            Dim Record As New SDORecord(Connection, CStr(TableName))
            Record.Read("")
            Return Record
        End Function

        Public Sub Disconnect()
            If Connection IsNot Nothing Then
                Connection.Dispose()
                Connection = Nothing
            End If
        End Sub

        ''' <summary>Closes the company; the connector can connect again.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
        End Sub

    End Class

End Namespace
