''' <summary>
''' Numbered database kinds, starting at 1, so a default zero matches no member.
''' </summary>
Public Enum DatabaseType
    Access = 1
    SqlServer = 2
    MySql = 3
    Odbc = 4
End Enum
