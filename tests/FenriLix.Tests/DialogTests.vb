Imports FenriLix

''' <summary>The dialogs of the product importer, each opened from its main window as a user would.</summary>
Public Class DialogTests

    ''' <summary>
    ''' Sage connections: New finds the demo company and fills the company list, and Delete removes
    ''' the new connection; a company picked from another folder's list is saved once OK has tested
    ''' every connection: while one fails (its folder gone, or a Sage folder that does not exist
    ''' typed) the dialog stays open. A New after the pick takes the demo company's name.
    ''' </summary>
    <Fact>
    Public Sub SageConnectionsFindTheDemoCompanyAndRefuseABadPath()
        Using Session As New ProgramSession(Trial:=False)
            Session.AddDemoCompany()
            SaveData()
            Dim Company As String = Path.Combine(Session.Work, "Other", "Demodata", "Accdata")
            Directory.CreateDirectory(Company)
            ProgramSession.Query(Company, "UPDATE SETUP SET COMPANY_NAME = ?", "Other Company")
            Session.Show()
            Session.WhenOpen(Of SageConnections)(
                Sub(f)
                    ProgramSession.ClickOn(f, "UltraButton1")
                    Assert.EndsWith("Demodata\Accdata", f.TxtSagePath.Text)
                    Assert.Equal("Stationery & Computer Mart UK", CType(f.LstSageCompanys.DataSource, DataTable).Rows(0)("CompanyName"))
                    Session.Answer("Yes")
                    ProgramSession.ClickOn(f, "UltraButton2")
                    Assert.Equal(1, f.UltraGrid1.Rows.Count)

                    ProgramSession.ClickOn(f, "UltraButton1")
                    TypeInto(f.SagePath, Path.Combine(Session.Work, "Other"))
                    ClickListItem(f.LstSageCompanys, 0)
                    Directory.Move(Company, Company & "~")
                    ProgramSession.ClickOn(f, "Button2")
                    Assert.StartsWith("The path to Sage Accounts data does not exist", Session.Messages.Last)
                    Assert.True(f.Visible)
                    Directory.Move(Company & "~", Company)

                    ProgramSession.ClickOn(f, "UltraButton1")
                    Assert.Equal("Stationery & Computer Mart UK", f.UltraGrid1.ActiveRow.Cells("SageCompany").Value)
                    Dim SageFolder As String = f.SagePath.Text
                    TypeInto(f.SagePath, Path.Combine(Session.Work, "Missing"))
                    ProgramSession.ClickOn(f, "Button2")
                    Assert.StartsWith("The path to Sage Accounts data is not defined", Session.Messages.Last)
                    Assert.True(f.Visible)
                    TypeInto(f.SagePath, SageFolder)
                    ClickListItem(f.LstSageCompanys, 0)
                    ProgramSession.ClickOn(f, "Button2")
                End Sub)
            Session.Click(Session.Main.SageConnectionsToolStripMenuItem)

            AppDataSet = New DataDataSet
            LoadData()
            Assert.Equal(Company, AppDataSet.SageConnections(1).SageAccDataPath)
            Assert.Equal({"Stationery & Computer Mart UK", "Other Company", "Stationery & Computer Mart UK"}, AppDataSet.SageConnections.Select(Function(C) C.SageCompany))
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
    ''' New job, Add and update, made after the demo job: the start page leads to the defaults page,
    ''' whose Sage lists are read from the demo company (WaitingOnSage into the DataCache), then the
    ''' custom defaults grid and Finish; the job is saved with what was entered and its product
    ''' defaults, and the demo job stays as it was. Edit Job then opens the job picked in the list.
    ''' </summary>
    <Fact>
    Public Sub JobWizardMakesAnAddAndUpdateJob()
        Using Session As New ProgramSession
            Dim Company As DataDataSet.SageConnectionsRow = Session.AddDemoCompany()
            SaveData()
            Session.Show()
            Session.Click(Session.Main.CreateDemoJobToolStripMenuItem)
            Dim FillAndFinish =
                Sub(f As JobWizard, Name As String)
                    TypeInto(f.JobName, Name)
                    f.LstSageConnections.Value = Company.SageConnectionID
                    Leave(f.LstSageConnections)
                    f.UltraComboEditor1.Value = AddUpdateRule.AddAndUpdate
                    Leave(f.UltraComboEditor1)
                    f.UltraComboEditor3.Value = "STOCK_CODE"
                    Leave(f.UltraComboEditor3)
                    ProgramSession.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardDefaults, f.Wizard1.Page)
                    Assert.Contains("Paper Products", CType(f.CategoryUltraComboEditor.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(R) CStr(R("NAME"))))
                    Assert.NotNull(SageDataCache.GetTable(Company.SageAccDataPath, "TaxCodes"))
                    ProgramSession.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardCustomDefaults, f.Wizard1.Page)
                    ProgramSession.ClickOn(f, "BtnNext")
                    ProgramSession.ClickOn(f, "BtnNext")
                End Sub
            Session.WhenOpen(Of JobWizard)(Sub(f) FillAndFinish(f, "Products"))
            Session.Click(Session.Main.NewJobToolStripMenuItem)
            Session.Main.JobsListBox.SelectedIndex = 1
            Session.WhenOpen(Of JobWizard)(
                Sub(f)
                    Assert.Equal("Products", f.JobName.Text)
                    FillAndFinish(f, "Stock")
                End Sub)
            Session.Click(Session.Main.EditJobToolStripMenuItem)

            AppDataSet = New DataDataSet
            LoadData()
            Assert.Equal({"Demo Job", "Stock"}, AppDataSet.Jobs.Select(Function(J) J.JobName))
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(1)
            Assert.Equal(AddUpdateRule.AddAndUpdate, CType(Job.AddUpdateRule, AddUpdateRule))
            Assert.Single(Job.GetProductDefaultsRows)
            Assert.NotEqual(Company.SageConnectionID, AppDataSet.Jobs(0).SageConnectionID)
        End Using
    End Sub

    ''' <summary>
    ''' Update only needs no new-product defaults: Next goes from the start page straight to the
    ''' finish page and Back straight back; Cancel drops the new job. An empty name holds Next.
    ''' </summary>
    <Fact>
    Public Sub JobWizardUpdateOnlySkipsTheDefaults()
        Using Session As New ProgramSession
            Dim Company As DataDataSet.SageConnectionsRow = Session.AddDemoCompany()
            SaveData()
            Session.Show()
            Session.WhenOpen(Of JobWizard)(
                Sub(f)
                    f.JobName.Text = ""
                    f.LstSageConnections.Value = Company.SageConnectionID
                    f.UltraComboEditor1.Value = AddUpdateRule.UpdateOnly
                    f.UltraComboEditor3.Value = "STOCK_CODE"
                    ProgramSession.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardStart, f.Wizard1.Page)
                    f.JobName.Text = "Prices"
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
    ''' Leaves a box, as a user moves on from it: it is validated and its bindings write its value
    ''' into the row (Mono does not validate a box whose value a test sets).
    ''' </summary>
    Private Shared Sub Leave(ByVal Box As Control)
        Dim Raise = Sub(Method As String, Args As EventArgs) GetType(Control).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {Args.GetType}, Nothing).Invoke(Box, {Args})
        Raise("OnValidating", New ComponentModel.CancelEventArgs)
        For Each Bound As Binding In Box.DataBindings
            Bound.WriteValue()
        Next
        Raise("OnValidated", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Clicks an item (by its position) in an editor's open list: the list selects it and then
    ''' commits the choice, as Windows Forms does for the user's click.
    ''' </summary>
    Private Shared Sub ClickListItem(ByVal Editor As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Index As Integer)
        Dim List As ComboBox = Editor.Controls.OfType(Of ComboBox).Single
        List.SelectedIndex = Index
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {EventArgs.Empty})
    End Sub

    ''' <summary>Types Text into a box and leaves it.</summary>
    Private Shared Sub TypeInto(ByVal Box As Control, ByVal Text As String)
        Box.Text = Text
        Leave(Box)
    End Sub

End Class
