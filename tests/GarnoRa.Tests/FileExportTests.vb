Imports System.Windows.Forms
Imports System.Xml.Linq

''' <summary>
''' The export jobs that write files, each run as a user runs it: the job selected in the main
''' window and its Export tool clicked (SharedCode.Export and the job's exporter), reading the
''' demo company through the Sage stand-in; the written files are read back.
''' </summary>
Public Class FileExportTests

    ''' <summary>
    ''' The demo data file (UseDemoDataFile) with its job changed by Change, and without the export
    ''' preview unless Change sets it; written again so the program reads the changes.
    ''' </summary>
    Private Shared Function DemoData(ByVal Work As String, Optional ByVal Change As Action(Of GarnoRa.DataDataSet) = Nothing) As GarnoRa.DataDataSet
        Dim Data = UseDemoDataFile(Work)
        Data.Jobs(0).ShowExportPreview = False
        If Change IsNot Nothing Then Change(Data)
        Data.WriteXml(GarnoRa.My.MySettings.Default.DataFilePath)
        Return Data
    End Function

    ''' <summary>Maps one more Sage table with these fields into the job; returns the mapping.</summary>
    Private Shared Function AddTable(ByVal Data As GarnoRa.DataDataSet, ByVal Table As GarnoRa.SageTableIDs, ParamArray Fields() As String) As GarnoRa.DataDataSet.TableMappingRow
        Dim Mapping = Data.TableMapping.NewTableMappingRow
        Mapping.JobID = Data.Jobs(0).JobID
        Mapping.TableID = Table
        Mapping.SortOrder = Data.TableMapping.Count
        Data.TableMapping.AddTableMappingRow(Mapping)
        For Each Field As String In Fields
            Dim FieldRow = Data.FieldMapping.NewFieldMappingRow
            FieldRow.TableMappingID = Mapping.TableMappingID
            FieldRow.FieldName = Field
            Data.FieldMapping.AddFieldMappingRow(FieldRow)
        Next
        Return Mapping
    End Function

    ''' <summary>A field mapping of the table, by its Sage field name.</summary>
    Private Shared Function Field(ByVal Data As GarnoRa.DataDataSet, ByVal Table As GarnoRa.DataDataSet.TableMappingRow, ByVal FieldName As String) As GarnoRa.DataDataSet.FieldMappingRow
        Return Data.FieldMapping.First(Function(F) F.TableMappingID = Table.TableMappingID AndAlso F.FieldName = FieldName)
    End Function

    ''' <summary>
    ''' Opens the main window, selects the data file's job, clicks the Export tool and closes the
    ''' window; returns the texts of the message boxes shown meanwhile (each answered OK). OnWindow,
    ''' when given, is called with each other window (a dialog) the export opens, and closes it;
    ''' without it, such a window is closed and its title returned with the message boxes' texts.
    ''' </summary>
    Private Shared Function ExportFromMainWindow(Optional ByVal OnWindow As Action(Of Form) = Nothing) As List(Of String)
        Dim Unexpected As New List(Of String)
        If OnWindow Is Nothing Then OnWindow = Sub(Window)
                                                   Unexpected.Add("Window: " & Window.Text)
                                                   Window.Close()
                                               End Sub
        Using Boxes As New MessageBoxAnswerer, Windows As New WindowWatcher(OnWindow)
            Dim Main As GarnoRa.Form1 = NewMainWindow()
            Try
                Main.Show()
                Application.DoEvents()
                Main.TreeView1.GetNodeByKey("Job_" & GarnoRa.SharedCode.AppDataSet.Jobs(0).JobID).Selected = True
                Application.DoEvents()
                UserActions.ClickTool(Main, "Export")
                Application.DoEvents()
            Finally
                Main.Close()
                Main.Dispose()
            End Try
            Return Unexpected.Concat(Boxes.Texts).ToList
        End Using
    End Function

    ''' <summary>The job as the program holds it after the run.</summary>
    Private Shared ReadOnly Property RunJob As GarnoRa.DataDataSet.JobsRow
        Get
            Return GarnoRa.SharedCode.AppDataSet.Jobs(0)
        End Get
    End Property

    ''' <summary>
    ''' A CSV job writes one file per table into its folder, named by the default file name
    ''' expression: a header row, then every customer of the demo company.
    ''' </summary>
    <Fact>
    Public Sub CsvWritesOneFilePerTable()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work)
        Assert.Empty(ExportFromMainWindow())
        Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv"))
        Assert.Equal({"ACCOUNT_REF,NAME", "HOL001,Holt Office Supplies", "KEN001,Kendal Print Works", "MAR001,Marsh Design Studio", "QUI001,Quill & Co Booksellers"}, Lines)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A joined CSV job writes one file of the tables joined by the job's relation: a customer's
    ''' columns beside each of its invoices, the prefix of a repeated column name kept.
    ''' </summary>
    <Fact>
    Public Sub CsvWritesJoinedData()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).UseJoins = True
                           AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                           Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV.csv"))
        Assert.Equal("ACCOUNT_REF,NAME,INVOICE_NUMBER,INVOICE.ACCOUNT_REF", Lines(0))
        Assert.Equal({"HOL001,Holt Office Supplies,1001,HOL001", "HOL001,Holt Office Supplies,1003,HOL001", "KEN001,Kendal Print Works,1002,KEN001", "MAR001,Marsh Design Studio,1004,MAR001"}, Lines.Skip(1).OrderBy(Function(L) L))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Hierarchical CSV files: one file per top-level table, each customer followed by its
    ''' invoices (without the column that links them), no header row; the job's delimiter, text
    ''' qualifier and escape mode are used.
    ''' </summary>
    <Fact>
    Public Sub CsvWritesHierarchicalFilesWithTheJobsDelimiterQualifierAndEscapeMode()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).HierarchalFiles = True
                           Data.Jobs(0).CsvDelimiter = "Tab"
                           Data.Jobs(0).CsvTextQualifier = "'"
                           Data.Jobs(0).CsvEscapeMode = "Backslash"
                           Data.Jobs(0).CsvForceQualifier = False
                           Data.CustomFields.AddCustomFieldsRow(Data.TableMapping(0), "TERMS", "Trade's \ terms", "String", "None", False)
                           AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF", "DEL_NAME")
                           Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Assert.Equal({"Demo Jobs-Customers to CSV-SALES_LEDGER.csv"}, Directory.GetFiles(Work, "*.csv").Select(Function(F) Path.GetFileName(F)))
        Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv"))
        Assert.Equal({"HOL001" & vbTab & "Holt Office Supplies" & vbTab & "'Trade\'s \\ terms'",
                      "Holt Office Supplies" & vbTab & "1001",
                      "Holt Office Supplies Warehouse" & vbTab & "1003",
                      "KEN001" & vbTab & "Kendal Print Works" & vbTab & "'Trade\'s \\ terms'",
                      "Kendal Print Works" & vbTab & "1002",
                      "MAR001" & vbTab & "Marsh Design Studio" & vbTab & "'Trade\'s \\ terms'",
                      "Marsh Design Studio" & vbTab & "1004",
                      "QUI001" & vbTab & "Quill & Co Booksellers" & vbTab & "'Trade\'s \\ terms'"}, Lines)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' An XML job writes all its tables into one file, each column an XML attribute; with separate
    ''' files and without attributes, one file per table with a child element per column.
    ''' </summary>
    <Fact>
    Public Sub XmlWritesOneFileWithAttributesOrOneFilePerTable()
        GiveLicence()
        For Each SeparateFiles As Boolean In {False, True}
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data)
                               Data.Jobs(0).JobName = "Sales"
                               Data.Jobs(0).ExportTo = GarnoRa.ExportTo.XML
                               Data.Jobs(0).SeparateFiles = SeparateFiles
                               Data.Jobs(0).UseXMLAttrubutes = Not SeparateFiles
                               AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                           End Sub)
            Assert.Empty(ExportFromMainWindow())
            If SeparateFiles Then
                Assert.Equal({"Demo Jobs-Sales-INVOICE.xml", "Demo Jobs-Sales-SALES_LEDGER.xml"}, Directory.GetFiles(Work, "Demo*").Select(Function(F) Path.GetFileName(F)).OrderBy(Function(F) F))
                Dim Customers = XDocument.Load(Path.Combine(Work, "Demo Jobs-Sales-SALES_LEDGER.xml"))
                Assert.Equal({"HOL001", "KEN001", "MAR001", "QUI001"}, Customers.Root.Elements("SALES_LEDGER").Select(Function(E) E.Element("ACCOUNT_REF").Value))
                Dim Invoices = XDocument.Load(Path.Combine(Work, "Demo Jobs-Sales-INVOICE.xml"))
                Assert.Equal({"1001", "1002", "1003", "1004"}, Invoices.Root.Elements("INVOICE").Select(Function(E) E.Element("INVOICE_NUMBER").Value))
                Assert.Empty(Invoices.Root.Elements("SALES_LEDGER"))
            Else
                Dim Sales = XDocument.Load(Path.Combine(Work, "Demo Jobs-Sales.xml"))
                Assert.Equal("SageData", Sales.Root.Name.LocalName)
                Assert.Equal({"Holt Office Supplies", "Kendal Print Works", "Marsh Design Studio", "Quill & Co Booksellers"}, Sales.Root.Elements("SALES_LEDGER").Select(Function(E) E.Attribute("NAME").Value))
                Assert.Equal({"HOL001", "KEN001", "HOL001", "MAR001"}, Sales.Root.Elements("INVOICE").Select(Function(E) E.Attribute("ACCOUNT_REF").Value))
            End If
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' The order-importer job as the job wizard sets it up: the ledger, orders and order lines of
    ''' its data source under the aliases Customers, Orders and OrderItems, related by account and
    ''' order number.
    ''' </summary>
    Private Shared Sub OrderImporterJob(ByVal Data As GarnoRa.DataDataSet, ByVal Source As GarnoRa.SOIDataSource)
        Dim Job = Data.Jobs(0)
        Job.JobName = "Orders"
        Job.ExportTo = GarnoRa.ExportTo.OrderImporter
        Job.SOIDataSource = Source
        Data.FieldMapping.Select("TableMappingID=" & Data.TableMapping(0).TableMappingID).ToList.ForEach(Sub(F) F.Delete())
        Data.TableMapping(0).Delete()
        Dim Ledger, Orders, Items As GarnoRa.SageTableIDs
        Dim OrderNumber As String = "ORDER_NUMBER"
        Dim Quantity As String = "QTY_ORDER"
        Select Case Source
            Case GarnoRa.SOIDataSource.Invoices
                Ledger = GarnoRa.SageTableIDs.Customers : Orders = GarnoRa.SageTableIDs.Invoices : Items = GarnoRa.SageTableIDs.InvoiceItems
                OrderNumber = "INVOICE_NUMBER" : Quantity = "QUANTITY"
            Case GarnoRa.SOIDataSource.SalesOrders
                Ledger = GarnoRa.SageTableIDs.Customers : Orders = GarnoRa.SageTableIDs.SalesOrders : Items = GarnoRa.SageTableIDs.SalesOrderItems
            Case Else
                Ledger = GarnoRa.SageTableIDs.Suppliers : Orders = GarnoRa.SageTableIDs.PurchaseOrders : Items = GarnoRa.SageTableIDs.PurchaseOrderItems
        End Select
        Dim Tables = {AddTable(Data, Ledger, "ACCOUNT_REF", "NAME"), AddTable(Data, Orders, "ACCOUNT_REF", OrderNumber, "CARR_TAX_CODE"), AddTable(Data, Items, OrderNumber, "STOCK_CODE", Quantity)}
        Dim Aliases As New Dictionary(Of String, String) From {{"ACCOUNT_REF", "CustomerID"}, {"NAME", "CompanyName"}, {OrderNumber, "OrderID"}, {"CARR_TAX_CODE", "CarriageTaxCode"}, {"STOCK_CODE", "ProductCode"}, {Quantity, "Quantity"}}
        For i As Integer = 0 To 2
            Tables(i).ExportAlias = {"Customers", "Orders", "OrderItems"}(i)
            For Each Mapping In Data.FieldMapping.Where(Function(F) F.RowState <> DataRowState.Deleted AndAlso F.TableMappingID = Tables(i).TableMappingID)
                Mapping.ExportAlias = Aliases(Mapping.FieldName)
            Next
        Next
        Data.TableRelations.AddTableRelationsRow(Job, Ledger, Orders, "ACCOUNT_REF", "ACCOUNT_REF")
        Data.TableRelations.AddTableRelationsRow(Job, Orders, Items, OrderNumber, OrderNumber)
    End Sub

    ''' <summary>
    ''' The order-importer XML (DsOrders) from invoices, sales orders and purchase orders: the
    ''' accounts that have orders, their orders and the orders' lines, under the importer's names.
    ''' </summary>
    <Fact>
    Public Sub OrderImporterWritesInvoicesSalesOrdersAndPurchaseOrders()
        GiveLicence()
        Dim Expected As New Dictionary(Of GarnoRa.SOIDataSource, String()) From {
            {GarnoRa.SOIDataSource.Invoices, {"HOL001 KEN001 MAR001", "1001 1002 1003 1004", "1001:PAP-A4-80:10 1001:PEN-BLK-10:5 1002:INK-HP-22:4 1003:USB-32GB:2 1003:MOU-WL-01:2 1004:PAP-A3-80:3"}},
            {GarnoRa.SOIDataSource.SalesOrders, {"HOL001 KEN001 MAR001", "501 502 503", "501:PAP-A4-80:20 501:PEN-BLK-10:10 502:INK-HP-22:2 503:MOU-WL-01:1"}},
            {GarnoRa.SOIDataSource.PurchaseOrders, {"PAP001 TEC001", "2001 2002", "2001:PAP-A4-80:100 2001:PAP-A3-80:50 2002:USB-32GB:20 2002:MOU-WL-01:10"}}}
        For Each Source In Expected.Keys
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data) OrderImporterJob(Data, Source))
            Assert.Empty(ExportFromMainWindow())
            Dim Orders = XDocument.Load(Path.Combine(Work, "Demo Jobs-Orders.xml"))
            Assert.Equal("DsOrders", Orders.Root.Name.LocalName)
            Assert.Equal(Expected(Source)(0), String.Join(" ", Orders.Root.Elements("Customers").Select(Function(E) E.Element("CustomerID").Value)))
            Assert.Equal(Expected(Source)(1), String.Join(" ", Orders.Root.Elements("Orders").Select(Function(E) E.Element("OrderID").Value)))
            Assert.Equal(Expected(Source)(2), String.Join(" ", Orders.Root.Elements("OrderItems").Select(Function(E) E.Element("OrderID").Value & ":" & E.Element("ProductCode").Value & ":" & E.Element("Quantity").Value)))
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' The paid filter of an invoice order-importer job keeps the invoices whose audit lines are
    ''' all paid, or those with an unpaid line, and the accounts and lines that go with them.
    ''' </summary>
    <Fact>
    Public Sub OrderImporterPaidFilterKeepsPaidOrUnpaidInvoices()
        GiveLicence()
        For Each PaidFilter In {GarnoRa.SOIInvoicePaidFilter.Paid, GarnoRa.SOIInvoicePaidFilter.UnPaid}
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data)
                               OrderImporterJob(Data, GarnoRa.SOIDataSource.Invoices)
                               Data.Jobs(0).SOIInvoicePaidFilter = PaidFilter
                           End Sub)
            Assert.Empty(ExportFromMainWindow())
            Dim Orders = XDocument.Load(Path.Combine(Work, "Demo Jobs-Orders.xml"))
            Dim Customers = String.Join(" ", Orders.Root.Elements("Customers").Select(Function(E) E.Element("CustomerID").Value))
            Dim Invoices = String.Join(" ", Orders.Root.Elements("Orders").Select(Function(E) E.Element("OrderID").Value))
            Dim Lines = String.Join(" ", Orders.Root.Elements("OrderItems").Select(Function(E) E.Element("OrderID").Value))
            If PaidFilter = GarnoRa.SOIInvoicePaidFilter.Paid Then
                Assert.Equal({"HOL001", "1001 1003", "1001 1001 1003 1003"}, {Customers, Invoices, Lines})
            Else
                Assert.Equal({"KEN001 MAR001", "1002 1004", "1002 1004"}, {Customers, Invoices, Lines})
            End If
            Assert.Empty(Orders.Root.Elements("Transactions"))
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' An Excel job fills a worksheet per table (header row, then the rows) through Excel's
    ''' automation object and saves one workbook, its default sheets removed; with separate files,
    ''' one workbook per table.
    ''' </summary>
    <Fact>
    Public Sub ExcelWritesOneWorkbookOrOnePerTable()
        GiveLicence()
        For Each SeparateFiles As Boolean In {False, True}
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data)
                               Data.Jobs(0).JobName = "Sales"
                               Data.Jobs(0).ExportTo = GarnoRa.ExportTo.Excel
                               Data.Jobs(0).SeparateFiles = SeparateFiles
                               AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                           End Sub)
            Assert.Empty(ExportFromMainWindow())
            Dim Customers As String = String.Join(vbCrLf, {"[SALES_LEDGER]", "ACCOUNT_REF" & vbTab & "NAME", "HOL001" & vbTab & "Holt Office Supplies", "KEN001" & vbTab & "Kendal Print Works", "MAR001" & vbTab & "Marsh Design Studio", "QUI001" & vbTab & "Quill & Co Booksellers", ""})
            Dim Invoices As String = String.Join(vbCrLf, {"[INVOICE]", "ACCOUNT_REF" & vbTab & "INVOICE_NUMBER", "HOL001" & vbTab & "1001", "KEN001" & vbTab & "1002", "HOL001" & vbTab & "1003", "MAR001" & vbTab & "1004", ""})
            If SeparateFiles Then
                Assert.Equal(Customers, File.ReadAllText(Path.Combine(Work, "Demo Jobs-Sales-SALES_LEDGER.xls")))
                Assert.Equal(Invoices, File.ReadAllText(Path.Combine(Work, "Demo Jobs-Sales-INVOICE.xls")))
            Else
                Assert.Equal(Invoices & vbCrLf & Customers, File.ReadAllText(Path.Combine(Work, "Demo Jobs-Sales.xls")))
            End If
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' A Word mail-merge job writes each table beside the table's Word document as CSV, makes it
    ''' the document's mail-merge data source and saves the document: one merged letter a customer.
    ''' </summary>
    <Fact>
    Public Sub WordMailMergeMergesTheTableIntoTheDocument()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Dim Letter As String = Path.Combine(Work, "Letter.doc")
        File.WriteAllText(Letter, "Dear «NAME», your account is «ACCOUNT_REF».")
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).ExportTo = GarnoRa.ExportTo.WordMailMerge
                           Data.TableMapping(0).FilePath = Letter
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Assert.Equal("ACCOUNT_REF,NAME", File.ReadLines(Path.Combine(Work, "Letter.csv")).First)
        Assert.Equal({"Dear Holt Office Supplies, your account is HOL001.", "Dear Kendal Print Works, your account is KEN001.", "Dear Marsh Design Studio, your account is MAR001.", "Dear Quill & Co Booksellers, your account is QUI001."},
                     File.ReadAllText(Path.Combine(Work, "Letter.merged.txt")).Split(vbFormFeed))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' An extension job hands the data it read and the job to the export class of its add-in (one
    ''' of the add-ins the program loaded) and writes the text the add-in returns.
    ''' </summary>
    <Fact>
    Public Sub ExtensionWritesWhatTheAddinReturns()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Dim Addin = GetType(SampleAddin.SampleExport).Assembly
        GarnoRa.Module1.LoadedAddins.Add(Addin)
        Try
            DemoData(Work, Sub(Data)
                               Data.Jobs(0).JobName = "Customers to add-in"
                               Data.Jobs(0).ExportTo = GarnoRa.ExportTo.Extension
                               Data.Jobs(0).Extension = Addin.Location
                           End Sub)
            Assert.Empty(ExportFromMainWindow())
        Finally
            GarnoRa.Module1.LoadedAddins.Remove(Addin)
        End Try
        Dim Written = XDocument.Load(Path.Combine(Work, "Demo Jobs-Customers to add-in.xml"))
        Assert.Equal("Customers to add-in", Written.Root.Attribute("Job").Value)
        Assert.Equal({"HOL001", "KEN001", "MAR001", "QUI001"}, Written.Root.Element("SALES_LEDGER").Elements("Row").Select(Function(E) E.Attribute("ACCOUNT_REF").Value))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A product image job copies each web image of the published stock from the company's
    ''' IMAGES folder into its folder, at most the job's width, and into each thumbnail folder at
    ''' that thumbnail's size.
    ''' </summary>
    <Fact>
    Public Sub ProductImagesAreResizedIntoTheFolderAndTheThumbnailFolders()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Dim Images As String = Directory.CreateDirectory(Path.Combine(Work, "Images")).FullName
        Dim Thumbnails As String = Directory.CreateDirectory(Path.Combine(Work, "Thumbnails")).FullName
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).JobType = GarnoRa.JobType.PublishProductImages
                           Data.Jobs(0).ExportTo = GarnoRa.ExportTo.LocalDirectory
                           Data.Jobs(0).SaveIn = Images
                           Data.Jobs(0).MaxImageWidth = 120
                           Data.ImageThumbnails.AddImageThumbnailsRow(Data.Jobs(0), Thumbnails, 0, 100, 50)
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        For Each Folder In {Images, Thumbnails}
            Assert.Equal({"ink-colour.jpg", "paper.jpg", "pen-black.png"}, Directory.GetFiles(Folder).Select(Function(F) Path.GetFileName(F)).OrderBy(Function(F) F))
            For Each Image As String In Directory.GetFiles(Folder)
                Using Picture As New Drawing.Bitmap(Image)
                    Dim Side As Integer = If(Folder = Images, 120, 50)
                    Assert.Equal(New Drawing.Size(Side, Side), Picture.Size)
                    Assert.Equal(If(Image.EndsWith(".png"), Drawing.Imaging.ImageFormat.Png, Drawing.Imaging.ImageFormat.Jpeg), Picture.RawFormat)
                End Using
            Next
        Next
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Previewing a job from its details page shows the data it would export, a tab a table, and
    ''' exports nothing: no file, LastExported unchanged, no progress row left.
    ''' </summary>
    <Fact>
    Public Sub PreviewShowsTheJobsDataAndExportsNothing()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data) AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER"))
        Dim Tabs As New List(Of String)
        Dim Rows As Integer
        Using Windows As New WindowWatcher(Sub(Window)
                                               Dim Preview = CType(Window, GarnoRa.PreviewData)
                                               Tabs.AddRange(Preview.TabControl1.TabPages.Cast(Of TabPage).Select(Function(P) P.Text))
                                               Rows = CType(Preview.TabControl1.TabPages(0).Controls(0), Infragistics.Win.UltraWinGrid.UltraGrid).Rows.Count
                                               Preview.BtnOK.PerformClick()
                                           End Sub), Boxes As New MessageBoxAnswerer
            Dim Main As GarnoRa.Form1 = NewMainWindow()
            Try
                Main.Show()
                Application.DoEvents()
                Main.PreviewExportData(RunJob.JobID)
                Application.DoEvents()
            Finally
                Main.Close()
                Main.Dispose()
            End Try
            Assert.Empty(Boxes.Texts)
        End Using
        Assert.Equal({"SALES_LEDGER (4)", "INVOICE (4)"}, Tabs)
        Assert.Equal(4, Rows)
        Assert.Equal("Never", RunJob.LastExported)
        Assert.Equal(0, GarnoRa.SharedCode.JobMonitor.Progress.Count)
        Assert.Equal({"Data.xml"}, Directory.GetFiles(Work).Select(Function(F) Path.GetFileName(F)))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A job set to show the export preview shows the data before it writes: OK writes the file,
    ''' Cancel stops the job (no file, LastExported unchanged).
    ''' </summary>
    <Fact>
    Public Sub TheExportPreviewComesFirstAndCancelStopsTheExport()
        GiveLicence()
        For Each Answer In {DialogResult.Cancel, DialogResult.OK}
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data) Data.Jobs(0).ShowExportPreview = True)
            Dim Previewed As New List(Of String)
            Assert.Empty(ExportFromMainWindow(Sub(Window)
                                                  Dim Preview = CType(Window, GarnoRa.PreviewData)
                                                  Previewed.Add(Preview.TabControl1.TabPages(0).Text)
                                                  Previewed.Add(Directory.GetFiles(Work, "*.csv").Length.ToString)
                                                  If Answer = DialogResult.OK Then Preview.BtnOK.PerformClick() Else Preview.BtnCancel.PerformClick()
                                              End Sub))
            Assert.Equal({"SALES_LEDGER (4)", "0"}, Previewed)
            Dim Written As Boolean = File.Exists(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv"))
            Assert.Equal(Answer = DialogResult.OK, Written)
            Assert.Equal(Answer = DialogResult.Cancel, RunJob.LastExported = "Never")
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' After a run the job's LastExported is the time of the run and its error count 0, both saved
    ''' to the data file; its progress row is gone and the progress tab hidden again; the job's
    ''' (empty) error log is written.
    ''' </summary>
    <Fact>
    Public Sub ARunIsRecordedAndItsProgressRowRemoved()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work)
        Dim Started As Date = Date.Now.AddSeconds(-1)
        Dim Progress As New List(Of String)
        Dim Shown As Boolean
        Using Boxes As New MessageBoxAnswerer
            Dim Main As GarnoRa.Form1 = NewMainWindow()
            Dim Watch As GarnoRa.JobStatus.ProgressRowChangeEventHandler =
                Sub(Sender, e)
                    If e.Row.RowState <> DataRowState.Detached AndAlso Not Progress.Contains(e.Row.Text) Then Progress.Add(e.Row.Text)
                    Shown = Shown OrElse Main.UltraTabControl1.Tabs("Progress").Visible
                End Sub
            AddHandler GarnoRa.SharedCode.JobMonitor.Progress.ProgressRowChanged, Watch
            Try
                Main.Show()
                Application.DoEvents()
                Main.TreeView1.GetNodeByKey("Job_" & RunJob.JobID).Selected = True
                UserActions.ClickTool(Main, "Export")
                Application.DoEvents()
                Assert.False(Main.UltraTabControl1.Tabs("Progress").Visible)
            Finally
                RemoveHandler GarnoRa.SharedCode.JobMonitor.Progress.ProgressRowChanged, Watch
                Main.Close()
                Main.Dispose()
            End Try
            Assert.Empty(Boxes.Texts)
        End Using
        Assert.Equal({"Pending...", "Loading sage data, please wait...", "Exporting: Customers (Table 1 of 1)"}, Progress)
        Assert.True(Shown)
        Assert.Equal(0, GarnoRa.SharedCode.JobMonitor.Progress.Count)
        Assert.InRange(Date.Parse(RunJob.LastExported), Started, Date.Now)
        Dim Saved As New GarnoRa.DataDataSet
        Saved.ReadXml(Path.Combine(Work, "Data.xml"))
        Assert.Equal(RunJob.LastExported, Saved.Jobs(0).LastExported)
        Assert.Equal(0, Saved.Jobs(0).LastRunErrorCount)
        Dim Log As New GarnoRa.ExportErrors
        Log.ReadXml(ErrorLogFile(RunJob.JobID))
        Assert.Equal(0, Log.ErrorLogs.Count)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>The error log the program keeps for a job.</summary>
    Private Shared Function ErrorLogFile(ByVal JobID As Integer) As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor", "Sage Exporter", "Error Logs", JobID & ".xml")
    End Function

    ''' <summary>
    ''' An error stops the job and is shown, kept in the job's error log and counted; the job keeps
    ''' its LastExported and is shown in red in the job tree.
    ''' </summary>
    <Fact>
    Public Sub AnErrorIsShownLoggedAndCounted()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Dim Missing As String = Path.Combine(Work, "Missing")
        DemoData(Work, Sub(Data) Data.Jobs(0).SaveIn = Missing)
        Dim Shown As New List(Of String)
        Assert.Empty(ExportFromMainWindow(Sub(Window)
                                              Dim Viewer = CType(Window, GarnoRa.ErrorViewer)
                                              Shown.Add(Viewer.Text)
                                              Shown.Add(Viewer.TextBox1.Text.Trim)
                                              Viewer.Close()
                                          End Sub))
        Dim Message As String = "Directory: """ & Missing & """ was not found"
        Assert.Equal({"Save In directory not found", Message}, Shown)
        Assert.Equal("Never", RunJob.LastExported)
        Assert.Equal(1, RunJob.LastRunErrorCount)
        Dim Log As New GarnoRa.ExportErrors
        Log.ReadXml(ErrorLogFile(RunJob.JobID))
        Assert.Equal({"Save In directory not found: " & Message}, Log.ErrorLogs.Select(Function(E) E.ErrorTitle & ": " & E.ErrorMessage))
        Assert.Equal(0, GarnoRa.SharedCode.JobMonitor.Progress.Count)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Aliases name the columns, fixed values fill empty fields or every field, custom fields add
    ''' a constant, the current date, the last export date or a computed column, and the table's
    ''' column order puts the listed columns first.
    ''' </summary>
    <Fact>
    Public Sub AliasesFixedValuesCustomFieldsAndColumnOrderShapeTheColumns()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Dim Customers = Data.TableMapping(0)
                           Data.Jobs(0).LastExported = New Date(2024, 4, 1, 8, 30, 0).ToString
                           For Each Name As String In {"ADDRESS_2", "COUNTRY_CODE", "CREDIT_LIMIT"}
                               Dim Mapping = Data.FieldMapping.NewFieldMappingRow
                               Mapping.TableMappingID = Customers.TableMappingID
                               Mapping.FieldName = Name
                               Data.FieldMapping.AddFieldMappingRow(Mapping)
                           Next
                           Field(Data, Customers, "NAME").ExportAlias = "Customer"
                           Field(Data, Customers, "ADDRESS_2").FixedValue = "-"
                           Field(Data, Customers, "COUNTRY_CODE").ExportAlias = "Country"
                           Field(Data, Customers, "COUNTRY_CODE").FixedValue = "UK"
                           Field(Data, Customers, "COUNTRY_CODE").FixedValueMode = GarnoRa.FixedValueMode.AlwaysUseFixedValue
                           Data.CustomFields.AddCustomFieldsRow(Customers, "Source", "Sage", "String", "None", False)
                           Data.CustomFields.AddCustomFieldsRow(Customers, "Exported", "{CurrentDate}", "String", "DateTime:yyyyMMdd", True)
                           Data.CustomFields.AddCustomFieldsRow(Customers, "Since", "{LastExported}", "String", "None", True)
                           Data.CustomFields.AddCustomFieldsRow(Customers, "Limit", "CREDIT_LIMIT * 2", "Double", "None", True)
                           Customers.ColumnOrder = "Customer,Limit"
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Dim Today As String = Date.Today.ToString("yyyyMMdd")
        Assert.Equal({"Customer,Limit,ACCOUNT_REF,ADDRESS_2,Country,CREDIT_LIMIT,Source,Exported,Since",
                      "Holt Office Supplies,10000,HOL001,-,UK,5000,Sage," & Today & ",2024-04-01",
                      "Kendal Print Works,6000,KEN001,Shap Road,UK,3000,Sage," & Today & ",2024-04-01",
                      "Marsh Design Studio,2000,MAR001,Church Lane,UK,1000,Sage," & Today & ",2024-04-01",
                      "Quill & Co Booksellers,1000,QUI001,-,UK,500,Sage," & Today & ",2024-04-01"},
                     File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv")))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Filters restrict what is read, with {LastExported} and {CurrentDate} standing for the last
    ''' export's date and today; a table related to a parent gets only the parent's children.
    ''' </summary>
    <Fact>
    Public Sub FiltersTakeTheDatesAndRelatedTablesOnlyTheParentsChildren()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).LastExported = New Date(2024, 3, 10, 17, 0, 0).ToString
                           Data.DataFilters.AddDataFiltersRow(Data.TableMapping(0), "WHERE", "ACCOUNT_REF", "{0}<>'{1}'", "MAR001")
                           Dim Invoices = AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                           Data.DataFilters.AddDataFiltersRow(Invoices, "WHERE", "INVOICE_DATE", "{0}>={{d '{1}'}}", "{LastExported}")
                           Data.DataFilters.AddDataFiltersRow(Invoices, "AND", "INVOICE_DATE", "{0}<={{d '{1}'}}", "{currentdate}")
                           Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Assert.Equal({"ACCOUNT_REF,NAME", "HOL001,Holt Office Supplies", "KEN001,Kendal Print Works", "QUI001,Quill & Co Booksellers"}, File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv")))
        Assert.Equal({"ACCOUNT_REF,INVOICE_NUMBER", "KEN001,1002", "HOL001,1003"}, File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-INVOICE.csv")))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A table exported updated-only leaves out the records not modified since the last export
    ''' (by RECORD_MODIFY_DATE, which is read for it and not written, unless that table maps it),
    ''' also in a joined export.
    ''' </summary>
    <Fact>
    Public Sub UpdatedOnlyExportsLeaveOutRecordsUnchangedSinceTheLastExport()
        GiveLicence()
        For Each Joined As Boolean In {False, True}
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data)
                               Data.Jobs(0).LastExported = New Date(2024, 4, 1).ToString
                               Data.TableMapping(0).ExportUpdatedDataOnly = True
                               If Joined Then
                                   Data.Jobs(0).UseJoins = True
                                   AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                                   Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                               Else
                                   AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "RECORD_MODIFY_DATE").ExportUpdatedDataOnly = True
                               End If
                           End Sub)
            Assert.Empty(ExportFromMainWindow())
            If Joined Then
                Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV.csv")).Select(Function(L) L.Split(","c)).ToList
                Dim Account As Integer = Array.IndexOf(Lines(0), "ACCOUNT_REF")
                Dim Invoice As Integer = Array.IndexOf(Lines(0), "INVOICE_NUMBER")
                Assert.Equal({"HOL001 1001", "HOL001 1003", "MAR001 1004"}, Lines.Skip(1).Select(Function(L) L(Account) & " " & L(Invoice)).OrderBy(Function(L) L))
            Else
                Assert.Equal({"ACCOUNT_REF,NAME", "HOL001,Holt Office Supplies", "MAR001,Marsh Design Studio"}, File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv")))
                Dim Invoices = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-INVOICE.csv"))
                Assert.Equal({"INVOICE_NUMBER", "RECORD_MODIFY_DATE"}, Invoices(0).Split(","c))
                Assert.Equal({"1003", "1004"}, Invoices.Skip(1).Select(Function(L) L.Split(","c)(0)))
            End If
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' Related tables are exported as they are, or with OnlyIncludeRecordsWithChildren only the
    ''' parents that have children.
    ''' </summary>
    <Fact>
    Public Sub OnlyRecordsWithChildrenDropsParentsWithoutChildren()
        GiveLicence()
        For Each OnlyWithChildren As Boolean In {False, True}
            Dim Work As String = NewWorkFolder()
            DemoData(Work, Sub(Data)
                               Data.Jobs(0).ExportTo = GarnoRa.ExportTo.XML
                               Data.Jobs(0).SeparateFiles = False
                               Data.Jobs(0).OnlyIncludeRecordsWithChildren = OnlyWithChildren
                               AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                               Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                           End Sub)
            Assert.Empty(ExportFromMainWindow())
            Dim Written = XDocument.Load(Path.Combine(Work, "Demo Jobs-Customers to CSV.xml"))
            Assert.Equal(If(OnlyWithChildren, "HOL001 KEN001 MAR001", "HOL001 KEN001 MAR001 QUI001"), String.Join(" ", Written.Root.Elements("SALES_LEDGER").Select(Function(E) E.Attribute("ACCOUNT_REF").Value)))
            Assert.Equal(4, Written.Root.Elements("INVOICE").Count)
            Directory.Delete(Work, True)
        Next
    End Sub

    ''' <summary>
    ''' A joined export of a single table (no relation) takes the table's filters, and its fixed
    ''' values fill the columns also when they have an alias.
    ''' </summary>
    <Fact>
    Public Sub AJoinedExportWithoutRelationsTakesFiltersAndFixedValues()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Dim Customers = Data.TableMapping(0)
                           Data.Jobs(0).UseJoins = True
                           Data.DataFilters.AddDataFiltersRow(Customers, "WHERE", "ACCOUNT_REF", "{0}<>'{1}'", "KEN001")
                           Dim Street = Data.FieldMapping.NewFieldMappingRow
                           Street.TableMappingID = Customers.TableMappingID
                           Street.FieldName = "ADDRESS_2"
                           Street.ExportAlias = "Street"
                           Street.FixedValue = "-"
                           Data.FieldMapping.AddFieldMappingRow(Street)
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Assert.Equal({"ACCOUNT_REF,NAME,Street", "HOL001,Holt Office Supplies,-", "MAR001,Marsh Design Studio,Church Lane", "QUI001,Quill & Co Booksellers,-"}, File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV.csv")))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A job whose ExportTo no exporter of its type handles exports nothing and leaves no
    ''' progress row behind, so it can be run (and edited) again.
    ''' </summary>
    <Fact>
    Public Sub AnExportNoExporterHandlesLeavesNoProgressRow()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data) Data.Jobs(0).ExportTo = GarnoRa.ExportTo.LocalDirectory)
        Assert.Empty(ExportFromMainWindow())
        Assert.Equal(0, GarnoRa.SharedCode.JobMonitor.Progress.Count)
        Assert.Equal({"Data.xml"}, Directory.GetFiles(Work).Select(Function(F) Path.GetFileName(F)))
        Directory.Delete(Work, True)
    End Sub

End Class

''' <summary>
''' While it lives, hands each window other than the main window and message boxes to OnWindow
''' (on the window's thread) once it is shown.
''' </summary>
Public Class WindowWatcher
    Implements IDisposable

    Private ReadOnly OnWindow As Action(Of Form)
    Private ReadOnly Seen As New List(Of Form)
    Private Running As Boolean = True
    Private ReadOnly Watcher As Threading.Thread

    Public Sub New(ByVal OnWindow As Action(Of Form))
        Me.OnWindow = OnWindow
        Watcher = New Threading.Thread(AddressOf Watch) With {.IsBackground = True}
        Watcher.Start()
    End Sub

    Private Sub Watch()
        While Running
            Threading.Thread.Sleep(100)
            For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToArray
                If Not TypeOf OpenForm Is GarnoRa.Form1 AndAlso OpenForm.GetType.Name <> "MessageBoxForm" AndAlso OpenForm.Visible AndAlso Not Seen.Contains(OpenForm) Then
                    Seen.Add(OpenForm)
                    Dim Shown = OpenForm
                    OpenForm.BeginInvoke(New Action(Sub() OnWindow(Shown)))
                End If
            Next
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Running = False
        Watcher.Join()
    End Sub

End Class
