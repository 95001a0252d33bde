Imports System.Windows.Forms

Public Class SchedulerTests

    ''' <summary>
    ''' Tools > Scheduler: the job tree shows the main window's categories and jobs under "Jobs" (the
    ''' main window keeps its own); New (account, name, the task's properties) makes a task that runs
    ''' this program; ticking a job writes /S:<JobID> to its command line, "All Jobs" /S:ALL; a
    ''' double click on the task opens its properties; Remove deletes it. Picking another task, which
    ''' runs one job, after it shows that job ticked and keeps its command line and account. The
    ''' password is saved encrypted and fills the box when the Scheduler opens again.
    ''' </summary>
    <Fact>
    Public Sub ATaskMadeInTheSchedulerRunsTheTickedJobs()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Dim JobID As Integer = UseDemoDataFile(Work).Jobs(0).JobID
        Dim TaskName As String = "Exports " & Guid.NewGuid.ToString("N")
        Dim Tasks As New Edanmo.TaskScheduler.TaskCollection
        Dim OneJob As Edanmo.TaskScheduler.Task = Tasks.Add(TaskName & " one job", "")
        OneJob.ApplicationName = Application.ExecutablePath
        OneJob.CommandLine = "/S:" & JobID
        OneJob.SetAccountInfo("OTHER\someone", "")
        OneJob.Save()
        Dim JobTree As String = Nothing, CommandLines As New List(Of String), Properties As New List(Of String)
        Dim Main As GarnoRa.Form1 = NewMainWindow()
        Try
            Main.Show()
            Application.DoEvents()
            Dim User As New UserActions
            User.WhenOpen(Of GarnoRa.Scheduler)(
                Sub(Sc)
                    JobTree = TreeText(Sc.TreeJobs.Nodes)
                    Sc.TxtPassword.Text = "secret"
                    Sc.TxtConfirnPassword.Text = "secret"
                    Sc.Button1.PerformClick()
                    CommandLines.Add(Tasks(TaskName).ApplicationName)
                    CommandLines.Add(Tasks(TaskName).CommandLine)
                    Sc.TreeJobs.GetNodeByKey("Job_" & JobID).CheckedState = CheckState.Checked
                    CommandLines.Add(Tasks(TaskName).CommandLine)
                    Sc.UltraOptionSet1.CheckedIndex = 0
                    CommandLines.Add(Tasks(TaskName).CommandLine)
                    Sc.UltraTree1.GetNodeByKey(OneJob.Name).Selected = True
                    CommandLines.Add(Sc.TreeJobs.GetNodeByKey("Job_" & JobID).CheckedState.ToString & " " & Tasks(OneJob.Name).CommandLine & " " & Tasks(OneJob.Name).GetAccountInfo)
                    Sc.UltraTree1.GetNodeByKey(TaskName).Selected = True
                    UserActions.Raise(Sc.UltraTree1, "OnDoubleClick", EventArgs.Empty)
                    Sc.Button3.PerformClick()
                    Sc.OK_Button.PerformClick()
                End Sub)
            User.WhenOpen("New Task",
                Sub(F)
                    F.Controls.OfType(Of TextBox)().Single.Text = TaskName
                    F.AcceptButton.PerformClick()
                End Sub)
            User.WhenOpen("TaskProperties", Sub(F) F.AcceptButton.PerformClick())
            User.WhenOpen("TaskProperties",
                Sub(F)
                    Properties.AddRange(F.Controls.OfType(Of TextBox).Select(Function(T) T.Text))
                    F.CancelButton.PerformClick()
                End Sub)
            User.Answer(DialogResult.Yes)
            User.Run(Sub() UserActions.ClickTool(Main, "Scheduler"))
            Assert.Equal({"Are you sure you want to remove """ & TaskName & """?"}, User.Messages)
            Assert.Equal("Demo Jobs(Customers to CSV)", TreeText(Main.TreeView1.Nodes))
            Assert.NotEqual("secret", GarnoRa.My.MySettings.Default.SchedulerPass)
            User.WhenOpen(Of GarnoRa.Scheduler)(
                Sub(Sc)
                    Properties.Add(Sc.TxtPassword.Text)
                    Sc.OK_Button.PerformClick()
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "Scheduler"))
        Finally
            Main.Close()
            Main.Dispose()
            Tasks.Remove(OneJob.Name)
        End Try
        Assert.Equal("Jobs(Demo Jobs(Customers to CSV))", JobTree)
        Assert.Equal({Application.ExecutablePath, "/S:", "/S:" & JobID, "/S:ALL", "Checked /S:" & JobID & " OTHER\someone"}, CommandLines)
        Assert.Equal({Application.ExecutablePath, "/S:ALL", "Sage Exporter Task", "secret"}, Properties)
        Assert.DoesNotContain(TaskName, Tasks.Cast(Of String))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>The nodes' texts, each followed by its children's in brackets.</summary>
    Private Shared Function TreeText(ByVal Nodes As Infragistics.Win.UltraWinTree.TreeNodesCollection) As String
        Return String.Join(",", Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Select(Function(N) N.Text & If(N.Nodes.Count > 0, "(" & TreeText(N.Nodes) & ")", "")))
    End Function

    ''' <summary>
    ''' A scheduled run (the program started with /S:<JobID>,<JobID>, as a task the Scheduler made)
    ''' exports the listed jobs, and only those, without a window, and ends.
    ''' </summary>
    <Fact>
    Public Sub AScheduledRunExportsTheListedJobsOnly()
        Dim Work As String = NewWorkFolder()
        Dim Jobs = ThreeCsvJobs(Work)
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunScheduled(ProgramFolder, Work, {"--trial-license"}, "/S:" & Jobs(0).JobID & "," & Jobs(2).JobID)
            Assert.Empty(Messages)
            Assert.Equal({"Demo Jobs-First-SALES_LEDGER.csv", "Demo Jobs-Third-SALES_LEDGER.csv"}, CsvFiles(Work))
            Assert.StartsWith("ACCOUNT_REF,NAME" & vbCrLf & "HOL001,Holt Office Supplies" & vbCrLf, File.ReadAllText(Path.Combine(Work, "Demo Jobs-First-SALES_LEDGER.csv")))
        Finally
            Directory.Delete(ProgramFolder, True)
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>/S:ALL exports every enabled job; a disabled job is left out.</summary>
    <Fact>
    Public Sub AScheduledRunOfAllExportsEveryEnabledJob()
        Dim Work As String = NewWorkFolder()
        Dim Jobs = ThreeCsvJobs(Work)
        Jobs(1).JobEnabled = False
        Jobs(1).Table.DataSet.WriteXml(Path.Combine(Work, "Data.xml"))
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunScheduled(ProgramFolder, Work, {"--trial-license"}, "/S:ALL")
            Assert.Empty(Messages)
            Assert.Equal({"Demo Jobs-First-SALES_LEDGER.csv", "Demo Jobs-Third-SALES_LEDGER.csv"}, CsvFiles(Work))
        Finally
            Directory.Delete(ProgramFolder, True)
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>
    ''' The demo data file in Folder with its job renamed "First" and two copies of it, "Second"
    ''' and "Third", all writing their CSV files into Folder.
    ''' </summary>
    Private Function ThreeCsvJobs(ByVal Folder As String) As GarnoRa.DataDataSet.JobsRow()
        Dim Data = UseDemoDataFile(Folder)
        Dim First = Data.Jobs(0)
        First.JobName = "First"
        For Each Name As String In {"Second", "Third"}
            Dim Values() As Object = First.ItemArray
            Values(Data.Jobs.JobIDColumn.Ordinal) = Nothing
            Dim Job = Data.Jobs.NewJobsRow
            Job.ItemArray = Values
            Job.JobName = Name
            Data.Jobs.AddJobsRow(Job)
            For Each Table In Data.TableMapping.Where(Function(T) T.JobID = First.JobID).ToArray
                Dim TableValues() As Object = Table.ItemArray
                TableValues(Data.TableMapping.TableMappingIDColumn.Ordinal) = Nothing
                Dim NewTable = Data.TableMapping.NewTableMappingRow
                NewTable.ItemArray = TableValues
                NewTable.JobID = Job.JobID
                Data.TableMapping.AddTableMappingRow(NewTable)
                For Each Field In Data.FieldMapping.Where(Function(F) F.TableMappingID = Table.TableMappingID).ToArray
                    Dim FieldValues() As Object = Field.ItemArray
                    FieldValues(Data.FieldMapping.FieldMappingIDColumn.Ordinal) = Nothing
                    Dim NewField = Data.FieldMapping.NewFieldMappingRow
                    NewField.ItemArray = FieldValues
                    NewField.TableMappingID = NewTable.TableMappingID
                    Data.FieldMapping.AddFieldMappingRow(NewField)
                Next
            Next
        Next
        Data.WriteXml(Path.Combine(Folder, "Data.xml"))
        Return Data.Jobs.ToArray
    End Function

    ''' <summary>
    ''' Runs the copied program with ProgramRunner's Options and the argument, with user folders of
    ''' its own under Work (settings, and Work\Data.xml as the default data file). Returns the texts
    ''' of the message boxes it showed.
    ''' </summary>
    Private Function RunScheduled(ByVal ProgramFolder As String, ByVal Work As String, ByVal Options() As String, ByVal Argument As String) As String()
        Dim Names() As String = {"XDG_CONFIG_HOME", "XDG_DATA_HOME"}
        Dim Saved() As String = Names.Select(Function(N) Environment.GetEnvironmentVariable(N)).ToArray
        Try
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Work, "config"))
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Work, "data"))
            Dim DataFile As String = Path.Combine(Work, "data", "NorvaTor", "Sage Exporter", "Data.xml")
            Directory.CreateDirectory(Path.GetDirectoryName(DataFile))
            File.Copy(Path.Combine(Work, "Data.xml"), DataFile)
            Return RunProgram(ProgramFolder, Options, Argument)
        Finally
            For i As Integer = 0 To Names.Length - 1
                Environment.SetEnvironmentVariable(Names(i), Saved(i))
            Next
        End Try
    End Function

    Private Function CsvFiles(ByVal Folder As String) As String()
        Return Directory.GetFiles(Folder, "*.csv").Select(Function(F) Path.GetFileName(F)).OrderBy(Function(F) F).ToArray
    End Function

End Class
