Imports System.Windows.Forms

Public Class StartTests

    ''' <summary>
    ''' Started as a user starts it, the program asks the licensing stand-in for its licence, gets
    ''' none, says so and ends without opening the main window.
    ''' </summary>
    <Fact>
    Public Sub WithoutALicenceTheProgramSaysSoAndEnds()
        Dim ProgramFolder As String = CopyProgram()
        Try
            Dim Messages() As String = RunProgram(ProgramFolder, {})
            Assert.Equal({"Sage Exporter has no valid licence on this computer, so it cannot start."}, Messages)
        Finally
            Directory.Delete(ProgramFolder, True)
        End Try
    End Sub

    ''' <summary>
    ''' With a licence handed over by the test, the main window loads the data file, builds the
    ''' category/job tree and, when the job is selected, shows the job's details page.
    ''' </summary>
    <Fact>
    Public Sub WithALicenceTheMainWindowShowsTheJobsAndAJobsDetails()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Dim Data = UseDemoDataFile(Work)
        Using Boxes As New MessageBoxAnswerer
            Dim Main As GarnoRa.Form1 = NewMainWindow()
            Try
                Main.Show()
                Application.DoEvents()
                Assert.Equal("NorvaTor Sage Exporter: Subscription Expires on " & Date.Today.AddYears(1).ToShortDateString, Main.Text)
                Assert.Contains("Build " & GetType(GarnoRa.Form1).Assembly.GetName.Version.ToString, Main.WebBrowser1.DocumentText)

                Dim CategoryNode = Main.TreeView1.GetNodeByKey("Cat_" & Data.JobCategories(0).CategoryID)
                Assert.Equal("Demo Jobs", CategoryNode.Text)
                Dim JobNode = Main.TreeView1.GetNodeByKey("Job_" & Data.Jobs(0).JobID)
                Assert.Equal("Customers to CSV", JobNode.Text)
                Assert.Same(CategoryNode, JobNode.Parent)

                JobNode.Selected = True
                Application.DoEvents()
                Assert.Equal(Data.Jobs(0).JobID, GarnoRa.SharedCode.ActiveJob.JobID)
                Assert.True(Main.UltraTabControl1.Tabs("JobDetails").Visible)
                Dim Html As String = Main.WebBrowser2.DocumentText
                Assert.Contains("<h1>Customers to CSV</h1>", Html)
                Assert.Contains("Stationery &amp; Computer Mart UK", Html)
                Assert.Contains("<td>Customers</td>", Html)
                Assert.Contains("window.external.EditFieldMapping(" & Data.TableMapping(0).TableMappingID & ")", Html)
                Assert.DoesNotContain("[", Html)
            Finally
                Main.Close()
                Main.Dispose()
            End Try
            Assert.Empty(Boxes.Texts)
        End Using
        Directory.Delete(Work, True)
    End Sub

End Class
