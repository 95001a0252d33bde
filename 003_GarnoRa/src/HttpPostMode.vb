''' <summary>
''' HTTP posting modes numbered 1 to 5; a default zero matches none of them.
''' </summary>
Public Enum HttpPostMode
    UploadXmlFile = 1
    Individual = 2
    Zipped = 3
    PostAllRecordsInOneHttpPost = 4
    DotNetComppressed = 5
End Enum
