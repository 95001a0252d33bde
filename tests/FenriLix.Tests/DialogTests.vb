Imports FenriLix

''' <summary>The dialogs of the product importer, each opened from its main window as a user would.</summary>
Public Class DialogTests

    ''' <summary>
    ''' Sage connections: New finds the demo company and fills the company list; OK tests every
    ''' connection, refuses a path that does not exist, and saves the connections once all pass.
    ''' </summary>
    <Fact>
    Public Sub SageConnectionsFindTheDemoCompanyAndRefuseABadPath()
        Using Session As New ProgramSession
            Session.Show()
            Session.WhenOpen(Of SageConnections)(
                Sub(f)
                    ProgramSession.ClickOn(f, "UltraButton1")
                    ' Mono's CurrencyManager does not show a changed row in its bound boxes as .NET's
                    ' does; this is what .NET shows after New.
                    ShowCurrentRow(f)
                    f.FillSageCompanyPaths()
                    Assert.EndsWith("Demodata\Accdata", f.TxtSagePath.Text)
                    Assert.Equal("Stationery & Computer Mart UK", CType(f.LstSageCompanys.DataSource, DataTable).Rows(0)("CompanyName"))
                    ProgramSession.ClickOn(f, "UltraButton1")
                    AppDataSet.SageConnections(1).SageAccDataPath = Path.Combine(Session.Work, "missing")
                    ShowCurrentRow(f)
                    ProgramSession.ClickOn(f, "Button2")
                    Assert.StartsWith("The path to Sage Accounts data does not exist", Session.Messages.Last)
                    Assert.True(f.Visible)
                    AppDataSet.SageConnections(1).SageAccDataPath = AppDataSet.SageConnections(0).SageAccDataPath
                    ShowCurrentRow(f)
                    ProgramSession.ClickOn(f, "Button2")
                End Sub)
            Session.Click(Session.Main.SageConnectionsToolStripMenuItem)

            AppDataSet = New DataDataSet
            LoadData()
            Assert.Equal(2, AppDataSet.SageConnections.Count)
        End Using
    End Sub

    ''' <summary>The demo job: a job and a connection to the newest Sage demo data, saved at once.</summary>
    <Fact>
    Public Sub CreateDemoJobAddsTheJobForTheDemoCompany()
        Using Session As New ProgramSession
            Session.Show()
            Session.Click(Session.Main.CreateDemoJobToolStripMenuItem)

            AppDataSet = New DataDataSet
            LoadData()
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs.Single
            Assert.Equal("Demo Job", Job.JobName)
            Assert.Equal(30, Job.SageVersion)
            Assert.StartsWith("Stationery & Computer Mart UK", GetSageConnectionInfo(CStr(Job.SageConnectionID)).SageCompany)
            Assert.Single(Job.GetProductDefaultsRows)
        End Using
    End Sub

    ''' <summary>Reads the current row into every bound box of the window.</summary>
    Private Shared Sub ShowCurrentRow(ByVal Window As Control)
        For Each Box As Control In Window.Controls
            For Each Bound As Binding In Box.DataBindings
                Bound.ReadValue()
            Next
            ShowCurrentRow(Box)
        Next
    End Sub

End Class
