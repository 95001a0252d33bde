''' <summary>
''' The two queries FrmDataFilters builds for one table: the rows to show and their count, both
''' with the same WHERE clause.
''' </summary>
Public Class SqlQueriesCollection
    Public SelectSQL As String
    Public RecordCountSQL As String
End Class
