' Table identifiers numbered consecutively from 1 to 31, so each table has a stable integer; the
' region only groups the enum for folding.
#Region "SageTableIDs enum"

Public Enum SageTableIDs

   BankAccounts = 1
   CompanyDeliveryAddresses = 2
   CountryCodes = 3
   Currencies = 4
   Departments = 5
   FixedAssets = 6
   FixedAssetCategories = 7
   GoodsDespatchedNotes = 8
   GoodsRecivedNotes = 9
   Invoices = 10
   InvoiceItems = 11
   NominalLedger = 12
   PurchaseOrderItems = 13
   ProductPriceLists = 14
   CustomerPriceLists = 15
   SupplierDeliveryAddresses = 16
   Suppliers = 17
   PurchaseOrders = 18
   RemittanceData = 19
   CustomerDeliveryAddresses = 20
   Customers = 21
   SalesOrders = 22
   SalesOrderItems = 23
   Products = 24
   ProductCategories = 25
   ProductTransactions = 26
   TaxCodes = 27
   ''' <summary>
   ''' The four audit entries come last and take values 28 through 31.
   ''' </summary>
   Audit_Header = 28
   Audit_Split = 29
   Audit_Usage = 30
   Audit_Journal = 31
End Enum


#End Region 'SageTableIDs enum
