''' <summary>
''' Paid-status filter numbered 1 to 3, where Both means applying no paid filter.
''' </summary>
Public Enum SOIInvoicePaidFilter
    Both = 1
    Paid = 2
    UnPaid = 3
End Enum
