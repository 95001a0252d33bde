''' <summary>
''' Update modes numbered 1 to 4; a default zero matches none of them.
''' </summary>
Public Enum DatabaseUpdateMode
    InsertUpdate = 1
    InsertOnly = 2
    UpdateOnly = 3
    ClearAndFill = 4
End Enum
