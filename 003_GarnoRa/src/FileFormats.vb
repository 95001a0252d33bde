''' <summary>
''' File formats numbered 1 to 3, distinct from the ExportTo values above.
''' </summary>
Public Enum FileFormats
    Csv = 1
    XML = 2
    Excel = 3
End Enum
