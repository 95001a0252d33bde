Imports SageSDOObjects
Imports SageSDOObjects.Sage
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The product importer's main window: the list of import jobs and the menus that open the
''' program's dialogs. The start (My.Application's Startup) has checked the licence and loaded
''' AppDataSet before this form is made.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyMainForm = Me

        Me.Text = My.Settings.AppCompany & " " & My.Settings.AppTitle
        If Applicense.License.IsTrial Then Me.Text &= ": Evaluation " & Applicense.License.DaysRemaining & " Days Remaining"

        JobsListBox.DataSource = AppDataSet.Jobs
        JobsListBox.DisplayMember = "JobName"
        JobsListBox.ValueMember = "JobID"
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CheckSubscription()
        If My.Settings.CheckForUpdatesOnStartUp Then CheckForUpdates(True)
    End Sub

    ''' <summary>
    ''' Reminds the user of the subscription's end once it is no more than SubscriptionReminderDays
    ''' away. The subscription service answers the date the licence's subscription is paid up to,
    ''' or "" when it knows no paid subscription, which is shown as expired. Trial licences have no
    ''' subscription; a service that cannot be reached gives no reminder.
    ''' </summary>
    Public Sub CheckSubscription()
        If Applicense.License.IsTrial Then Return
        Try
            Using Service As New SubscriptionService.SubscriptionService
                ServerExpires = Service.GetExpiryDate(Applicense.License.SerialNumber)
            End Using
        Catch ex As Exception
            Return
        End Try

        Dim Expires As Date = Date.MinValue
        Date.TryParse(ServerExpires, Expires)
        If Expires.Subtract(Date.Now).Days <= My.Settings.SubscriptionReminderDays Then
            Dim f As New SubscriptionStatus(Expires)
            f.ShowDialog(Me)
            f.Dispose()
        End If
    End Sub

    Private Function SelectedJob() As DataDataSet.JobsRow
        If JobsListBox.SelectedItem Is Nothing Then Return Nothing
        Return CType(CType(JobsListBox.SelectedItem, DataRowView).Row, DataDataSet.JobsRow)
    End Function

#Region "Jobs"

    Private Sub NewJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewJobToolStripMenuItem.Click
        ' The wizard edits the rows of one job ID, so the job's row is added first.
        SaveData()
        Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs.NewJobsRow
        AppDataSet.Jobs.AddJobsRow(Job)
        ShowJobWizard(Job.JobID)
    End Sub

    Private Sub EditJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditJobToolStripMenuItem.Click, JobsListBox.DoubleClick
        Dim Job As DataDataSet.JobsRow = SelectedJob()
        If Job Is Nothing Then Return
        ' Taken before SaveData, which clears the list's selection.
        SaveData()
        ShowJobWizard(Job.JobID)
    End Sub

    ''' <summary>
    ''' Everything else was saved before, so Cancel drops only the wizard's edits (and a new job's
    ''' row).
    ''' </summary>
    Private Sub ShowJobWizard(ByVal JobID As Integer)
        Dim f As New JobWizard(JobID)
        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SaveData()
        Else
            AppDataSet.RejectChanges()
        End If
        f.Dispose()
    End Sub

    Private Sub DeleteJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteJobToolStripMenuItem.Click
        Dim Job As DataDataSet.JobsRow = SelectedJob()
        If Job Is Nothing Then Return
        If MsgBox("Delete the job """ & Job.JobName & """?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Delete Job") = MsgBoxResult.Yes Then
            ' The data set's relations have no constraints, so the job's own rows go with it here.
            For Each Child As DataRow In Job.GetCsvMappingRows.Cast(Of DataRow).Concat(Job.GetCustomDefaultValuesRows).Concat(Job.GetProductDefaultsRows).ToArray
                Child.Delete()
            Next
            Job.Delete()
            SaveData()
        End If
    End Sub

    Private Sub CreateDemoJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateDemoJobToolStripMenuItem.Click
        CreateDemoJob()
    End Sub

#End Region

#Region "Import"

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        If SelectedJob() Is Nothing Then
            MsgBox("Please select the job to import with.", MsgBoxStyle.Exclamation, "Import")
        ElseIf OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ImportFile(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Imports a CSV file with the selected job: the file is read into a table (its first row as
    ''' the field names when the job says so), mapped and checked in ImportPreview, then written
    ''' into the job's Sage company.
    ''' </summary>
    Public Sub ImportFile(ByVal FileName As String)
        ActiveJob = SelectedJob()
        ActiveFile = FileName

        ' ImportPreview offers the fields of the job's Sage version, which the wizard leaves at 0 for
        ' an Update Only job; the company's own version is the one to import into.
        Dim Connection As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(CStr(ActiveJob.SageConnectionID))
        If Connection IsNot Nothing Then ActiveJob.SageVersion = [Shared].GetDataVersion(Connection.SageAccDataPath)

        ActiveDataTable = New DataTable
        Try
            Using Reader As New FileIO.TextFieldParser(FileName)
                Reader.SetDelimiters(",")
                Dim Fields() As String = Reader.ReadFields()
                For i As Integer = 0 To Fields.Length - 1
                    ActiveDataTable.Columns.Add(If(ActiveJob.FirstRowIsFieldNames, Fields(i), "Column" & (i + 1)))
                Next
                If Not ActiveJob.FirstRowIsFieldNames Then ActiveDataTable.Rows.Add(Fields)
                Do Until Reader.EndOfData
                    ActiveDataTable.Rows.Add(Reader.ReadFields())
                Loop
            End Using
        Catch ex As Exception
            MsgBox("The file could not be read: " & ex.Message, MsgBoxStyle.Exclamation, "Import")
            Return
        End Try

        Dim Preview As New ImportPreview(ActiveDataTable)
        If Preview.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Keeps the column mapping made in the preview for the job's next file.
            SaveData()
            ImportProducts(ActiveJob, Preview.ValidatedData)
        End If
        Preview.Dispose()
    End Sub

    ''' <summary>
    ''' The Sage stock fields that the job's product defaults (the wizard's defaults page) fill in a
    ''' new product, with their ProductDefaults columns.
    ''' </summary>
    Private ReadOnly DefaultFields(,) As String = {{"LOCATION", "Location"}, {"STOCK_CAT", "Category"}, {"COMMODITY_CODE", "CommodityCode"}, {"TAX_CODE", "TaxCode"}, {"NOMINAL_CODE", "SalesNomCode"}, {"UNIT_OF_SALE", "UnitOfSale"}, {"PURCHASE_REF", "Supplier"}, {"QTY_REORDER_LEVEL", "ReOrderLevel"}, {"QTY_REORDER", "ReOrderQty"}, {"DEPT_NUMBER", "Department"}, {"UNIT_WEIGHT", "Weight"}}

    ''' <summary>
    ''' Writes ImportPreview's rows (columns named by Sage field) into the job's Sage company. Each
    ''' row finds its stock record by the job's match field (a stock code with the job's prefix and
    ''' suffix), follows the job's add/update rule, gets the job's defaults when it is new, then
    ''' every mapped column; a row with a value Sage refuses is not saved. The counts are reported,
    ''' the errors shown and the history log written.
    ''' </summary>
    Private Sub ImportProducts(ByVal Job As DataDataSet.JobsRow, ByVal Data As DataTable)
        Dim Sage As New SageConnector
        If Not ConnectToSage(Sage, CStr(Job.SageConnectionID)) Then Return
        Dim StockRecord As Object = Sage.CreateObject("StockRecord")
        ' SetSageFieldValue checks each value in its cell of a grid row, and marks the cell when it fails.
        Dim Grid As New UltraGrid With {.DataSource = Data}
        Dim Counts As New Dictionary(Of String, Integer) From {{ActionTaken.Added.ToString, 0}, {ActionTaken.UpdatedOriginal.ToString, 0}, {ActionTaken.UpdatedNew.ToString, 0}, {"Skipped", 0}, {"Errors", 0}}
        Dim Log As New List(Of String) From {"Import of " & ActiveFile & " with the job """ & Job.JobName & """ on " & Date.Now}
        Dim Errors As New List(Of String)
        Dim RowNumber As Integer = 0

        For Each Row As UltraGridRow In Grid.Rows
            RowNumber += 1
            Dim Cell = Function(Name As String) If(Data.Columns.Contains(Name), "" & Row.Cells(Name).Value, "")
            Dim NewCode As String = Job.StockCodePrefix & If(Cell("STOCK_CODE") <> "", Cell("STOCK_CODE"), Cell("SUPPLIER_PART_NUMBER")) & Job.StockCodeSuffix
            Dim Found As Boolean = StockRecord.Find(Job.MatchProductsBy, If(Job.MatchProductsBy = "STOCK_CODE", NewCode, Cell(Job.MatchProductsBy)))
            Dim Action As String
            If (Found And Job.AddUpdateRule = AddUpdateRule.AddOnly) Or (Not Found And Job.AddUpdateRule = AddUpdateRule.UpdateOnly) Then
                Action = "Skipped"
            Else
                Dim Code As String = If(Found, CStr(StockRecord.Fields.Item("STOCK_CODE").Value), NewCode)
                ' An update of a product that an earlier import of this session added is told apart
                ' from an update of one Sage had before.
                Action = If(Not Found, ActionTaken.Added, If(ActiveNewProducts.ContainsKey(Code), ActionTaken.UpdatedNew, ActionTaken.UpdatedOriginal)).ToString
                If Not Found Then
                    StockRecord.AddNew()
                    Dim Defaults As DataDataSet.ProductDefaultsRow = Job.GetProductDefaultsRows.FirstOrDefault
                    For i As Integer = 0 To DefaultFields.GetLength(0) - 1
                        If Defaults IsNot Nothing AndAlso Not IsNull(Defaults(DefaultFields(i, 1))) Then StockRecord.Fields.Item(DefaultFields(i, 0)).Value = Defaults(DefaultFields(i, 1))
                    Next
                    For Each Custom As DataDataSet.CustomDefaultValuesRow In Job.GetCustomDefaultValuesRows
                        StockRecord.Fields.Item(Custom.SageField).Value = Custom.DefaultValue
                    Next
                End If
                For Each Column As DataColumn In Data.Columns
                    If Column.ColumnName <> "STOCK_CODE" AndAlso Not SetSageFieldValue(StockRecord, Row, Column.ColumnName, Row.Cells(Column.ColumnName).Value) Then
                        Errors.Add("Row " & RowNumber & " (" & Code & "), " & Column.ColumnName & ": " & Row.Cells(Column.ColumnName).ToolTipText)
                        Action = "Errors"
                    End If
                Next
                StockRecord.Fields.Item("STOCK_CODE").Value = Code
                Try
                    If Action <> "Errors" Then StockRecord.Update()
                    If Action = ActionTaken.Added.ToString Then ActiveNewProducts(Code) = ActiveFile
                Catch ex As Exception
                    Errors.Add("Row " & RowNumber & " (" & Code & "): " & ex.Message)
                    Action = "Errors"
                End Try
                Log.Add(Code & "," & Action)
            End If
            Counts(Action) += 1
        Next
        Sage.Disconnect()
        Grid.Dispose()

        Dim Report As String = String.Join(vbCrLf, Counts.Select(Function(Count) Count.Key & ": " & Count.Value))
        Log.AddRange(Errors)
        Log.Add(Report)
        If My.Settings.HistoryLogsPath <> "" Then IO.File.WriteAllLines(IO.Path.Combine(My.Settings.HistoryLogsPath, "Import " & Date.Now.ToString("yyyy-MM-dd HH-mm-ss") & ".log"), Log)

        MsgBox("Import of " & IO.Path.GetFileName(ActiveFile) & " finished:" & vbCrLf & Report, MsgBoxStyle.Information, "Import")
        If Errors.Count > 0 Then
            Dim f As New ErrorViewer
            f.TextBox1.Text = String.Join(vbCrLf, Errors)
            f.ShowDialog(Me)
            f.Dispose()
        End If
    End Sub

#End Region

#Region "Tools and Help"

    Private Sub SageConnectionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SageConnectionsToolStripMenuItem.Click
        ' Saved first, so that RejectChanges on Cancel undoes only the dialog's edits.
        SaveData()
        Dim f As New SageConnections
        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SaveData()
        Else
            AppDataSet.SageConnections.RejectChanges()
        End If
        f.Dispose()
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        ' The dialog's bindings write into My.Settings as the user types; OK saves them.
        Dim f As New Preferences
        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then My.Settings.Save()
        f.Dispose()
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdates(False)
    End Sub

    ''' <summary>
    ''' Asks the LiveUpdate server for a newer build (refreshing the updater, GarviVik.exe, beside
    ''' the program) and shows the answer; OnlyWhenAvailable shows it only when there is one to
    ''' offer or the server could not be asked.
    ''' </summary>
    Public Sub CheckForUpdates(ByVal OnlyWhenAvailable As Boolean)
        Dim HostApp As New HostAppDetails
        HostApp.BuildNumber = My.Application.Info.Version.ToString
        HostApp.LiveUpdateKey = My.Settings.LiveUpdateKey
        HostApp.ProductHistoryUrl = My.Settings.ProductHistoryUrl
        HostApp.ExecutablePath = Application.ExecutablePath
        If My.Settings.UseProxy Then
            HostApp.ProxyAddress = My.Settings.ProxyAddress
            HostApp.ProxyPort = CInt(Val(My.Settings.ProxyPort))
            HostApp.ProxyUsername = My.Settings.ProxyUserName
            HostApp.ProxyPassword = My.Settings.ProxyPassword
            HostApp.ProxyDomain = My.Settings.ProxyDomain
        End If

        Dim f As New CheckForUpdates(HostApp)
        f.CheckForProductUpdates()
        If f.UpdatesAvalible Or Not OnlyWhenAvailable Then f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub TransferLicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferLicenseToolStripMenuItem.Click
        Dim f As New TransferLicense
        ' Once the licence has moved to another machine, this one may not go on.
        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Application.Exit()
        f.Dispose()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim f As New AboutBox1
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub HelpContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpContentsToolStripMenuItem.Click
        OpenHelpFileOnTopic("")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

End Class
