Imports System.Diagnostics
Imports System.Windows.Forms
Imports GarnoRa
Imports Infragistics.Win.UltraWinGrid

''' <summary>Managing jobs and categories from the main window's menus and tree.</summary>
Public Class JobsTests

    ''' <summary>
    ''' Browsing: a product-image job's details page shows where its images go and one line a
    ''' thumbnail size (no limit shown as N/A); a job without a Sage connection says to choose one.
    ''' </summary>
    <Fact>
    Public Sub TheDetailsPageOfAnImageJobShowsItsThumbnails()
        Using Session As New MainWindowSession
            Dim Data As DataDataSet = SharedCode.AppDataSet
            Dim Images = Data.Jobs.NewJobsRow
            Images.CategoryID = Session.DemoJob.CategoryID
            Images.JobType = JobType.PublishProductImages
            Images.JobName = "Product images"
            Images.SageConnectionID = Session.DemoJob.SageConnectionID
            Images.ExportTo = ExportTo.FTP
            Images.FtpDirectory = "/shop/images"
            Data.Jobs.AddJobsRow(Images)
            Data.ImageThumbnails.AddImageThumbnailsRow(Images, "small", 100, 80, 90)
            Data.ImageThumbnails.AddImageThumbnailsRow(Images, "large", 0, 95, 0)
            Dim Lost = Data.Jobs.NewJobsRow
            Lost.CategoryID = Session.DemoJob.CategoryID
            Lost.JobName = "No connection"
            Data.Jobs.AddJobsRow(Lost)
            SharedCode.SaveData()
            Session.Run(Sub() Session.Main.SyncTreeNodes())

            Session.SelectNode("Job_" & Images.JobID)
            Dim Html As String = Session.Main.WebBrowser2.DocumentText
            Assert.Contains("<td>Export Product Images</td>", Html)
            Assert.Contains("<tr><td class=""Label"">Remote Directory</td><td>/shop/images</td></tr>", Html)
            Assert.Contains("<td>small</td><td>100 x 90</td><td>80</td>", Html)
            Assert.Contains("<td>large</td><td>N/A x N/A</td><td>95</td>", Html)
            Assert.DoesNotContain("Sage Tables", Html)
            Assert.DoesNotContain("[", Html)

            Session.SelectNode("Job_" & Lost.JobID)
            Assert.Equal("<b>No Sage Connection selected, please edit the job and select a connection</b>", Session.Main.WebBrowser2.DocumentText)
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' New Job (Export Data) in the selected category: the wizard refuses a name that is not
    ''' file-system safe and one the category already has, then saves the new job with its table
    ''' and shows it selected in the tree.
    ''' </summary>
    <Fact>
    Public Sub NewJobAddsAnExportDataJobWithASafeUniqueName()
        Using Session As New MainWindowSession
            Dim Errors As New List(Of String)
            Session.SelectNode("Cat_" & Session.DemoJob.CategoryID)
            Session.WhenOpen(Of NewJob)(
                Sub(F)
                    F.UltraOptionSet1.Value = CInt(JobType.ExportData)
                    F.UltraButton1.PerformClick()
                End Sub)
            Session.WhenOpen(Of JobWizard)(
                Sub(F)
                    Dim Name = UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(F, "JobName")
                    UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "LstSageConnections").Value = Session.DemoJob.SageConnectionID
                    UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "ExportToComboEditor").Value = CInt(ExportTo.Csv)
                    For Each Tried As String In {"Suppliers: CSV", "Customers to CSV", "Suppliers to CSV"}
                        UserActions.TypeInto(Name, Tried)
                        UserActions.ClickOn(F, "BtnNext")
                        Errors.Add(F.ErrorProvider1.GetError(Name))
                        F.ErrorProvider1.SetError(Name, "")
                    Next
                    Dim Tables As UltraGrid = UserActions.Find(Of UltraGrid)(F, "GridSelectedSageFields")
                    UserActions.ClickCell(Tables, Nothing, "TableID", True)
                    UserActions.ChooseFromMenu("Suppliers")
                    UserActions.ClickOn(F, "BtnNext")
                    UserActions.TypeInto(UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(F, "TxtCsvSaveIn"), Session.Work)
                    UserActions.ClickOn(F, "BtnNext")
                    UserActions.ClickOn(F, "BtnNext")
                End Sub)
            Session.ClickTool("NewJob")

            Assert.Equal({"Job name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|",
                          "Category ""Demo Jobs"" already contains a job called ""Customers to CSV""", ""}, Errors)
            Dim Added = Session.SavedData.Jobs.Single(Function(J) J.JobName = "Suppliers to CSV")
            Assert.Equal(Session.DemoJob.CategoryID, Added.CategoryID)
            Assert.Equal(CInt(ExportTo.Csv), Added.ExportTo)
            Assert.Equal(CInt(SageTableIDs.Suppliers), Added.GetTableMappingRows.Single.TableID)
            Assert.Equal("Job_" & Added.JobID, Session.Main.TreeView1.SelectedNodes(0).Key)
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' New Job (Publish Product Images) in the selected category, on a Sage connection made from the
    ''' wizard: the images wizard goes from its start page to the local directory page, the image
    ''' options and the thumbnails page (one thumbnail size added on its grid's add-row, no other
    ''' job's shown), and Finish saves the new job beside the demo job, which stays as it was. Its
    ''' export previews the company's images (one shown at the job's and the thumbnail's sizes) and
    ''' writes them to both folders.
    ''' </summary>
    <Fact>
    Public Sub NewJobAddsAProductImagesJobToALocalDirectory()
        Using Session As New MainWindowSession
            Dim Images As String = Directory.CreateDirectory(Path.Combine(Session.Work, "Images")).FullName
            Dim Thumbnails As String = Directory.CreateDirectory(Path.Combine(Session.Work, "Thumbnails")).FullName
            Dim Pages As New List(Of String)
            Dim ThumbnailsShown As Integer
            SharedCode.AppDataSet.ImageThumbnails.AddImageThumbnailsRow(Session.DemoJob, "Other", 50, 90, 50)
            Session.SelectNode("Cat_" & Session.DemoJob.CategoryID)
            Session.WhenOpen(Of NewJob)(
                Sub(F)
                    F.UltraOptionSet1.Value = CInt(JobType.PublishProductImages)
                    F.UltraButton1.PerformClick()
                End Sub)
            Session.WhenOpen(Of JobWizardImages)(
                Sub(F)
                    UserActions.TypeInto(UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(F, "JobName"), "Product images")
                    Session.WhenOpen(Of SageConnections)(
                        Sub(Connections)
                            UserActions.ClickOn(Connections, "UltraButton1")
                            UserActions.ClickListItem(Connections.LstSageCompanys, 0)
                            UserActions.ClickOn(Connections, "Button2")
                        End Sub)
                    UserActions.ClickOn(F, "UltraButton1")
                    Dim Connection = UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "LstSageConnections")
                    UserActions.ClickListItem(Connection, 1)
                    UserActions.Leave(Connection)
                    UserActions.TypeInto(UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "ExportToComboEditor"), "Directory")
                    UserActions.ClickOn(F, "BtnNext")
                    Pages.Add(F.Wizard1.Page.Name)
                    UserActions.TypeInto(UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(F, "UltraTextEditor18"), Images)
                    UserActions.ClickOn(F, "BtnNext")
                    Pages.Add(F.Wizard1.Page.Name)
                    UserActions.ClickOn(F, "BtnNext")
                    Pages.Add(F.Wizard1.Page.Name)
                    Dim Grid As UltraGrid = UserActions.Find(Of UltraGrid)(F, "GridThumbNails")
                    UserActions.TypeIntoCell(Grid, Nothing, "DirectoryPath", Thumbnails)
                    UserActions.LeaveGrid(Grid)
                    ThumbnailsShown = Grid.Rows.Count
                    UserActions.ClickOn(F, "BtnNext")
                    Pages.Add(F.Wizard1.Page.Name)
                    UserActions.ClickOn(F, "BtnNext")
                End Sub)
            Session.ClickTool("NewJob")

            Assert.Equal({"WizardDirectory", "WizardExportOptions", "WizardThumbNails", "WizardFinish"}, Pages)
            Dim Saved As DataDataSet = Session.SavedData
            Assert.Equal({"Customers to CSV", "Product images"}, Saved.Jobs.Select(Function(J) J.JobName))
            Dim Added = Saved.Jobs.Single(Function(J) J.JobName = "Product images")
            Assert.Equal(Session.DemoJob.CategoryID, Added.CategoryID)
            Assert.Equal(CInt(JobType.PublishProductImages), Added.JobType)
            Assert.Equal(CInt(ExportTo.LocalDirectory), Added.ExportTo)
            Assert.Equal(Images, Added.SaveIn)
            Assert.Equal(1, ThumbnailsShown)
            Assert.Equal(Thumbnails, Saved.ImageThumbnails.Single(Function(T) T.JobID = Added.JobID).DirectoryPath)
            Assert.Equal(CInt(ExportTo.Csv), Saved.Jobs.Single(Function(J) J.JobName = "Customers to CSV").ExportTo)

            ' Export: the preview finds every image in the company's IMAGES folder, and OK exports them.
            Dim Statuses As New List(Of Integer)
            Dim Sizes As New List(Of String)
            Session.SelectNode("Job_" & Added.JobID)
            Session.WhenOpen(Of ProductImagePreview)(
                Sub(F)
                    Statuses.AddRange(F.UltraGrid1.Rows.Cast(Of UltraGridRow).Select(Function(R) CInt(R.Cells("Status").Value)))
                    Session.WhenOpen(Of PreviewImage)(
                        Sub(Preview)
                            Sizes.AddRange(Preview.UltraGrid1.Rows.Cast(Of UltraGridRow).Select(Function(R) CStr(R.Cells("Description").Value).Split({vbCrLf}, StringSplitOptions.None)(1)))
                            Preview.Close()
                        End Sub)
                    UserActions.ClickCell(F.UltraGrid1, F.UltraGrid1.Rows(0), "Preview", True)
                    UserActions.ClickOn(F, "UltraButton1")
                End Sub)
            Session.ClickTool("Export")
            Assert.Equal({0, 0, 0}, Statuses)
            Assert.Equal({"200 x 200", "200 x 200"}, Sizes)
            For Each Folder In {Images, Thumbnails}
                Assert.Equal({"ink-colour.jpg", "paper.jpg", "pen-black.png"}, Directory.GetFiles(Folder).Select(Function(File) Path.GetFileName(File)).OrderBy(Function(Name) Name))
            Next
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Edit Job (or a double click on the job) opens the wizard on the job: Finish saves the change,
    ''' Cancel takes it back; a job that is exporting is not opened.
    ''' </summary>
    <Fact>
    Public Sub EditJobSavesOnFinishAndNotWhileTheJobExports()
        Using Session As New MainWindowSession
            Dim Job As DataDataSet.JobsRow = Session.DemoJob
            Dim View As TreeView = Session.Main.TreeView1.Controls.OfType(Of TreeView).Single
            Session.SelectNode("Job_" & Job.JobID)
            Session.WhenOpen(Of JobWizard)(
                Sub(F)
                    UserActions.TypeInto(UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(F, "TxtDescription"), "Every customer.")
                    For Page As Integer = 1 To 4
                        UserActions.ClickOn(F, "BtnNext")
                    Next
                End Sub)
            Session.ClickTool("EditJob")
            Assert.Equal("Every customer.", Session.SavedData.Jobs.Single.Description)

            Session.WhenOpen(Of JobWizard)(
                Sub(F)
                    UserActions.TypeInto(UserActions.Find(Of Infragistics.Win.UltraWinEditors.UltraTextEditor)(F, "TxtDescription"), "Not kept.")
                    UserActions.ClickOn(F, "BtnCancel")
                End Sub)
            Session.Run(Sub() UserActions.Raise(View, "OnDoubleClick", EventArgs.Empty))
            Assert.Equal("Every customer.", Job.Description)

            Dim Progress = SharedCode.JobMonitor.Progress.AddProgressRow(Job.JobID, 0, "Pending...", False)
            Session.ClickTool("EditJob")
            Progress.Delete()

            Assert.Equal({"you cannot edit a job while it is currently exporting"}, Session.Messages)
            Assert.Equal("Every customer.", Session.SavedData.Jobs.Single.Description)
        End Using
    End Sub

    ''' <summary>Delete asks first; Yes removes the job, its tree node and its error log.</summary>
    <Fact>
    Public Sub DeleteRemovesTheJobAndItsErrorLogAfterAsking()
        Using Session As New MainWindowSession
            Dim JobID As Integer = Session.DemoJob.JobID
            SharedCode.SaveErrorLog(JobID, New ExportErrors)
            Assert.True(File.Exists(ErrorLogFile(JobID)))
            Session.SelectNode("Job_" & JobID)
            Session.Answer(DialogResult.Yes)
            Session.ClickTool("Delete")

            Assert.Equal({"Are you sure you want to delete: ""Customers to CSV"""}, Session.Messages)
            Assert.Empty(Session.SavedData.Jobs)
            Assert.Null(Session.Main.TreeView1.GetNodeByKey("Job_" & JobID))
            Assert.False(File.Exists(ErrorLogFile(JobID)))
        End Using
    End Sub

    ''' <summary>
    ''' Job Categories: a name that is not file-system safe is refused, a category that jobs use
    ''' cannot be deleted, and a new category is saved and shown in the tree.
    ''' </summary>
    <Fact>
    Public Sub JobCategoriesAddsACategoryWithASafeName()
        Using Session As New MainWindowSession
            Session.WhenOpen(Of JobCategories)(
                Sub(F)
                    Dim Used As UltraGridRow = F.UltraGrid1.Rows(0)
                    Used.Delete(False)
                    UserActions.TypeIntoCell(F.UltraGrid1, Nothing, "CategoryName", "Night/Day")
                    UserActions.TypeIntoCell(F.UltraGrid1, F.UltraGrid1.Rows(1), "CategoryName", "Night Jobs")
                    F.Button2.PerformClick()
                End Sub)
            Session.ClickTool("JobCategories")

            Assert.Equal({"Cannot delete a category when there are jobs are using it",
                          "This name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|"}, Session.Messages)
            Assert.Equal({"Demo Jobs", "Night Jobs"}, Session.SavedData.JobCategories.Select(Function(C) C.CategoryName))
            Dim NightJobs = SharedCode.AppDataSet.JobCategories.Single(Function(C) C.CategoryName = "Night Jobs")
            Assert.Equal("Night Jobs", Session.Main.TreeView1.GetNodeByKey("Cat_" & NightJobs.CategoryID).Text)
        End Using
    End Sub

    ''' <summary>Deleting a category from the tree: refused while it holds a job, done when it is empty.</summary>
    <Fact>
    Public Sub DeleteRemovesACategoryOnlyWhenItIsEmpty()
        Using Session As New MainWindowSession
            Dim Empty As Integer = SharedCode.AppDataSet.JobCategories.AddJobCategoriesRow("Empty").CategoryID
            SharedCode.SaveData()
            Session.Main.SyncTreeNodes()
            Session.SelectNode("Cat_" & Session.DemoJob.CategoryID)
            Session.Answer(DialogResult.Yes)
            Session.ClickTool("Delete")
            Session.SelectNode("Cat_" & Empty)
            Session.Answer(DialogResult.Yes)
            Session.ClickTool("Delete")

            Assert.Equal({"Are you sure you want to delete the selected category?",
                          "Cannot delete a category that contains jobs, move the jobs first",
                          "Are you sure you want to delete the selected category?"}, Session.Messages)
            Assert.Null(Session.Main.TreeView1.GetNodeByKey("Cat_" & Empty))
            Assert.NotNull(Session.Main.TreeView1.GetNodeByKey("Cat_" & Session.DemoJob.CategoryID))
            Session.Run(AddressOf Session.Main.Close)
            Assert.Equal({"Demo Jobs"}, Session.SavedData.JobCategories.Select(Function(C) C.CategoryName))
        End Using
    End Sub

    ''' <summary>
    ''' Rename edits the job's label in the tree: a name that is not file-system safe and a name
    ''' another job of the category has are refused and the old name comes back; a good one is saved.
    ''' </summary>
    <Fact>
    Public Sub RenameTakesOnlyASafeAndUniqueName()
        Using Session As New MainWindowSession
            Session.SelectNode("Job_" & Session.DemoJob.JobID)
            Session.ClickContextTool("CopyJob")
            Dim Copy As DataDataSet.JobsRow = SharedCode.AppDataSet.Jobs.Single(Function(J) J.JobName = "Customers to CSV (2)")
            Dim View As TreeView = Session.Main.TreeView1.Controls.OfType(Of TreeView).Single
            For Each Name As String In {"Customers: CSV", "customers to csv", "Customer List"}
                Session.SelectNode("Job_" & Copy.JobID)
                Session.ClickContextTool("Rename")
                View.Controls.OfType(Of TextBox).Single.Text = Name
                Session.Run(Sub() View.SelectedNode.EndEdit(False))
                Assert.Equal(Name = "Customer List", Session.Main.TreeView1.GetNodeByKey("Job_" & Copy.JobID).Text = Name)
            Next

            Assert.Equal({"This name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|",
                          "Category ""Demo Jobs"" already contains a job called ""customers to csv"""}, Session.Messages)
            Assert.Equal({"Customers to CSV", "Customer List"}, Session.SavedData.Jobs.Select(Function(J) J.JobName))
        End Using
    End Sub

    ''' <summary>
    ''' A job dragged onto another category moves there (saved); dragged onto a category that has a
    ''' job of its name, it is refused and stays.
    ''' </summary>
    <Fact>
    Public Sub DragAndDropMovesAJobToAnotherCategory()
        Using Session As New MainWindowSession
            Dim Job As DataDataSet.JobsRow = Session.DemoJob
            Dim Home As Integer = Job.CategoryID
            Dim Archive = SharedCode.AppDataSet.JobCategories.AddJobCategoriesRow("Archive")
            Session.Main.SyncTreeNodes()
            Drag(Session, "Job_" & Job.JobID, "Cat_" & Archive.CategoryID)

            Assert.Equal(Archive.CategoryID, Session.SavedData.Jobs.Single.CategoryID)
            Assert.Equal("Cat_" & Archive.CategoryID, Session.Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Parent.Key)

            Dim Namesake = SharedCode.AppDataSet.Jobs.NewJobsRow
            Namesake.JobName = Job.JobName
            Namesake.CategoryID = Home
            SharedCode.AppDataSet.Jobs.AddJobsRow(Namesake)
            Session.Main.SyncTreeNodes()
            Drag(Session, "Job_" & Job.JobID, "Cat_" & Home)

            Assert.Equal({"Category ""Demo Jobs"" already contains as job called ""Customers to CSV"""}, Session.Messages)
            Assert.Equal(Archive.CategoryID, Job.CategoryID)
            Assert.Equal("Cat_" & Archive.CategoryID, Session.Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Parent.Key)
        End Using
    End Sub

    ''' <summary>
    ''' Export Job writes the job to a .sejob file without this machine's category and connections;
    ''' Import Job reads it into the selected category as a copy with its tables and fields, the one
    ''' Sage connection given.
    ''' </summary>
    <Fact>
    Public Sub ExportJobWritesASejobFileThatImportJobReadsBack()
        Using Session As New MainWindowSession
            Dim JobFile As String = Path.Combine(Session.Work, "Customers.sejob")
            Session.SelectNode("Job_" & Session.DemoJob.JobID)
            Session.WhenFileDialog(JobFile)
            Session.ClickTool("ExportJob")

            Dim Exported As New DataDataSet
            Exported.ReadXml(JobFile)
            Assert.Equal("Customers to CSV", Exported.Jobs.Single.JobName)
            Assert.Equal(0, Exported.Jobs.Single.SageConnectionID)
            Assert.Empty(Exported.JobCategories)
            Assert.Empty(Exported.SageConnections)
            Assert.Equal(2, Exported.FieldMapping.Count)

            Session.SelectNode("Cat_" & Session.DemoJob.CategoryID)
            Session.WhenFileDialog(JobFile)
            Session.ClickTool("ImportJob")

            Dim Imported = Session.SavedData.Jobs.Single(Function(J) J.JobName = "Customers to CSV (2)")
            Assert.Equal(Session.DemoJob.CategoryID, Imported.CategoryID)
            Assert.Equal(Session.DemoJob.SageConnectionID, Imported.SageConnectionID)
            Assert.Equal({"ACCOUNT_REF", "NAME"}, Imported.GetTableMappingRows.Single.GetFieldMappingRows.Select(Function(F) F.FieldName))
            Assert.NotNull(Session.Main.TreeView1.GetNodeByKey("Job_" & Imported.JobID))
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' A .sejob path on the command line (as Explorer opens one) asks, then imports the job into a
    ''' new category "Imported"; the program run out of process with its own data folder.
    ''' </summary>
    <Fact>
    Public Sub ASejobFileOnTheCommandLineIsImportedIntoImported()
        Dim Work As String = NewWorkFolder()
        Dim ProgramFolder As String = CopyProgram()
        Dim DataHome As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Try
            Dim Job As DataDataSet = UseDemoDataFile(Work)
            Job.Tables.Remove("SageConnections")
            ' A path relative to the program's folder: the program takes a first argument that
            ' starts with "/" for a switch, as an absolute path on Linux does.
            Directory.CreateDirectory(Path.Combine(ProgramFolder, "My Jobs"))
            Job.WriteXml(Path.Combine(ProgramFolder, "My Jobs", "Customers.sejob"))
            Dim DataFile As String = Path.Combine(Work, "data", "NorvaTor", "Sage Exporter", "Data.xml")

            ' The program runs on (it has no Exit to click while its start asks) until the job is
            ' saved, then it is stopped.
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Work, "data"))
            Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(ProgramFolder, "ProgramRunner.exe") & """ --trial-license --answer=Yes """ & Path.Combine(ProgramFolder, "GarnoRa.exe") & """ My Jobs/Customers.sejob") With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = ProgramFolder}
            Using Program As Process = Process.Start(Start)
                Try
                    Dim Asked = Program.StandardOutput.ReadLineAsync
                    Assert.True(Asked.Wait(60000))
                    Assert.Equal("Are you sure you want to import this job?", Asked.Result)
                    For Wait As Integer = 1 To 100
                        If File.Exists(DataFile) Then Exit For
                        Threading.Thread.Sleep(100)
                    Next
                    Threading.Thread.Sleep(500)
                Finally
                    If Not Program.HasExited Then Program.Kill()
                End Try
            End Using
            Dim Saved As New DataDataSet
            Saved.ReadXml(DataFile)
            Assert.Equal("Imported", Saved.JobCategories.Single.CategoryName)
            Assert.Equal("Customers to CSV", Saved.Jobs.Single.JobName)
            Assert.Equal(Saved.JobCategories.Single.CategoryID, Saved.Jobs.Single.CategoryID)
            Assert.Equal(2, Saved.FieldMapping.Count)
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", DataHome)
            Directory.Delete(ProgramFolder, True)
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>Backup zips the data file; Restore puts it back over later changes and reloads the tree.</summary>
    <Fact>
    Public Sub RestoreBringsBackWhatBackupSaved()
        Using Session As New MainWindowSession
            Dim BackupFile As String = Path.Combine(Session.Work, "Jobs.bak")
            Session.WhenFileDialog(BackupFile)
            Session.ClickTool("Backup")
            Using Archive As New IO.Compression.ZipArchive(File.OpenRead(BackupFile))
                Assert.Equal({"Data.xml"}, Archive.Entries.Select(Function(E) E.FullName))
            End Using

            Session.SelectNode("Job_" & Session.DemoJob.JobID)
            Session.ClickContextTool("CopyJob")
            Assert.Equal(2, Session.SavedData.Jobs.Count)

            Session.WhenFileDialog(BackupFile)
            Session.ClickTool("Restore")

            Assert.Equal({"Customers to CSV"}, Session.SavedData.Jobs.Select(Function(J) J.JobName))
            Assert.Equal({"Customers to CSV"}, SharedCode.AppDataSet.Jobs.Select(Function(J) J.JobName))
            Assert.Equal(1, Session.Main.TreeView1.Nodes(0).Nodes.Count)
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The job details page's check boxes (page script calls Form1's Toggle methods): each change is
    ''' saved; a disabled job is struck through in the tree and stays selected.
    ''' </summary>
    <Fact>
    Public Sub TheDetailsPageTogglesAreSaved()
        Using Session As New MainWindowSession
            Dim Job As DataDataSet.JobsRow = Session.DemoJob
            Dim Table As DataDataSet.TableMappingRow = Job.GetTableMappingRows.Single
            Session.SelectNode("Job_" & Job.JobID)
            Session.Run(
                Sub()
                    Session.Main.ToggleJobEnabled(Job.JobID, False)
                    Session.Main.ToggleJobPreview(Job.JobID, True)
                    Session.Main.TogglePublishNewUpdatedImagesOnly(Job.JobID, True)
                    Session.Main.ToggleRestrictImagesWithWebPublish(Job.JobID, True)
                    Session.Main.ToggleTableEnabled(Table.TableMappingID, False)
                    Session.Main.ToggleExportUpdatedDataOnly(Table.TableMappingID, True)
                End Sub)

            Dim Saved As DataDataSet.JobsRow = Session.SavedData.Jobs.Single
            Assert.Equal({False, True, True, True}, {Saved.JobEnabled, Saved.ShowExportPreview, Saved.PublishNewUpdatedImagesOnly, Saved.RestrictImagesWithWebPublishFlag})
            Assert.Equal({False, True}, {Saved.GetTableMappingRows.Single.IsEnabled, Saved.GetTableMappingRows.Single.ExportUpdatedDataOnly})
            Dim Node = Session.Main.TreeView1.GetNodeByKey("Job_" & Job.JobID)
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, Node.Override.NodeAppearance.FontData.Strikeout)
            Assert.True(Node.Selected)
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Export shows the job in the progress grid ("Demo Jobs - Customers to CSV"); its Cancel
    ''' button, pressed while the job loads, stops it (no file, LastExported kept) and is disabled.
    ''' </summary>
    <Fact>
    Public Sub CancelInTheProgressGridStopsARunningJob()
        Using Session As New MainWindowSession
            Dim Job As DataDataSet.JobsRow = Session.DemoJob
            Dim Seen As New List(Of String)
            Dim Pressed As Boolean
            Dim Press As DataColumnChangeEventHandler =
                Sub(sender, e)
                    If Pressed OrElse e.Column.ColumnName <> "Text" OrElse Not CStr(e.ProposedValue).StartsWith("Loading") Then Return
                    Pressed = True
                    ' Pressed while the export lets the window handle the user's input.
                    Session.Main.BeginInvoke(New Action(
                        Sub()
                            Dim Row As UltraGridRow = Session.Main.UltraGrid1.Rows(0)
                            Seen.Add(Row.Cells("JobID").Text)
                            UserActions.ClickCell(Session.Main.UltraGrid1, Row, "CancelJob", True)
                            Seen.Add(Row.Cells("Text").Text)
                            Seen.Add(Row.Cells("CancelJob").Activation.ToString)
                        End Sub))
                End Sub
            AddHandler SharedCode.JobMonitor.Progress.ColumnChanging, Press
            Try
                Session.SelectNode("Job_" & Job.JobID)
                Session.ClickTool("Export")
            Finally
                RemoveHandler SharedCode.JobMonitor.Progress.ColumnChanging, Press
            End Try

            Assert.Equal({"Demo Jobs - Customers to CSV", "Cancel Pending...", "Disabled"}, Seen)
            Assert.Empty(Directory.GetFiles(Session.Work, "*.csv"))
            Assert.Equal("Never", Job.LastExported)
            Assert.Equal(0, SharedCode.JobMonitor.Progress.Count)
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>Drags the node of one key onto the node of another: the press selects it, the drop lands on the other's middle.</summary>
    Private Sub Drag(ByVal Session As MainWindowSession, ByVal FromKey As String, ByVal ToKey As String)
        Dim View As TreeView = Session.Main.TreeView1.Controls.OfType(Of TreeView).Single
        Session.SelectNode(FromKey)
        Dim Target As Drawing.Rectangle = View.Nodes.Find(ToKey, True).Single.Bounds
        Dim Point As Drawing.Point = View.PointToScreen(New Drawing.Point(Target.Left + Target.Width \ 2, Target.Top + Target.Height \ 2))
        Dim Dragged As New DataObject(Session.Main.TreeView1.GetNodeByKey(FromKey))
        Session.Run(
            Sub()
                UserActions.Raise(View, "OnDragOver", New DragEventArgs(Dragged, 1, Point.X, Point.Y, DragDropEffects.All, DragDropEffects.None))
                UserActions.Raise(View, "OnDragDrop", New DragEventArgs(Dragged, 1, Point.X, Point.Y, DragDropEffects.All, DragDropEffects.Move))
            End Sub)
    End Sub

    Private Function ErrorLogFile(ByVal JobID As Integer) As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor\Sage Exporter\Error Logs\" & JobID & ".xml")
    End Function

End Class
