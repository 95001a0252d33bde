''' <summary>
''' Export targets numbered from 1; Extension has no explicit value, so it follows OrderImporter as
''' 11.
''' </summary>
Public Enum ExportTo
   URL = 1
   XML = 2
   Csv = 3
   Excel = 4
   Database = 5
   WordMailMerge = 6
   Email = 7
   FTP = 8
   LocalDirectory = 9
   OrderImporter = 10
   Extension
End Enum
