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

    ''' <summary>
    ''' New job, Add and update: the start page leads to the defaults page, whose Sage lists are read
    ''' from the demo company (WaitingOnSage into the DataCache), then the custom defaults grid and
    ''' Finish; the job is saved with what was entered and its product defaults.
    ''' </summary>
    <Fact>
    Public Sub JobWizardMakesAnAddAndUpdateJob()
        Using Session As New ProgramSession
            Dim Company As DataDataSet.SageConnectionsRow = Session.AddDemoCompany()
            SaveData()
            Session.Show()
            Session.WhenOpen(Of JobWizard)(
                Sub(f)
                    f.JobName.Text = "Products"
                    f.LstSageConnections.Value = Company.SageConnectionID
                    f.UltraComboEditor1.Value = AddUpdateRule.AddAndUpdate
                    f.UltraComboEditor3.Value = "STOCK_CODE"
                    WriteBoxes(f)
                    ProgramSession.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardDefaults, f.Wizard1.Page)
                    Assert.Contains("Paper Products", CType(f.CategoryUltraComboEditor.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(R) CStr(R("NAME"))))
                    Assert.NotNull(SageDataCache.GetTable(Company.SageAccDataPath, "TaxCodes"))
                    ProgramSession.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardCustomDefaults, f.Wizard1.Page)
                    ProgramSession.ClickOn(f, "BtnNext")
                    ProgramSession.ClickOn(f, "BtnNext")
                End Sub)
            Session.Click(Session.Main.NewJobToolStripMenuItem)

            AppDataSet = New DataDataSet
            LoadData()
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs.Single
            Assert.Equal("Products", Job.JobName)
            Assert.Equal(AddUpdateRule.AddAndUpdate, CType(Job.AddUpdateRule, AddUpdateRule))
            Assert.Single(Job.GetProductDefaultsRows)
        End Using
    End Sub

    ''' <summary>
    ''' Update only needs no new-product defaults: Next goes from the start page straight to the
    ''' finish page and Back straight back; Cancel drops the new job.
    ''' </summary>
    <Fact>
    Public Sub JobWizardUpdateOnlySkipsTheDefaults()
        Using Session As New ProgramSession
            Dim Company As DataDataSet.SageConnectionsRow = Session.AddDemoCompany()
            SaveData()
            Session.Show()
            Session.WhenOpen(Of JobWizard)(
                Sub(f)
                    f.JobName.Text = "Prices"
                    f.LstSageConnections.Value = Company.SageConnectionID
                    f.UltraComboEditor1.Value = AddUpdateRule.UpdateOnly
                    f.UltraComboEditor3.Value = "STOCK_CODE"
                    ProgramSession.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardFinish, f.Wizard1.Page)
                    ProgramSession.ClickOn(f, "BtnBack")
                    Assert.Same(f.WizardStart, f.Wizard1.Page)
                    ProgramSession.ClickOn(f, "BtnCancel")
                End Sub)
            Session.Click(Session.Main.NewJobToolStripMenuItem)

            Assert.Empty(AppDataSet.Jobs)
        End Using
    End Sub

    ''' <summary>About: the licence's owner, serial and subscription end.</summary>
    <Fact>
    Public Sub AboutShowsTheLicence()
        Using Session As New ProgramSession(Trial:=False)
            Session.Show()
            Session.WhenOpen(Of AboutBox1)(
                Sub(f)
                    Assert.Equal("Name: Test User", f.LblRegisteredToName.Text)
                    Assert.Equal("Company: Test Company", f.LblRegisteredToCompany.Text)
                    Assert.Equal("Serial: PI-1234", f.LblRegisteredToSerial.Text)
                    Assert.Equal("Subscription Expires: " & Date.Today.AddDays(200).ToShortDateString, f.LblSubscription.Text)
                    Assert.False(f.BtnRegister.Visible)
                    ProgramSession.ClickOn(f, "OKButton")
                End Sub)
            Session.Click(Session.Main.AboutToolStripMenuItem)
        End Using
    End Sub

    ''' <summary>Preferences: what the user sets is in My.Settings, and OK saves it for the next start.</summary>
    <Fact>
    Public Sub PreferencesAreSavedOnOK()
        Using Session As New ProgramSession
            Session.Show()
            Session.WhenOpen(Of Preferences)(
                Sub(f)
                    f.ChkUseProxy.Checked = True
                    Assert.True(f.PanelProxySettings.Enabled)
                    f.TextBox1.Text = "proxy.test"
                    f.TabControl1.SelectedTab = f.TabControl1.Tabs("History")
                    f.UltraTextEditor1.Text = Session.Work
                    ProgramSession.ClickOn(f, "Button2")
                End Sub)
            Session.Click(Session.Main.PreferencesToolStripMenuItem)

            FenriLix.My.MySettings.Default.Reload()
            Assert.True(FenriLix.My.MySettings.Default.UseProxy)
            Assert.Equal("proxy.test", FenriLix.My.MySettings.Default.ProxyAddress)
            Assert.Equal(Session.Work, FenriLix.My.MySettings.Default.HistoryLogsPath)
            ' Settings left at their defaults keep them.
            Assert.Equal("PI", FenriLix.My.MySettings.Default.LiveUpdateKey)
        End Using
    End Sub

    ''' <summary>Transfer licence: the licensing stand-in refuses to release the licence; the program goes on.</summary>
    <Fact>
    Public Sub TransferLicenseIsRefused()
        Using Session As New ProgramSession(Trial:=False)
            Session.Show()
            Session.WhenOpen(Of TransferLicense)(
                Sub(f)
                    ProgramSession.ClickOn(f, "BtnTransfer")
                    Assert.True(f.BtnTransfer.Enabled)
                    ProgramSession.ClickOn(f, "UltraButton3")
                End Sub)
            Session.Click(Session.Main.TransferLicenseToolStripMenuItem)

            Assert.StartsWith("Deactivation was refused", Session.Messages.Single)
            Assert.True(Session.Main.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' The subscription reminder at the start: the subscription service (the stand-in) knows no paid
    ''' subscription for the licence, so the status says it has expired.
    ''' </summary>
    <Fact>
    Public Sub SubscriptionStatusShowsAnUnpaidSubscriptionAsExpired()
        Using Session As New ProgramSession(Trial:=False), Server As New ServiceStandIn(Session.Work)
            FenriLix.My.MySettings.Default("ProductImporter_SubscriptionService_SubscriptionService") = Server.Url & "SubscriptionService.asmx"
            Dim Status As String = ""
            Session.WhenOpen(Of SubscriptionStatus)(
                Sub(f)
                    Status = f.Label4.Text
                    ProgramSession.ClickOn(f, "UltraButton1")
                End Sub)
            Session.Show()

            Assert.StartsWith("Your subscription has expired", Status)
        End Using
    End Sub

    ''' <summary>
    ''' Writes every bound box of the window into its row, as leaving each box does for a user (Mono
    ''' does not validate a box whose text a test sets).
    ''' </summary>
    Private Shared Sub WriteBoxes(ByVal Window As Control)
        For Each Box As Control In Window.Controls
            For Each Bound As Binding In Box.DataBindings
                Bound.WriteValue()
            Next
            WriteBoxes(Box)
        Next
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
