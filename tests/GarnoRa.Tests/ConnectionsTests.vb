Imports System.Windows.Forms
Imports GarnoRa

''' <summary>
''' The connection editors (Sage companies, target databases, FTP servers), each opened from the
''' main window's Edit menu as a user opens it.
''' </summary>
Public Class ConnectionsTests

    ''' <summary>
    ''' Sage connections: New finds the demo company and lists the companies of its Sage folder; OK
    ''' tests every connection, keeps the dialog open while one fails (a path without a company),
    ''' and once all pass the main window saves them to the data file.
    ''' </summary>
    <Fact>
    Public Sub SageConnectionsFindTheDemoCompanyAndRefuseABadPath()
        Dim Work As String = NewWorkFolder()
        Dim Main As Form1 = OpenMain(Work)
        Try
            Dim User As New UserActions
            User.WhenOpen(Of SageConnections)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    ' What .NET shows after New (see ShowCurrentRow), and the company list it fills then.
                    UserActions.ShowCurrentRow(f)
                    f.FillSageCompanyPaths()
                    Dim Added As DataDataSet.SageConnectionsRow = AppDataSet.SageConnections(1)
                    ' The path is written the Windows way, as the program writes it.
                    Assert.Equal(DemoCompanyPath, Added.SageAccDataPath.Replace("\", "/"))
                    Assert.Equal("manager", Added.UserName)
                    Dim Companies As DataTable = CType(f.LstSageCompanys.DataSource, DataTable)
                    Assert.Equal("Stationery & Computer Mart UK", Companies.Rows(0)("CompanyName"))

                    UserActions.ClickOn(f, "UltraButton1")
                    AppDataSet.SageConnections(2).SageAccDataPath = Work
                    UserActions.ClickOn(f, "Button2")
                    Assert.True(f.Visible)
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    Assert.NotEqual("", f.UltraGrid1.Rows(2).Cells("SageCompany").ToolTipText)
                    Assert.Equal("", f.UltraGrid1.Rows(1).Cells("SageCompany").ToolTipText)

                    User.Answer(DialogResult.Yes)
                    UserActions.ClickOn(f, "UltraButton2")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "SageConnections"))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal({DemoCompanyPath, DemoCompanyPath}, Saved.SageConnections.Select(Function(C) C.SageAccDataPath.Replace("\", "/")))
            Assert.Equal({"You have selected 1 row(s) for deletion." & vbCrLf & "Choose Yes to delete the row(s) or No to exit."}, User.Messages)
        Finally
            Main.Close()
            Main.Dispose()
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>The main window with the demo data file of Work, shown.</summary>
    Friend Shared Function OpenMain(ByVal Work As String) As Form1
        GiveLicence()
        UseDemoDataFile(Work)
        Dim Main As New Form1
        BrowserPage.Keep(Main.WebBrowser1)
        BrowserPage.Keep(Main.WebBrowser2)
        Main.Show()
        UserActions.Settle()
        Return Main
    End Function

End Class
