''' <summary>
''' Integer-valued choices for record outcomes, add/update rules, table selection, application
''' edition and product matching; only ApplicationEdition starts at zero, with None.
''' </summary>
Public Enum ActionTaken As Integer
    Added = 1
    UpdatedNew = 2
    UpdatedOriginal = 3
End Enum

Public Enum AddUpdateRule As Integer
    AddAndUpdate = 1
    AddOnly = 2
    UpdateOnly = 3
End Enum

Public Enum AppTableType As Integer
    Customers = 1
    Orders = 2
    OrderItems = 3
    All = 4
End Enum

Public Enum ApplicationEdition As Integer
    None = 0
    Standard = 1
    ebay = 2
    Professional = 3
    Developer = 4
End Enum

Public Enum MatchProductsBy As Integer
    StockCode = 1
    SupplierPartNo = 2
End Enum
