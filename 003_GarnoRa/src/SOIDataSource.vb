''' <summary>
''' Source document kinds, numbered 1 to 3; zero matches none of them.
''' </summary>
Public Enum SOIDataSource
    Invoices = 1
    SalesOrders = 2
    PurchaseOrders = 3
End Enum
