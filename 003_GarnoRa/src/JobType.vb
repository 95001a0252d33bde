''' <summary>
''' Job kinds, numbered 1 and 2, so a default zero matches neither.
''' </summary>
Public Enum JobType
    ExportData = 1
    PublishProductImages = 2
End Enum
