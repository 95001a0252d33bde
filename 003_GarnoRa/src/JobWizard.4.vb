' Builds the default table, field and relation mappings for an orders-style export, steers the
' wizard between its export-target pages, and checks the user's choices before each page is left.
' InitSOITables clears the job's TableMapping and TableRelations rows. It then adds one
' customer-or-supplier table, one header table and one item table, hands each to InitSOIFields,
' which goes through AddSOIField so that only columns found in SageSchema are mapped, and finally
' links the three tables with two relations. The page-close handlers read ExportToComboEditor to
' pick the next page and run the matching validator, which marks grid cells or sets ErrorProvider1
' errors for anything it rejects. All of this reads and writes the shared AppDataSet, Job, JobID
' and SageSchema state, so the relation and field checks in ValidateExportSelections depend on the
' rows built here or by CleanMappings.
Imports NorvatorSQL
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Chilkat
Imports System.IO
Imports System.Data.OleDb
Imports Common
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid.ExcelExport.PageHeader
Imports System.Web.Mail
Imports System.Collections.Generic
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports NorvatorUI.Wizard
Imports System.Windows.Forms
Imports GarnoRa.SharedCode
Imports NorvatorLicensing

Partial Public Class JobWizard
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Rebuilds the job's mappings for the chosen data source, an SOIDataSource value passed as an
    ''' Integer. The old table mappings and relations are removed first so that repeated calls leave
    ''' exactly three table mappings and two relations. Whatever the source, the exported aliases
    ''' are always "Customers", "Orders" and "OrderItems", so later stages see the same names for
    ''' invoices, sales orders and purchase orders.
    ''' </summary>
    Sub InitSOITables(ByVal DataSource As Integer)
        Dim NewRows() As DataRow
        ' DataTable.Select returns only current rows, so rows already deleted are not matched
        ' again. Delete detaches rows added since the last AcceptChanges and marks the others as
        ' Deleted.
        NewRows = AppDataSet.TableMapping.Select("JobID=" & JobID)
        For Each row As DataRow In NewRows
            row.Delete()
        Next
        ' The source is recorded on the job before any rows are built, so the job always names the
        ' source that the new mappings follow.
        Job.SOIDataSource = DataSource
        Dim CustomerRow As DataDataSet.TableMappingRow
        ' The three rows are created detached and only joined to the table further down, after the
        ' Select Case below has filled them.
        CustomerRow = AppDataSet.TableMapping.NewTableMappingRow()
        Dim OrderRow As DataDataSet.TableMappingRow
        OrderRow = AppDataSet.TableMapping.NewTableMappingRow()
        Dim OrderItemRow As DataDataSet.TableMappingRow
        OrderItemRow = AppDataSet.TableMapping.NewTableMappingRow()
        ' Only the three listed sources fill JobID, TableID and ExportAlias on the rows. For
        ' purchase orders the supplier table still takes the "Customers" alias.
        Select Case CType(DataSource, SOIDataSource)
            Case SOIDataSource.Invoices
                CustomerRow.JobID = JobID
                CustomerRow.TableID = Common.SageTableIDs.Customers
                CustomerRow.ExportAlias = "Customers"
                OrderRow.JobID = JobID
                OrderRow.TableID = Common.SageTableIDs.Invoices
                OrderRow.ExportAlias = "Orders"
                OrderItemRow.JobID = JobID
                OrderItemRow.TableID = Common.SageTableIDs.InvoiceItems
                OrderItemRow.ExportAlias = "OrderItems"
            Case SOIDataSource.SalesOrders
                CustomerRow.JobID = JobID
                CustomerRow.TableID = Common.SageTableIDs.Customers
                CustomerRow.ExportAlias = "Customers"
                OrderRow.JobID = JobID
                OrderRow.TableID = Common.SageTableIDs.SalesOrders
                OrderRow.ExportAlias = "Orders"
                OrderItemRow.JobID = JobID
                OrderItemRow.TableID = Common.SageTableIDs.SalesOrderItems
                OrderItemRow.ExportAlias = "OrderItems"
            Case SOIDataSource.PurchaseOrders
                CustomerRow.JobID = JobID
                CustomerRow.TableID = Common.SageTableIDs.Suppliers
                CustomerRow.ExportAlias = "Customers"
                OrderRow.JobID = JobID
                OrderRow.TableID = Common.SageTableIDs.PurchaseOrders
                OrderRow.ExportAlias = "Orders"
                OrderItemRow.JobID = JobID
                OrderItemRow.TableID = Common.SageTableIDs.PurchaseOrderItems
                OrderItemRow.ExportAlias = "OrderItems"
        End Select
        ' The rows are added before InitSOIFields runs because each field row copies
        ' TableInfo.TableMappingID. The value the mapping row holds once it is in the table is the
        ' one that links the fields to it.
        AppDataSet.TableMapping.AddTableMappingRow(CustomerRow)
        AppDataSet.TableMapping.AddTableMappingRow(OrderRow)
        AppDataSet.TableMapping.AddTableMappingRow(OrderItemRow)

        InitSOIFields(CustomerRow)
        InitSOIFields(OrderRow)
        InitSOIFields(OrderItemRow)

        ' The relations are filtered by Job.JobID, while the table mappings above use JobID.
        For Each row As DataDataSet.TableRelationsRow In AppDataSet.TableRelations.Select("JobID=" & Job.JobID)
            row.Delete()
        Next

        Dim RelationRow As DataDataSet.TableRelationsRow

        ' Each source gets a two-level chain: the account table to the header table on
        ' ACCOUNT_REF, then the header table to the item table on its document number. For
        ' invoices, a Customers row with ACCOUNT_REF "X" relates to Invoices rows with ACCOUNT_REF
        ' "X", and each invoice relates to InvoiceItems through INVOICE_NUMBER.
        Select Case CType(DataSource, SOIDataSource)
            Case SOIDataSource.Invoices
                RelationRow = AppDataSet.TableRelations.NewTableRelationsRow()

                RelationRow.JobID = JobID
                RelationRow.ParentTable = Common.SageTableIDs.Customers
                RelationRow.ParentColumn = "ACCOUNT_REF"
                RelationRow.ChildTable = Common.SageTableIDs.Invoices
                RelationRow.ChildColumn = "ACCOUNT_REF"
                AppDataSet.TableRelations.AddTableRelationsRow(RelationRow)

                RelationRow = AppDataSet.TableRelations.NewTableRelationsRow()
                RelationRow.JobID = JobID
                RelationRow.ParentTable = Common.SageTableIDs.Invoices
                RelationRow.ParentColumn = "INVOICE_NUMBER"
                RelationRow.ChildTable = Common.SageTableIDs.InvoiceItems
                RelationRow.ChildColumn = "INVOICE_NUMBER"
                AppDataSet.TableRelations.AddTableRelationsRow(RelationRow)
            ' Sales orders use the same shape as invoices, but the header-to-item link uses
            ' ORDER_NUMBER.
            Case SOIDataSource.SalesOrders
                RelationRow = AppDataSet.TableRelations.NewTableRelationsRow()
                RelationRow.JobID = JobID
                RelationRow.ParentTable = Common.SageTableIDs.Customers
                RelationRow.ParentColumn = "ACCOUNT_REF"
                RelationRow.ChildTable = Common.SageTableIDs.SalesOrders
                RelationRow.ChildColumn = "ACCOUNT_REF"
                AppDataSet.TableRelations.AddTableRelationsRow(RelationRow)

                RelationRow = AppDataSet.TableRelations.NewTableRelationsRow()
                RelationRow.JobID = JobID
                RelationRow.ParentTable = Common.SageTableIDs.SalesOrders
                RelationRow.ParentColumn = "ORDER_NUMBER"
                RelationRow.ChildTable = Common.SageTableIDs.SalesOrderItems
                RelationRow.ChildColumn = "ORDER_NUMBER"
                AppDataSet.TableRelations.AddTableRelationsRow(RelationRow)
            ' Purchase orders start from Suppliers rather than Customers. The supplier key is
            ' still ACCOUNT_REF.
            Case SOIDataSource.PurchaseOrders
                RelationRow = AppDataSet.TableRelations.NewTableRelationsRow()
                RelationRow.JobID = JobID
                RelationRow.ParentTable = Common.SageTableIDs.Suppliers
                RelationRow.ParentColumn = "ACCOUNT_REF"
                RelationRow.ChildTable = Common.SageTableIDs.PurchaseOrders
                RelationRow.ChildColumn = "ACCOUNT_REF"
                AppDataSet.TableRelations.AddTableRelationsRow(RelationRow)

                RelationRow = AppDataSet.TableRelations.NewTableRelationsRow()
                RelationRow.JobID = JobID
                RelationRow.ParentTable = Common.SageTableIDs.PurchaseOrders
                RelationRow.ParentColumn = "ORDER_NUMBER"
                RelationRow.ChildTable = Common.SageTableIDs.PurchaseOrderItems
                RelationRow.ChildColumn = "ORDER_NUMBER"
                AppDataSet.TableRelations.AddTableRelationsRow(RelationRow)
        End Select
    End Sub
    ''' <summary>
    ''' Fills a dictionary that maps each export alias to a column name for one table mapping, then
    ''' writes one FieldMapping row per entry. The first Select Case adds the columns shared by a
    ''' table kind (account, header or item). The second adds the names that differ between tables:
    ''' for example, "Quantity" reads QUANTITY on invoice items but QTY_ORDER on order items.
    ''' Dictionary.Add throws on a repeated key, so an alias may be added only once per table across
    ''' both passes.
    ''' </summary>
    Sub InitSOIFields(ByVal TableInfo As DataDataSet.TableMappingRow)
        Dim FieldMap As Dictionary(Of String, String) = New Dictionary(Of String, String)

        Select Case CType(TableInfo.TableID, SageTableIDs)
            ' Account tables map both "CustomerID" and "SageAccount" to ACCOUNT_REF. The keys
            ' differ, so both entries survive and the column is exported twice under two aliases.
            Case SageTableIDs.Customers, SageTableIDs.Suppliers
                AddSOIField(FieldMap, TableInfo.TableID, "CustomerID", "ACCOUNT_REF")
                AddSOIField(FieldMap, TableInfo.TableID, "CompanyName", "NAME")
                AddSOIField(FieldMap, TableInfo.TableID, "ContactName", "CONTACT_NAME")
                AddSOIField(FieldMap, TableInfo.TableID, "Address1", "ADDRESS_1")
                AddSOIField(FieldMap, TableInfo.TableID, "Address2", "ADDRESS_2")
                AddSOIField(FieldMap, TableInfo.TableID, "Town", "ADDRESS_3")
                AddSOIField(FieldMap, TableInfo.TableID, "County", "ADDRESS_4")
                AddSOIField(FieldMap, TableInfo.TableID, "PostCode", "ADDRESS_5")
                AddSOIField(FieldMap, TableInfo.TableID, "CountryCode", "COUNTRY_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "Telephone", "TELEPHONE")
                AddSOIField(FieldMap, TableInfo.TableID, "Fax", "FAX")
                AddSOIField(FieldMap, TableInfo.TableID, "EmailAddress", "E_MAIL")
                AddSOIField(FieldMap, TableInfo.TableID, "VatNumber", "VAT_REG_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "SageAccount", "ACCOUNT_REF")
                AddSOIField(FieldMap, TableInfo.TableID, "Currency", "CURRENCY")
                AddSOIField(FieldMap, TableInfo.TableID, "TermsAgreed", "TERMS_AGREED")
            ' Header fields common to invoices, sales orders and purchase orders. "Telephone" and
            ' the date and number aliases are deliberately left to the second pass, because their
            ' column names differ by table.
            Case SageTableIDs.Invoices, SageTableIDs.PurchaseOrders, SageTableIDs.SalesOrders
                AddSOIField(FieldMap, TableInfo.TableID, "CustomerID", "ACCOUNT_REF")

                AddSOIField(FieldMap, TableInfo.TableID, "DelContactName", "DEL_NAME")
                AddSOIField(FieldMap, TableInfo.TableID, "DelAddress1", "DEL_ADDRESS_1")
                AddSOIField(FieldMap, TableInfo.TableID, "DelAddress2", "DEL_ADDRESS_2")
                AddSOIField(FieldMap, TableInfo.TableID, "DelTown", "DEL_ADDRESS_3")
                AddSOIField(FieldMap, TableInfo.TableID, "DelCounty", "DEL_ADDRESS_4")
                AddSOIField(FieldMap, TableInfo.TableID, "DelPostCode", "DEL_ADDRESS_5")
                AddSOIField(FieldMap, TableInfo.TableID, "DelCountry", "NOTES_1")
                AddSOIField(FieldMap, TableInfo.TableID, "Carriage", "CARR_NET")
                AddSOIField(FieldMap, TableInfo.TableID, "CarriageTaxCode", "CARR_TAX_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "ContactName", "CONTACT_NAME")

                AddSOIField(FieldMap, TableInfo.TableID, "Address1", "ADDRESS_1")
                AddSOIField(FieldMap, TableInfo.TableID, "Address2", "ADDRESS_2")
                AddSOIField(FieldMap, TableInfo.TableID, "Town", "ADDRESS_3")
                AddSOIField(FieldMap, TableInfo.TableID, "County", "ADDRESS_4")
                AddSOIField(FieldMap, TableInfo.TableID, "PostCode", "ADDRESS_5")

                AddSOIField(FieldMap, TableInfo.TableID, "CompanyName", "NAME")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderTakenBy", "TAKEN_BY")

                AddSOIField(FieldMap, TableInfo.TableID, "CarriageNominalCode", "CARR_NOM_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "Courier", "COURIER_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "ConsignmentNo", "CONSIGNMENT")
                AddSOIField(FieldMap, TableInfo.TableID, "CarriageDeptNumber", "CARR_DEPT_NUMBER")
            ' Item-line fields shared by all three item tables. Quantity, the order key and the
            ' date are added in the second pass.
            Case SageTableIDs.PurchaseOrderItems, SageTableIDs.SalesOrderItems, SageTableIDs.InvoiceItems
                AddSOIField(FieldMap, TableInfo.TableID, "ProductCode", "STOCK_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "Description", "DESCRIPTION")
                AddSOIField(FieldMap, TableInfo.TableID, "Price", "UNIT_PRICE")
                AddSOIField(FieldMap, TableInfo.TableID, "TaxCode", "TAX_CODE")

                AddSOIField(FieldMap, TableInfo.TableID, "Comment1", "COMMENT_1")
                AddSOIField(FieldMap, TableInfo.TableID, "Comment2", "COMMENT_2")

                AddSOIField(FieldMap, TableInfo.TableID, "NominalCode", "NOMINAL_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "DeptNumber", "DEPT_NUMBER")
        End Select
        ' Table-specific aliases. "OrderID" points at INVOICE_NUMBER for invoices and ORDER_NUMBER
        ' for orders, so the relation columns set in InitSOITables end up selected for export.
        ' This is the condition ValidateExportSelections checks.
        Select Case CType(TableInfo.TableID, SageTableIDs)
            Case SageTableIDs.Invoices
                AddSOIField(FieldMap, TableInfo.TableID, "OrderDate", "INVOICE_DATE")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderID", "INVOICE_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "Telephone", "CUST_TEL_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "GlobalNominalCode", "GLOBAL_NOM_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "GlobalTaxCode", "GLOBAL_TAX_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "GlobalDeptNumber", "GLOBAL_DEPT_NUMBER")
            Case SageTableIDs.InvoiceItems
                AddSOIField(FieldMap, TableInfo.TableID, "Quantity", "QUANTITY")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderID", "INVOICE_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "DespatchDate", "DELIVERY_DATE")
            Case SageTableIDs.SalesOrders
                AddSOIField(FieldMap, TableInfo.TableID, "OrderDate", "ORDER_DATE")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderID", "ORDER_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "Telephone", "CUST_TEL_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "GlobalNominalCode", "GLOBAL_NOM_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "GlobalTaxCode", "GLOBAL_TAX_CODE")
                AddSOIField(FieldMap, TableInfo.TableID, "GlobalDeptNumber", "GLOBAL_DEPT_NUMBER")
            Case SageTableIDs.SalesOrderItems
                AddSOIField(FieldMap, TableInfo.TableID, "Quantity", "QTY_ORDER")
                AddSOIField(FieldMap, TableInfo.TableID, "DespatchDate", "DELIVERY_DATE")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderID", "ORDER_NUMBER")
            Case SageTableIDs.PurchaseOrders
                AddSOIField(FieldMap, TableInfo.TableID, "OrderDate", "ORDER_DATE")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderID", "ORDER_NUMBER")
                AddSOIField(FieldMap, TableInfo.TableID, "Telephone", "SUPP_TEL_NUMBER")
            ' On purchase order lines, "DespatchDate" comes from DUE_DATE, whereas the sales and
            ' invoice item tables use DELIVERY_DATE.
            Case SageTableIDs.PurchaseOrderItems
                AddSOIField(FieldMap, TableInfo.TableID, "Quantity", "QTY_ORDER")
                AddSOIField(FieldMap, TableInfo.TableID, "DespatchDate", "DUE_DATE")
                AddSOIField(FieldMap, TableInfo.TableID, "OrderID", "ORDER_NUMBER")
        End Select
        ' Only aliases that AddSOIField accepted reach this loop. If none were accepted, the
        ' mapping gets no field rows, and ValidateExportSelections later flags that table as
        ' having no fields selected.
        For Each AliasKey As String In FieldMap.Keys
            Dim FieldRow As DataDataSet.FieldMappingRow
            FieldRow = AppDataSet.FieldMapping.NewFieldMappingRow
            FieldRow.TableMappingID = TableInfo.TableMappingID
            FieldRow.FieldName = FieldMap(AliasKey)
            FieldRow.ExportAlias = AliasKey
            AppDataSet.FieldMapping.AddFieldMappingRow(FieldRow)
        Next
    End Sub
    ''' <summary>
    ''' Adds the alias only when SharedCode.SageFieldExists reports the column for this table in
    ''' SageSchema. Columns the schema lacks are skipped silently, with no error. The caller's
    ''' dictionary is changed in place.
    ''' </summary>
    Sub AddSOIField(ByVal Fields As Dictionary(Of String, String), ByVal TableID As Integer, ByVal ExportAlias As String, ByVal FieldName As String)
        If SharedCode.SageFieldExists(SageSchema, TableID, FieldName) Then
            Fields.Add(ExportAlias, FieldName)
        End If
    End Sub
    ''' <summary>
    ''' Leaving the selections page forward: everything is validated, including relations. On
    ''' success the next page is the one for the chosen target. OrderImporter reuses WizardXml, and
    ''' an Extension target asks GetWizardNext which page to show. GridSorter1's pending changes are
    ''' applied only when validation passes. On failure the wizard stays on this page, and the
    ''' grid's error icons carry the details.
    ''' </summary>
    Private Sub WizardExportSelections_CloseFromNext(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardExportSelections.CloseFromNext
        If ValidateExportSelections(True) Then
            Select Case CType(ExportToComboEditor.Value, ExportTo)
                Case ExportTo.URL
                    e.Page = WizardURL
                Case ExportTo.XML
                    e.Page = WizardXml
                Case ExportTo.Csv
                    e.Page = WizardCsv
                Case ExportTo.Excel
                    e.Page = WizardExcel
                Case ExportTo.Database
                    e.Page = WizardDatabase
                Case ExportTo.WordMailMerge
                    e.Page = WizardWordMailMerge
                Case ExportTo.Email
                    e.Page = WizardEmail
                Case ExportTo.FTP
                    e.Page = WizardFTP
                Case ExportTo.OrderImporter
                    e.Page = WizardXml
                Case ExportTo.Extension
                    e.Page = GetWizardNext("WizardExportSelections")
            End Select
            GridSorter1.ApplyChanges()
        Else
            MsgBox("There are problems with your selections, please correct the problems marked with the error icon, hold mouse over icon for error description.", MsgBoxStyle.Exclamation, "Invalid Selections")
            e.Page = WizardExportSelections
        End If
    End Sub


    ''' <summary>
    ''' Resets the page for a newly chosen target. The extension list is hidden first and shown
    ''' again only for Extension. The field grid is disabled for Database exports, and the file-name
    ''' expression is disabled for Database and Word mail merge. The label shows the extensions
    ''' allowed for the target, separated by semicolons.
    ''' </summary>
    Private Sub ExportToComboEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ExportToComboEditor.ValueChanged
        LstExtension.Visible = False
        Dim SelectedExport As ExportTo = CType(ExportToComboEditor.Value, ExportTo)
        GridSelectedSageFields.Enabled = Not (SelectedExport = ExportTo.Database)
        FileNameExpressionUltraTextEditor.Enabled = True
        Select Case SelectedExport
            Case ExportTo.Database, ExportTo.WordMailMerge
                LblFileExtension.Text = "."
                FileNameExpressionUltraTextEditor.Enabled = False
            Case ExportTo.URL
                LblFileExtension.Text = ".xml;.zip"
            Case ExportTo.XML
                LblFileExtension.Text = ".xml"
            Case ExportTo.Csv
                LblFileExtension.Text = ".csv"
            Case ExportTo.Email
                LblFileExtension.Text = ".csv;.xls;.xlsx;.xml"
            Case ExportTo.FTP
                LblFileExtension.Text = ".csv;.xls;.xlsx;.xml"
            Case ExportTo.Excel
                LblFileExtension.Text = ".xls;.xlsx"
            Case ExportTo.OrderImporter
                LblFileExtension.Text = ".xml"
            ' When the list already has a selection, setting nothing raises no ValueChanged event.
            ' The handler is therefore called directly so the label always shows the extensions of
            ' the selected add-in. An empty selection is first moved to item 0 when the list has
            ' items.
            Case ExportTo.Extension
                If LstExtension.Items.Count > 0 AndAlso LstExtension.Text = "" Then
                    LstExtension.SelectedIndex = 0
                End If
                LstExtension_ValueChanged(LstExtension, EventArgs.Empty)
                LstExtension.Visible = True
        End Select
    End Sub


    ''' <summary>
    ''' Finds the loaded add-in assembly whose Location matches the list value, ignoring case, and
    ''' shows the extensions that add-in's export class reports. Ext is typed Object, so
    ''' FileExtensions is resolved at run time. When no assembly matches, the label keeps its
    ''' earlier text.
    ''' </summary>
    Private Sub LstExtension_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LstExtension.ValueChanged
        If CType(ExportToComboEditor.Value, ExportTo) = ExportTo.Extension Then
            Dim tmp As System.Reflection.Assembly = Module1.LoadedAddins.Where(Function(A) A.Location.Equals(CStr(LstExtension.Value), StringComparison.OrdinalIgnoreCase)).FirstOrDefault
            If tmp IsNot Nothing Then
                Dim Ext As Object = Module1.GetDataExportClass(tmp)
                LblFileExtension.Text = Ext.FileExtensions
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the categories editor as a modal dialog. Any result other than OK rolls back every
    ''' pending change in AppDataSet.JobCategories, including edits made in the dialog. A form shown
    ''' with ShowDialog is not disposed when it closes, so it is closed and disposed here.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCategories.Click
        Dim Dialog As JobCategories = New JobCategories()
        If Dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            AppDataSet.JobCategories.RejectChanges()
        End If
        Dialog.Close()
        Dialog.Dispose()
    End Sub

    ''' <summary>
    ''' Going back from any output page returns to the selections page. For add-in exports,
    ''' GetWizardBack chooses the page from the current page's name instead.
    ''' </summary>
    Private Sub Shared_CloseFromBack(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardXml.CloseFromBack, WizardWordMailMerge.CloseFromBack, WizardExcel.CloseFromBack, WizardCsv.CloseFromBack, WizardURL.CloseFromBack, WizardEmail.CloseFromBack, WizardFTP.CloseFromBack
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.Extension
                e.Page = GetWizardBack(Wizard1.Page.Name)
            Case Else
                e.Page = WizardExportSelections
        End Select
    End Sub
    ''' <summary>
    ''' Going forward from any output page runs the validator for the chosen target, then moves to
    ''' WizardFinish. Email, FTP and any target not listed fall into Case Else and always pass.
    ''' OrderImporter is checked with the XML rules because it shares the XML page. When validation
    ''' fails, the target stays the current page.
    ''' </summary>
    Private Sub Shared_CloseFromNext(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardXml.CloseFromNext, WizardWordMailMerge.CloseFromNext, WizardExcel.CloseFromNext, WizardCsv.CloseFromNext, WizardURL.CloseFromNext, WizardEmail.CloseFromNext, WizardFTP.CloseFromNext
        Dim v As Boolean
        Select Case CType(ExportToComboEditor.Value, ExportTo)
            Case ExportTo.URL
                v = ValidateHTTPSettings()
            Case ExportTo.XML
                v = ValidateXMLSettings()
            Case ExportTo.Csv
                v = ValidateCsvSettings()
            Case ExportTo.Excel
                v = ValidateExcelSettings()
            Case ExportTo.WordMailMerge
                v = ValidateWordMailMergeSettings()
            Case ExportTo.OrderImporter
                v = ValidateXMLSettings()
            Case Else
                v = True
        End Select
        If v Then
            e.Page = WizardFinish
        Else
            e.Page = Wizard1.Page
        End If
    End Sub
    ''' <summary>
    ''' Checks each enabled row of GridSelectedSageFields and writes its result into the row's
    ''' TableID cell as an icon and tooltip. The loop does not stop at the first bad row: v goes
    ''' False but the other rows are still checked, so every row shows its own status. Within a row,
    ''' the first failure wins (missing table, no fields, a database mapping problem, then a missing
    ''' relation column). A row that passes gets the normal table icon with no tooltip.
    ''' </summary>
    Function ValidateExportSelections(ByVal ValidateRelations As Boolean) As Boolean
        Dim v As Boolean = True
        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In GridSelectedSageFields.Rows
            Dim TableInfo As DataDataSet.TableMappingRow = CType(Row.ListObject, DataRowView).Row
            If TableInfo.IsEnabled = True Then

                If TableInfo.Item("TableID") Is DBNull.Value Then
                    Row.Cells("TableID").Appearance.Image = My.Resources._Error
                    Row.Cells("TableID").ToolTipText = "Required"
                    v = False
                    Continue For
                Else
                    Row.Cells("TableID").Appearance.Image = My.Resources.Sage2008
                    Row.Cells("TableID").ToolTipText = ""
                    ' Expects SageSchema.SageTables to contain a row for this TableID. Its TableID
                    ' is what the relation checks below compare against.
                    Dim TableSchemaRow As SageSchema.SageTablesRow = SageSchema.SageTables.Select("TableID=" & TableInfo.TableID)(0)

                    Dim FieldMappingRows() As DataDataSet.FieldMappingRow

                    ' Every field mapping of this table. The count decides the "no fields" error,
                    ' and the names are searched for the relation columns.
                    FieldMappingRows = SharedCode.AppDataSet.FieldMapping.Select("TableMappingID=" & TableInfo.TableMappingID)
                    Dim FieldCount As Integer = FieldMappingRows.Length

                    If FieldMappingRows.Length = 0 Then
                        Row.Cells("TableID").Appearance.Image = My.Resources._Error
                        Row.Cells("TableID").ToolTipText = "You have no fields selected for export"
                        v = False
                        Continue For
                    Else
                        Row.Cells("TableID").Appearance.Image = My.Resources.Sage2008
                        Row.Cells("TableID").ToolTipText = ""

                        ' The extra mapping check runs only for database exports, using
                        ' SOIFieldMappingIsValid's message as the tooltip.
                        If Job.ExportTo = ExportTo.Database Then
                            Dim SOIValidation As ValidationResult = SOIFieldMappingIsValid(CType(Row.ListObject, DataRowView).Row)
                            If SOIValidation.IsValid = False Then
                                Row.Cells("TableID").Appearance.Image = My.Resources._Error
                                Row.Cells("TableID").ToolTipText = SOIValidation.Message
                                v = False
                                Continue For
                            End If
                        End If


                    End If

                    ' Each relation of this job that touches this table as parent or child needs
                    ' its column selected for export. For example, with the invoice defaults,
                    ' Invoices is the child in the ACCOUNT_REF relation and the parent in the
                    ' INVOICE_NUMBER relation. If ACCOUNT_REF or INVOICE_NUMBER is missing, the
                    ' Invoices row is flagged.
                    If ValidateRelations Then
                        Dim RelationRows() As DataDataSet.TableRelationsRow

                        RelationRows = AppDataSet.TableRelations.Select("JobID=" & Job.JobID).Cast(Of DataDataSet.TableRelationsRow)().Where(Function(TR As DataDataSet.TableRelationsRow) (TR.ChildTable = TableInfo.TableID OrElse _
                                                                                                    TR.ParentTable = TableInfo.TableID)).ToArray

                        If RelationRows.Length > 0 Then
                            For Each Relation As DataDataSet.TableRelationsRow In RelationRows
                                ' A table can be the parent of one relation and the child of
                                ' another, so each relation is checked from the side this table
                                ' plays. Exit For ends the search at the first missing column, and
                                ' the tooltip names only that one.
                                If Relation.ParentTable = TableSchemaRow.TableID Then
                                    If FieldMappingRows.Where(Function(FM As DataDataSet.FieldMappingRow) _
                                                                         (FM.TableMappingID = TableInfo.TableMappingID AndAlso _
                                                                         FM.FieldName = Relation.ParentColumn)).Count = 0 Then
                                        Row.Cells("TableID").Appearance.Image = My.Resources._Error
                                        Row.Cells("TableID").ToolTipText = "Field """ & Relation.ParentColumn & """ is referenced in a relation but this field is not selected for export"
                                        v = False
                                        Exit For
                                    End If
                                ElseIf Relation.ChildTable = TableSchemaRow.TableID Then
                                    If FieldMappingRows.Where(Function(FM As DataDataSet.FieldMappingRow) _
                                                                         (FM.TableMappingID = TableInfo.TableMappingID AndAlso _
                                                                         FM.FieldName = Relation.ChildColumn)).Count = 0 Then
                                        Row.Cells("TableID").Appearance.Image = My.Resources._Error
                                        Row.Cells("TableID").ToolTipText = "Field """ & Relation.ChildColumn & """ is referenced in a relation but this field is not selected for export"
                                        v = False
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Next
        Return v
    End Function

    ''' <summary>
    ''' Removes the job's mappings that the connected SageConnection.SageVersion cannot serve. A
    ''' table mapping is deleted when SageTables has no row with that TableID at or below the
    ''' version. Otherwise each field mapping is deleted when SageFields has no matching NameOdbc
    ''' for that table at or below the version. Compute returns a count, so 0 means absent. For
    ''' example, a table listed only with a SageVersion above the connected one counts 0 and is
    ''' dropped.
    ''' </summary>
    Sub CleanMappings()
        For Each Mapping As DataDataSet.TableMappingRow In AppDataSet.TableMapping.Select("JobID=" & Job.JobID)
            If CInt(SageSchema.SageTables.Compute("COUNT(TableID)", "SageVersion<=" & SageConnection.SageVersion & " AND TableID=" & Mapping.TableID)) = 0 Then
                Mapping.Delete()
            Else
                For Each TableField As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & Mapping.TableMappingID)
                    If CInt(SageSchema.SageFields.Compute("COUNT(TableID)", "NameOdbc='" & TableField.FieldName & "' AND SageVersion<=" & SageConnection.SageVersion & " AND TableID=" & Mapping.TableID)) = 0 Then
                        TableField.Delete()
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Validates the Word mail merge page. The "Word" validation group is checked first and returns
    ''' False on failure without the file checks. With joins, a single template path in TxtWordPath
    ''' must be filled and must exist. Without joins, each enabled row of GridWord needs its own
    ''' existing file.
    ''' </summary>
    Function ValidateWordMailMergeSettings() As Boolean
        If UltraValidator1.Validate(UltraValidator1.ValidationGroups("Word"), True, False).IsValid = False Then
            Return False
        Else
            Dim v As Boolean = True
            ' The ErrorProvider message is cleared before the existence check, so a path that was
            ' corrected no longer shows the old "Required" error.
            If Job.UseJoins Then
                If TxtWordPath.Text = "" Then
                    v = False
                    ErrorProvider1.SetError(TxtWordPath, "Required")
                Else
                    ErrorProvider1.SetError(TxtWordPath, "")
                    If IO.File.Exists(TxtWordPath.Text) = False Then
                        v = False
                        ErrorProvider1.SetError(TxtWordPath, "File not found")
                    Else
                        ErrorProvider1.SetError(TxtWordPath, "")
                    End If
                End If
            Else
                ' Each enabled row's FilePath cell is reset to the normal Word icon first, so rows
                ' fixed since the last check lose their error mark. Every row is checked, and v
                ' records whether any row failed.
                For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In GridWord.Rows
                    If Convert.ToBoolean(Row.Cells("IsEnabled").Text) Then
                        Row.Cells("FilePath").Appearance.BackColor = System.Drawing.Color.Empty
                        Row.Cells("FilePath").Appearance.Image = My.Resources.word
                        Row.Cells("FilePath").ToolTipText = ""
                        If Convert.ToBoolean(Row.Cells("IsEnabled").Value) Then
                            ' Concatenating with "" turns a Nothing value into an empty string, so
                            ' an unset cell takes the "Required" branch before File.Exists is
                            ' tried.
                            If "" & Row.Cells("FilePath").Value = "" Then
                                Row.Cells("FilePath").Appearance.Image = My.Resources._Error
                                Row.Cells("FilePath").ToolTipText = "Required"
                                v = False
                            ElseIf File.Exists("" & Row.Cells("FilePath").Value) = False Then
                                Row.Cells("FilePath").Appearance.Image = My.Resources._Error
                                Row.Cells("FilePath").ToolTipText = "The specified file does not exist"
                                v = False
                            End If

                        End If
                    End If
                Next
            End If
            Return v
        End If
    End Function
End Class
