Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports GarnoRa

''' <summary>
''' The export-data wizard (JobWizard), opened from the main window's New Job as a user opens it:
''' NewJob asks for the kind of job, the wizard's pages are walked with its own Back/Next/Cancel
''' buttons, and Finish saves the job into the data file.
''' </summary>
Public Class JobWizardTests

    ''' <summary>
    ''' A CSV job over the demo company: the start page, the Sage tables page (Customers picked from
    ''' the add-row's table list, its fields confirmed in the Fields dialog), the CSV page and
    ''' Finish; the job, its table and its fields are in the data file.
    ''' </summary>
    <Fact>
    Public Sub ANewCsvJobWalksThePagesAndIsSaved()
        Using Session As New MainWindowSession
            Dim SaveIn As String = Path.Combine(Session.Work, "Csv")
            Directory.CreateDirectory(SaveIn)
            Dim Pages As New List(Of String)
            Session.SelectNode("Cat_" & Session.Data.JobCategories(0).CategoryID)
            Session.WhenOpen(Of NewJob)(AddressOf ChooseExportData)
            Session.WhenOpen(Of JobWizard)(
                Sub(Wizard)
                    Pages.Add(Wizard.Wizard1.Page.Name)
                    Wizard.JobName.Text = "Customers CSV"
                    Wizard.LstSageConnections.Value = Session.Data.SageConnections(0).SageConnectionID
                    Wizard.ExportToComboEditor.Value = CInt(ExportTo.Csv)
                    Pages.Add(PressNext(Wizard))
                    PickFromList(Wizard, "GridSelectedSageFields", -1, "TableID", "Customers")
                    ClickCell(Wizard, "GridSelectedSageFields", 0, "Fields")
                    Pages.Add(PressNext(Wizard))
                    Wizard.TxtCsvSaveIn.Text = SaveIn
                    Pages.Add(PressNext(Wizard))
                    PressNext(Wizard)
                End Sub)
            Session.WhenOpen(Of SelectExportFields)(Sub(Dialog) UserActions.ClickOn(Dialog, "Button2"))
            Session.ClickTool("NewJob")

            Assert.Empty(Session.Messages)
            Assert.Equal({"WizardStart", "WizardExportSelections", "WizardCsv", "WizardFinish"}, Pages)
            Dim Saved As DataDataSet = Session.SavedData
            Dim Job = Saved.Jobs.Single(Function(J) J.JobName = "Customers CSV")
            Assert.Equal(CInt(ExportTo.Csv), Job.ExportTo)
            Assert.Equal(SaveIn, Job.SaveIn)
            Assert.Equal(Session.Data.JobCategories(0).CategoryID, Job.CategoryID)
            Assert.Equal(Session.Data.SageConnections(0).SageConnectionID, Job.SageConnectionID)
            Dim Table = Saved.TableMapping.Single(Function(T) T.JobID = Job.JobID)
            Assert.Equal(CInt(SageTableIDs.Customers), Table.TableID)
            Dim Fields = Saved.FieldMapping.Where(Function(F) F.TableMappingID = Table.TableMappingID).Select(Function(F) F.FieldName).ToList
            Assert.Contains("ACCOUNT_REF", Fields)
            Assert.Contains("NAME", Fields)
        End Using
    End Sub

    ''' <summary>
    ''' A job to a database (MariaDB on 127.0.0.1, database "exporttest", as the server export tests
    ''' use it): the start page goes straight to the database page, where the connection is chosen,
    ''' a row maps Customers to a table of the database and the Fields dialog maps ACCOUNT_REF (the
    ''' key, so the where field) and NAME to its columns; Next checks them against the database and
    ''' Finish saves the job.
    ''' </summary>
    <Fact>
    Public Sub ANewDatabaseJobMapsATableOnTheDatabasePage()
        Dim Table As String = "WizardCustomers_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        RunSql("CREATE TABLE " & Table & " (AccountRef VARCHAR(8) NOT NULL PRIMARY KEY, CustomerName VARCHAR(60))")
        Try
            Using Session As New MainWindowSession
                Dim Connection = SharedCode.AppDataSet.DatabaseConnections.AddDatabaseConnectionsRow("Test database", "exporttest", "exporter", "exporter-pw", "127.0.0.1", DatabaseType.MySql, 15, 3306)
                Dim Pages As New List(Of String)
                Session.SelectNode("Cat_" & Session.Data.JobCategories(0).CategoryID)
                Session.WhenOpen(Of NewJob)(AddressOf ChooseExportData)
                Session.WhenOpen(Of JobWizard)(
                    Sub(Wizard)
                        Pages.Add(Wizard.Wizard1.Page.Name)
                        Wizard.JobName.Text = "Customers to MariaDB"
                        Wizard.LstSageConnections.Value = Session.Data.SageConnections(0).SageConnectionID
                        Wizard.ExportToComboEditor.Value = CInt(ExportTo.Database)
                        Pages.Add(PressNext(Wizard))
                        Wizard.LstDbConnections.Value = Connection.DbConnectionID
                        PickFromList(Wizard, "GridDbFieldMap", -1, "TableID", "Customers")
                        PickFromList(Wizard, "GridDbFieldMap", 0, "DbTable", Table)
                        ClickCell(Wizard, "GridDbFieldMap", 0, "Fields")
                        Pages.Add(PressNext(Wizard))
                        PressNext(Wizard)
                    End Sub)
                Session.WhenOpen(Of SelectExportFieldsDB)(
                    Sub(Dialog)
                        ' Each row is kept once the focus leaves it: for the second row, and for OK.
                        Dialog.ActiveControl = Dialog.UltraGrid1
                        PickFromList(Dialog, "UltraGrid1", -1, "FieldName", "ACCOUNT_REF")
                        PickFromList(Dialog, "UltraGrid1", 0, "DbField", "AccountRef")
                        Dialog.ActiveControl = Dialog.Button2
                        Dialog.ActiveControl = Dialog.UltraGrid1
                        PickFromList(Dialog, "UltraGrid1", -1, "FieldName", "NAME")
                        PickFromList(Dialog, "UltraGrid1", 1, "DbField", "CustomerName")
                        Dialog.ActiveControl = Dialog.Button2
                        UserActions.ClickOn(Dialog, "Button2")
                    End Sub)
                Session.ClickTool("NewJob")

                Assert.Empty(Session.Messages)
                Assert.Equal({"WizardStart", "WizardDatabase", "WizardFinish"}, Pages)
                Dim Saved As DataDataSet = Session.SavedData
                Dim Job = Saved.Jobs.Single(Function(J) J.JobName = "Customers to MariaDB")
                Assert.Equal(CInt(ExportTo.Database), Job.ExportTo)
                Assert.Equal(Connection.DbConnectionID, Job.DbConnectionID)
                Dim Mapping = Saved.TableMapping.Single(Function(T) T.JobID = Job.JobID)
                Assert.Equal({CInt(SageTableIDs.Customers).ToString, Table}, {Mapping.TableID.ToString, Mapping.DbTable})
                Dim Fields = Saved.FieldMapping.Where(Function(F) F.TableMappingID = Mapping.TableMappingID).OrderBy(Function(F) F.FieldName).Select(Function(F) F.FieldName & "=" & F.DbField & If(F.IncludeInWhereSQL, " (where)", "")).ToArray
                Assert.Equal({"ACCOUNT_REF=AccountRef (where)", "NAME=CustomerName"}, Fields)
            End Using
        Finally
            RunSql("DROP TABLE " & Table)
        End Try
    End Sub

    ''' <summary>
    ''' With no job name the validator's "General" group holds the wizard on its start page (its
    ''' message names the field); Cancel then closes the wizard and no job is added.
    ''' </summary>
    <Fact>
    Public Sub AJobWithoutANameStaysOnTheStartPage()
        Using Session As New MainWindowSession
            Dim JobCount As Integer = SharedCode.AppDataSet.Jobs.Count
            Dim Pages As New List(Of String)
            Session.SelectNode("Cat_" & Session.Data.JobCategories(0).CategoryID)
            Session.WhenOpen(Of NewJob)(AddressOf ChooseExportData)
            Session.WhenOpen(Of JobWizard)(
                Sub(Wizard)
                    Wizard.LstSageConnections.Value = Session.Data.SageConnections(0).SageConnectionID
                    Wizard.JobName.Text = "   "
                    Pages.Add(PressNext(Wizard))
                    Assert.Same(Wizard.JobName, Wizard.UltraValidator1.Validate(Wizard.UltraValidator1.ValidationGroups("General"), False, False).InvalidControls.Single)
                    UserActions.ClickOn(Wizard, "BtnCancel")
                End Sub)
            Session.ClickTool("NewJob")

            Assert.Equal({"WizardStart"}, Pages)
            Assert.Contains("Job Name", Session.Messages.Single)
            Assert.Equal(JobCount, SharedCode.AppDataSet.Jobs.Count)
            Assert.Equal(JobCount, Session.SavedData.Jobs.Count)
        End Using
    End Sub

    ''' <summary>Runs SQL on the test database of MariaDB.</summary>
    Private Shared Sub RunSql(ByVal Sql As String)
        Using Connection As New MySql.Data.MySqlClient.MySqlConnection("Server=127.0.0.1;Port=3306;Database=exporttest;User ID=exporter;Password=exporter-pw")
            Connection.Open()
            Using Command As New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                Command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>NewJob: the first kind of job, Export Data, then OK.</summary>
    Private Shared Sub ChooseExportData(ByVal Dialog As NewJob)
        Dialog.UltraOptionSet1.CheckedIndex = 0
        UserActions.ClickOn(Dialog, "UltraButton1")
    End Sub

    ''' <summary>Clicks the wizard's Next (or Finish) button; returns the page shown then.</summary>
    Private Shared Function PressNext(ByVal Wizard As JobWizard) As String
        UserActions.ClickOn(Wizard, "BtnNext")
        UserActions.Settle()
        Return If(Wizard.IsDisposed OrElse Not Wizard.Visible, "", Wizard.Wizard1.Page.Name)
    End Function

    ''' <summary>Clicks a cell of a wizard grid (its button where it has one).</summary>
    Private Shared Sub ClickCell(ByVal Wizard As JobWizard, ByVal GridName As String, ByVal Row As Integer, ByVal Key As String)
        Dim Grid As UltraGrid = UserActions.Find(Of UltraGrid)(Wizard, GridName)
        UserActions.ClickCell(Grid, Grid.Rows(Row), Key, True)
    End Sub

    ''' <summary>
    ''' Opens the list of a grid's cell (row -1: the add-row, the last row shown) and clicks the
    ''' item with that text (the list is a context menu that the click shows; Mono keeps every tool
    ''' strip in ToolStripManager's list).
    ''' </summary>
    Private Shared Sub PickFromList(ByVal Window As Form, ByVal GridName As String, ByVal Row As Integer, ByVal Key As String, ByVal ItemText As String)
        Dim Grid As UltraGrid = UserActions.Find(Of UltraGrid)(Window, GridName)
        UserActions.Settle()
        Dim Shown As IList = CType(GetType(UltraGrid).GetField("DisplayRows", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid), IList)
        Dim Before As List(Of ContextMenuStrip) = OpenMenus()
        UserActions.ClickCell(Grid, If(Row < 0, CType(Shown(Shown.Count - 1), UltraGridRow), Grid.Rows(Row)), Key, True)
        Dim List As ContextMenuStrip = OpenMenus().Except(Before).Single
        List.Items.OfType(Of ToolStripMenuItem).Single(Function(I) I.Text = ItemText).PerformClick()
        If List.Visible Then List.Close()
        UserActions.Settle()
    End Sub

    Private Shared Function OpenMenus() As List(Of ContextMenuStrip)
        Dim Strips = CType(GetType(ToolStripManager).GetField("toolstrips", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), List(Of WeakReference))
        Return Strips.Select(Function(W) TryCast(W.Target, ContextMenuStrip)).Where(Function(M) M IsNot Nothing AndAlso Not M.IsDisposed AndAlso M.Visible).ToList
    End Function

End Class
