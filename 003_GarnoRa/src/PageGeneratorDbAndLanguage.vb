''' <summary>
''' Pairs of database and page language, numbered 1 to 7.
''' </summary>
Public Enum PageGeneratorDbAndLanguage
    AccessDotNetVB = 1
    AccessDotNetCSharp = 2
    SQLServerDotNetVB = 3
    SQLServerDotNetCSharp = 4
    AccessAspVbScript = 5
    SQLServerAspVbScript = 6
    MySQLPHP = 7
End Enum
