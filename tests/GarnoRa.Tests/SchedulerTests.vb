Imports System.Windows.Forms

Public Class SchedulerTests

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

    ''' <summary>A scheduled run passes the same licence check as the start: without one nothing is exported.</summary>
    <Fact>
    Public Sub AScheduledRunWithoutALicenceExportsNothing()
        Dim Work As String = NewWorkFolder()
        ThreeCsvJobs(Work)
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunScheduled(ProgramFolder, Work, {}, "/S:ALL")
            Assert.Equal({"Sage Exporter has no valid licence on this computer, so it cannot start."}, Messages)
            Assert.Empty(CsvFiles(Work))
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
