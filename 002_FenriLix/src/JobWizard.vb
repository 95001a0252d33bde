' Edits one job's settings, its custom default values and its product defaults, all held in the
' shared application dataset and narrowed to the job by JobID filters. On load, the binding
' sources are pointed at those filtered views, and a product-defaults row is created if the job
' has none. The start page validates the general fields. For add rules it loads Sage lookup
' tables, fetching them through a Sage connector only when they are not already cached, and binds
' them to the default combos; the update-only rule skips straight to the finish page. Finishing
' commits pending edits on all three binding sources and returns OK.
Imports NorvatorUI.Wizard
Imports SageSDOObjects

Public Class JobWizard
    Private GotSageData As Boolean = False
    ''' <summary>
    ''' Stays 0 when the parameterless constructor is used, so every filter then becomes "JobID=0".
    ''' </summary>
    Private JobID As Integer = 0
    Private JobRecord As DataView
    Private Job As FenriLix.DataDataSet.JobsRow

    ''' <summary>
    ''' JobID is stored before InitializeComponent, so the Load handler builds its filters from the
    ''' edited job.
    ''' </summary>
    Public Sub New(ByVal JobToEdit As Integer)
        MyBase.New()
        JobID = JobToEdit
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

    End Sub
    Private Sub JobWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BsSageConnections.DataSource = SharedCode.AppDataSet
        JobsBindingSource.DataSource = New DataView(SharedCode.AppDataSet.Jobs, "JobID=" & JobID, "", DataViewRowState.CurrentRows)
        BsCustomDefaultValues.DataSource = New DataView(SharedCode.AppDataSet.CustomDefaultValues, "JobID=" & JobID, "", DataViewRowState.CurrentRows)

        Dim ProductDefaults As DataView = New DataView(SharedCode.AppDataSet.ProductDefaults, "JobID=" & JobID, "", DataViewRowState.CurrentRows)


        ' Gives the bound controls a row to edit. For a job with ID 7 and no defaults, AddNew on
        ' the empty view creates the row at index 0, and it is stamped with JobID 7 so it matches
        ' the view's filter.
        If ProductDefaults.Count = 0 Then
            ProductDefaults.AddNew()
            ProductDefaults(0)("JobID") = JobID

        End If


        BsProductDefaults.DataSource = ProductDefaults
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        JobsBindingSource.Filter = "JobID=" & JobID
        BsCustomDefaultValues.Filter = "JobID=" & JobID
        BsProductDefaults.Filter = "JobID=" & JobID

    End Sub

#Region "  Grid Code"
    Private Sub UltraGrid1_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowInsert
        ' Stamps the new row with the current job so it falls inside the job filter and belongs to
        ' this job.
        e.Row.Cells("JobID").Value = JobID


    End Sub

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        ' Deletes every CsvMapping row of this job whose SageField matches the clicked row, then
        ' the grid row itself. The field value is concatenated into the filter between single
        ' quotes.
        Dim ChildRecords As FenriLix.DataDataSet.CsvMappingRow() = CType(SharedCode.AppDataSet.CsvMapping.Select("JobID=" & JobID & " AND SageField='" & e.Cell.Row.Cells("SageField").Value & "'"), FenriLix.DataDataSet.CsvMappingRow())
        For Each Record As FenriLix.DataDataSet.CsvMappingRow In ChildRecords
            Record.Delete()
        Next
        e.Cell.Row.Delete()
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        ' CBool("false") yields False, so the grid deletes rows without its own confirmation
        ' prompt.
        e.DisplayPromptMsg = CBool("false")
    End Sub
#End Region

#Region " Sage Code"


    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Dim Sage As New SageConnections
        ' Any other result than OK rolls back the unsaved changes the dialog made to the shared
        ' SageConnections table.
        If Sage.ShowDialog(Me) <> DialogResult.OK Then
            SharedCode.AppDataSet.SageConnections.RejectChanges()
        End If
        Sage.Close()
        Sage.Dispose()
    End Sub
    Private Sub WizardFinish_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardFinish.CloseFromNext
        ' EndEdit pushes the value still being edited into the dataset rows before the dialog
        ' closes with OK.
        JobsBindingSource.EndEdit()
        BsCustomDefaultValues.EndEdit()
        BsProductDefaults.EndEdit()
        DialogResult = DialogResult.OK
    End Sub

    Private Sub WizardStart_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardStart.CloseFromNext
        ' A failed "General" group leaves e.Page on the start page, so the wizard does not
        ' advance.
        If UltraValidator1.Validate(UltraValidator1.ValidationGroups("General"), True, False).IsValid = False Then
            e.Page = WizardStart

        Else

            Select Case CType(UltraComboEditor1.Value, AddUpdateRule)
                Case AddUpdateRule.AddAndUpdate, AddUpdateRule.AddOnly
                    Dim SageConnectionInfo As FenriLix.DataDataSet.SageConnectionsRow = SharedCode.GetSageConnectionInfo(CStr(LstSageConnections.Value))

                    ' A missing NominalRecord table for this data path triggers a connection and
                    ' fetch; otherwise the lists are bound straight from the cache.
                    If SharedCode.SageDataCache.GetTable(SageConnectionInfo.SageAccDataPath, "NominalRecord") Is Nothing Then
                        Dim Sage As New SageSDOObjects.Sage.SageConnector()
                        ' The wizard and its owner are hidden while the waiting form is shown.
                        ' DoEvents lets that form paint before the blocking connect, and both
                        ' forms are shown again whether or not the connect succeeds.
                        Me.Hide()
                        Owner.Hide()
                        Dim Waiting As New WaitingOnSage(Sage, Nothing, True)
                        Waiting.Label1.Text = "Connecting To Sage..."
                        Waiting.Show(Me)
                        Application.DoEvents()
                        If SharedCode.ConnectToSageODBC(Sage, LstSageConnections.Value) Then

                            SageVersionTextBox.Text = CStr(Sage.Version)


                            ' Once GetData returns, the connector is disconnected and the lists
                            ' are bound from the cache.
                            Waiting.GetData()
                            Waiting.Dispose()
                            Sage.Disconnect()

                            BindDefaultLists(SageConnectionInfo)
                        Else


                            Waiting.Dispose()
                            ' A failed connection keeps the user on the start page.
                            e.Page = WizardStart
                        End If
                        Owner.Show()
                        Me.Show()
                    Else
                        BindDefaultLists(SageConnectionInfo)
                    End If

                Case AddUpdateRule.UpdateOnly
                    ' Update-only skips the defaults page, since no new records will be created.
                    e.Page = WizardFinish
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Each combo gets the cached table for the connection's data path, shows its name or
    ''' description column and stores its code column as the value.
    ''' </summary>
    Public Sub BindDefaultLists(ByVal ConnectionInfo As FenriLix.DataDataSet.SageConnectionsRow)

        SalesNomCodeUltraComboEditor.DataSource = SharedCode.SageDataCache.GetTable(ConnectionInfo.SageAccDataPath, "NominalRecord")
        SalesNomCodeUltraComboEditor.DisplayMember = "NAME"
        SalesNomCodeUltraComboEditor.ValueMember = "ACCOUNT_REF"

        CategoryUltraComboEditor.DataSource = SharedCode.SageDataCache.GetTable(ConnectionInfo.SageAccDataPath, "StockCategory")
        CategoryUltraComboEditor.DisplayMember = "NAME"
        CategoryUltraComboEditor.ValueMember = "NUMBER"

        DepartmentUltraComboEditor.DataSource = SharedCode.SageDataCache.GetTable(ConnectionInfo.SageAccDataPath, "DepartmentData")
        DepartmentUltraComboEditor.DisplayMember = "NAME"
        DepartmentUltraComboEditor.ValueMember = "NUMBER"

        SupplierUltraComboEditor.DataSource = SharedCode.SageDataCache.GetTable(ConnectionInfo.SageAccDataPath, "PurchaseRecord")
        SupplierUltraComboEditor.DisplayMember = "NAME"
        SupplierUltraComboEditor.ValueMember = "ACCOUNT_REF"

        TaxCodeUltraComboEditor.DataSource = SharedCode.SageDataCache.GetTable(ConnectionInfo.SageAccDataPath, "TaxCodes")
        TaxCodeUltraComboEditor.DisplayMember = "DESCRIPTION"
        TaxCodeUltraComboEditor.ValueMember = "TAX_CODE"

    End Sub
    Private Sub WizardDefaults_CloseFromNext(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardDefaults.CloseFromNext
        ' A failed "Sage" group keeps the user on the defaults page.
        If UltraValidator1.Validate(UltraValidator1.ValidationGroups("Sage"), True, False).IsValid = False Then
            e.Page = WizardDefaults
        End If
    End Sub
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        ResetDefaults()
    End Sub

    Public Sub ResetDefaults()
        ' Restores fixed starting values. Category and department take the first entry of their
        ' bound lists rather than a fixed code.
        SalesNomCodeUltraComboEditor.Value = "4000"
        CategoryUltraComboEditor.SelectedIndex = 0
        DepartmentUltraComboEditor.SelectedIndex = 0
        TaxCodeUltraComboEditor.Value = "1"
        LocationUltraTextEditor.Text = ""
        CommodityCodeUltraTextEditor.Text = ""
        UnitOfSaleUltraTextEditor.Text = "each"
        ReOrderLevelUltraNumericEditor.Value = 0
        ReOrderQtyUltraNumericEditor.Value = 0
        WeightUltraNumericEditor.Value = 0
        SupplierUltraComboEditor.Value = ""

    End Sub

    Private Sub WizardFinish_CloseFromBack(ByVal sender As System.Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardFinish.CloseFromBack
        ' Mirrors the forward skip, so Back from the finish page returns update-only jobs to the
        ' start page.
        Select Case CType(UltraComboEditor1.Value, AddUpdateRule)
            Case AddUpdateRule.UpdateOnly
                e.Page = WizardStart
        End Select
    End Sub




    Private Sub LstSageConnections_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstSageConnections.ValueChanged
        ' Changing the selected connection clears the flag.
        GotSageData = False
    End Sub

#End Region

End Class
