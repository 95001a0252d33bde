Imports SageSDOObjects.Sage

''' <summary>
''' Sage look-up tables kept per company, keyed by the company's data (ACCDATA) path, so each
''' company is read from Sage only once.
''' </summary>
Public Class DataCache

    Private Companies As New Dictionary(Of String, CompanyDataCache)(StringComparer.OrdinalIgnoreCase)

    Public Function Contains(ByVal CompanyPath As String) As Boolean
        Return Companies.ContainsKey(CompanyPath)
    End Function

    Public Sub Add(ByVal CompanyPath As String)
        Companies.Add(CompanyPath, New CompanyDataCache)
    End Sub

    Default Public ReadOnly Property Item(ByVal CompanyPath As String) As CompanyDataCache
        Get
            Return Companies(CompanyPath)
        End Get
    End Property

    ''' <summary>
    ''' Nothing when the company or the table is not cached yet.
    ''' </summary>
    Public Function GetTable(ByVal CompanyPath As String, ByVal TableName As String) As DataTable
        If Not Contains(CompanyPath) Then Return Nothing
        Return Companies(CompanyPath).GetTable(TableName)
    End Function

    ''' <summary>
    ''' Reads the given columns of a Sage table through the open ODBC connection into a table typed
    ''' by the type names (String, Double, Int32, Boolean), and caches it for the connector's company.
    ''' </summary>
    Public Function CacheDataODBC(ByVal Sage As SageConnector, ByVal TableName As String, ByVal Columns() As String, ByVal Types() As String) As DataTable
        Dim Data As New DataTable(TableName)
        For i As Integer = 0 To Columns.Length - 1
            Data.Columns.Add(Columns(i), Type.GetType("System." & Types(i)))
        Next
        Sage.OdbcFill("SELECT " & String.Join(", ", Columns) & " FROM " & TableName, Data)
        If Not Contains(Sage.CompanyPath) Then Add(Sage.CompanyPath)
        Companies(Sage.CompanyPath).CacheData(TableName, Data)
        Return Data
    End Function

End Class

''' <summary>
''' The cached tables of one company, by table name.
''' </summary>
Public Class CompanyDataCache

    Private Tables As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)

    Public Sub CacheData(ByVal TableName As String, ByVal Data As DataTable)
        Tables(TableName) = Data
    End Sub

    Public Function GetTable(ByVal TableName As String) As DataTable
        If Tables.ContainsKey(TableName) Then Return Tables(TableName)
        Return Nothing
    End Function

End Class
