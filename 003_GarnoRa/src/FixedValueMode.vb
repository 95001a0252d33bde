''' <summary>
''' Starts at 1; an unset value of 0 matches neither mode.
''' </summary>
Public Enum FixedValueMode
    UseWhenNoExportValue = 1 ' If no value is exported, use hard-coded value
    AlwaysUseFixedValue = 2 ' Always use hard-coded value, ignoring exported value
End Enum
