Imports System.Windows.Forms
Imports GarnoRa

''' <summary>
''' The connection editors (Sage companies, target databases, FTP servers), each opened from the
''' main window's Edit menu as a user opens it.
''' </summary>
Public Class ConnectionsTests

    ''' <summary>
    ''' Sage connections: New finds the demo company and lists the companies of its Sage folder, and
    ''' Delete removes the new connection; a company picked from another folder's list is saved once
    ''' OK has tested every connection: while one fails (its folder gone, or a Sage folder that does
    ''' not exist typed) the dialog stays open. A New after the pick takes no company name from it.
    ''' </summary>
    <Fact>
    Public Sub SageConnectionsFindTheDemoCompanyAndRefuseABadPath()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main, Work As String = Session.Work
            ' Another company: a copy of the demo company's data in a Sage folder of its own.
            Dim Company As String = Path.Combine(Work, "Company", "ACCDATA")
            Directory.CreateDirectory(Company)
            For Each DataFile As String In Directory.GetFiles(DemoCompanyPath)
                File.Copy(DataFile, Path.Combine(Company, Path.GetFileName(DataFile)))
            Next
            Using Sage As New SageSDOObjects.Sage.SageConnector With {.CompanyPath = Company}, Rename As New Odbc.OdbcCommand("UPDATE SETUP SET COMPANY_NAME = ?", Sage.ConnectWithODBC(10))
                Rename.Parameters.AddWithValue("", "Other Company")
                Rename.ExecuteNonQuery()
            End Using
            Dim User As New UserActions
            User.WhenOpen(Of SageConnections)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    ' The path is written the Windows way, as the program writes it.
                    Assert.Equal(DemoCompanyPath, f.TxtSagePath.Text.Replace("\", "/"))
                    Assert.Equal("manager", f.TxtUserName.Text)
                    Dim Companies As DataTable = CType(f.LstSageCompanys.DataSource, DataTable)
                    Assert.Equal("Stationery & Computer Mart UK", Companies.Rows(0)("CompanyName"))

                    User.Answer(DialogResult.Yes)
                    UserActions.ClickOn(f, "UltraButton2")
                    Assert.Equal(1, f.UltraGrid1.Rows.Count)

                    UserActions.ClickOn(f, "UltraButton1")
                    UserActions.TypeInto(f.SagePath, Work)
                    UserActions.ClickListItem(f.LstSageCompanys, 0)
                    Directory.Move(Company, Company & "~")
                    UserActions.ClickOn(f, "Button2")
                    Assert.True(f.Visible)
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    Assert.NotEqual("", f.UltraGrid1.Rows(1).Cells("SageCompany").ToolTipText)
                    Assert.Equal("", f.UltraGrid1.Rows(0).Cells("SageCompany").ToolTipText)
                    Directory.Move(Company & "~", Company)

                    UserActions.ClickOn(f, "UltraButton1")
                    Assert.Equal(DBNull.Value, f.UltraGrid1.ActiveRow.Cells("SageCompany").Value)
                    Dim SageFolder As String = f.SagePath.Text
                    UserActions.TypeInto(f.SagePath, Path.Combine(Work, "Missing"))
                    UserActions.ClickOn(f, "Button2")
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    Assert.NotEqual("", f.UltraGrid1.Rows(2).Cells("SageCompany").ToolTipText)
                    UserActions.TypeInto(f.SagePath, SageFolder)
                    UserActions.ClickListItem(f.LstSageCompanys, 0)
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "SageConnections"))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal({DemoCompanyPath, Company, DemoCompanyPath}, Saved.SageConnections.Select(Function(C) C.SageAccDataPath.Replace("\", "/")))
            Assert.Equal({"Stationery & Computer Mart UK", "Other Company", "Stationery & Computer Mart UK"}, Saved.SageConnections.Select(Function(C) C.SageCompany))
            Assert.Equal({"You have selected 1 row(s) for deletion." & vbCrLf & "Choose Yes to delete the row(s) or No to exit."}, User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Database connections: Test opens a MySQL connection to MariaDB on 127.0.0.1 and says whether
    ''' it worked (the wrong password is refused), then an ODBC data source by its DSN; OK keeps the
    ''' connection, its password encrypted in the data file and plain again once loaded.
    ''' </summary>
    <Fact>
    Public Sub DatabaseConnectionsTestMariaDbAndAnOdbcDataSource()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main, Work As String = Session.Work
            ' A user's ODBC data source (unixODBC reads ODBCINI) on the SQLite3 driver.
            Dim OdbcIni As String = Path.Combine(Work, "odbc.ini")
            File.WriteAllText(OdbcIni, "[GarnoRaTest]" & vbLf & "Driver=SQLite3" & vbLf & "Database=" & Path.Combine(Work, "target.db") & vbLf)
            Environment.SetEnvironmentVariable("ODBCINI", OdbcIni)
            Dim User As New UserActions
            User.WhenOpen(Of DatabaseConnections)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    UserActions.TypeInto(f.ConnectionNameUltraTextEditor, "Export test")
                    f.DatabaseTypeUltraComboEditor.Value = "3"
                    UserActions.Leave(f.DatabaseTypeUltraComboEditor)
                    Assert.True(f.TxtPort.Enabled)
                    UserActions.TypeInto(f.ServerUltraTextEditor, "127.0.0.1")
                    UserActions.TypeInto(f.DatabaseUltraTextEditor, "exporttest")
                    UserActions.TypeInto(f.UsernameUltraTextEditor, "exporter")
                    UserActions.TypeInto(f.PasswordUltraTextEditor, "wrong-pw")
                    UserActions.TypeInto(f.TxtPort, "3306")
                    UserActions.ClickOn(f, "UltraButton3")
                    UserActions.TypeInto(f.PasswordUltraTextEditor, "exporter-pw")
                    UserActions.ClickOn(f, "UltraButton3")

                    f.DatabaseTypeUltraComboEditor.Value = "4"
                    UserActions.Leave(f.DatabaseTypeUltraComboEditor)
                    Assert.False(f.ServerUltraTextEditor.Enabled)
                    Assert.Equal("DSN:", f.DatabaseLabel.Text)
                    UserActions.TypeInto(f.DatabaseUltraTextEditor, "GarnoRaTest")
                    UserActions.ClickOn(f, "UltraButton3")
                    UserActions.TypeInto(f.DatabaseUltraTextEditor, "NoSuchSource")
                    UserActions.ClickOn(f, "UltraButton3")

                    f.DatabaseTypeUltraComboEditor.Value = "3"
                    UserActions.Leave(f.DatabaseTypeUltraComboEditor)
                    UserActions.TypeInto(f.DatabaseUltraTextEditor, "exporttest")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "DatabaseConnections"))

            Assert.Equal(4, User.Messages.Count)
            Assert.Contains("Access denied for user 'exporter'", User.Messages(0))
            Assert.Equal("Test connection succeeded.", User.Messages(1))
            Assert.Equal("Test connection succeeded.", User.Messages(2))
            Assert.Contains("Data source name not found", User.Messages(3))

            Dim Saved As String = File.ReadAllText(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Contains("<ConnectionName>Export test</ConnectionName>", Saved)
            Assert.DoesNotContain("exporter-pw", Saved)
            AppDataSet = New DataDataSet
            LoadData()
            Dim Connection As DataDataSet.DatabaseConnectionsRow = AppDataSet.DatabaseConnections.Single
            Assert.Equal({"exporttest", "exporter", "exporter-pw", "127.0.0.1"}, {Connection.Database, Connection.Username, Connection.Password, Connection.Server})
            Assert.Equal(CInt(DatabaseType.MySql), Connection.DatabaseType)
        End Using
        Environment.SetEnvironmentVariable("ODBCINI", Nothing)
    End Sub

    ''' <summary>
    ''' FTP servers: a server added in the Edit menu's dialog is kept in the data file; an FTP job's
    ''' wizard, whose button opens the same dialog, checks the job's upload folder on that server
    ''' (vsftpd on 127.0.0.1:2121).
    ''' </summary>
    <Fact>
    Public Sub FtpServersAreKeptAndAJobsUploadFolderCheckedOnTheServer()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim User As New UserActions
            User.WhenOpen(Of FTPServers)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    f.LstType.Value = "FTP"
                    UserActions.Leave(f.LstType)
                    Assert.Equal(21, CInt(f.FtpPort.Value))
                    UserActions.TypeInto(f.ServerUltraTextEditor, "127.0.0.1")
                    UserActions.TypeInto(f.FtpPort, "2121")
                    UserActions.TypeInto(f.UsernameUltraTextEditor, "exporter")
                    UserActions.TypeInto(f.PasswordUltraTextEditor, "exporter-pw")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "FTPServers"))
            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Dim Server As DataDataSet.FTPServersRow = Saved.FTPServers.Single
            Assert.Equal({"FTP", "127.0.0.1", "exporter", "exporter-pw"}, {Server.FtpType, Server.Server, Server.User, Server.Password})
            Assert.Equal(2121, Server.Port)

            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Job.ExportTo = ExportTo.FTP
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                    Assert.Same(f.WizardFTP, f.Wizard1.Page)
                    f.LstFtpConnection.Value = Server.FTPConnectionID
                    UserActions.ClickEditorButton(f.UltraTextEditor1, "Check")
                    UserActions.TypeInto(f.UltraTextEditor1, "/no-such-folder")
                    UserActions.ClickEditorButton(f.UltraTextEditor1, "Check")
                    UserActions.ClickOn(f, "BtnCancel")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))
            Assert.Equal({"The folder ""/"" exists on 127.0.0.1.", "The folder ""/no-such-folder"" was not found on 127.0.0.1."}, User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The Sage folder of a connection: Search lists the Sage folders found and the chosen one's
    ''' companies are listed; a folder that does not exist empties the list and is marked; a network
    ''' path warns first, and "don't show this in future" is kept in the settings.
    ''' </summary>
    <Fact>
    Public Sub SageFoldersAreSearchedCheckedAndNetworkPathsWarned()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main, Work As String = Session.Work
            Dim SageFolder As String = Path.GetDirectoryName(Path.GetDirectoryName(DemoCompanyPath))
            Dim User As New UserActions
            User.WhenOpen(Of SageConnections)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    UserActions.ClickEditorButton(f.SagePath, "Search")
                    Assert.Equal(SageFolder, f.SagePath.Text)
                    Assert.Equal("Stationery & Computer Mart UK", CType(f.LstSageCompanys.DataSource, DataTable).Rows(0)("CompanyName"))

                    UserActions.TypeInto(f.SagePath, Path.Combine(Work, "Sage"))
                    Assert.Null(f.LstSageCompanys.DataSource)
                    Assert.Equal(Drawing.Color.Pink, f.SagePath.Appearance.BackColor)

                    UserActions.TypeInto(f.SagePath, "\\server\Sage")
                    Assert.True(GarnoRa.My.MySettings.Default.HideNetworkWarning)
                    UserActions.TypeInto(f.SagePath, "\\server\Sage\Accounts")
                    UserActions.ClickOn(f, "Button3")
                End Sub)
            User.WhenOpen(Of SageSDOObjects.SearchForSage)(
                Sub(f)
                    Assert.Equal({SageFolder}, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
                    UserActions.ClickOn(f, "BtnOK")
                End Sub)
            User.WhenOpen(Of NetworkWarning)(
                Sub(f)
                    UserActions.ClickCheckBox(f.CheckBox1)
                    UserActions.ClickOn(f, "OK_Button")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "SageConnections"))
            Assert.Empty(User.Messages)
            Assert.Equal(1, AppDataSet.SageConnections.Count)
        End Using
        GarnoRa.My.MySettings.Default.HideNetworkWarning = False
    End Sub

    ''' <summary>
    ''' A Sage connection, database connection or FTP server that a job uses is not deleted: each
    ''' dialog names the jobs instead; one no job uses is deleted.
    ''' </summary>
    <Fact>
    Public Sub ConnectionsThatJobsUseAreNotDeleted()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Job.DbConnectionID = AppDataSet.DatabaseConnections.AddDatabaseConnectionsRow("Export test", "exporttest", "exporter", "exporter-pw", "127.0.0.1", DatabaseType.MySql, 30, 3306).DbConnectionID
            AppDataSet.DatabaseConnections.AddDatabaseConnectionsRow("Unused", "unused", "", "", "127.0.0.1", DatabaseType.MySql, 30, 3306)
            Dim Server As DataDataSet.FTPServersRow = AppDataSet.FTPServers.NewFTPServersRow
            Server.Server = "127.0.0.1"
            AppDataSet.FTPServers.AddFTPServersRow(Server)
            Job.FTPConnectionID = Server.FTPConnectionID
            SaveData()
            Dim Used As String = "Cannot delete this connection, it is used by the following jobs:" & vbCrLf & vbCrLf & "Customers to CSV"
            Dim User As New UserActions
            User.WhenOpen(Of SageConnections)(
                Sub(f)
                    f.UltraGrid1.Selected.Rows.Add(f.UltraGrid1.Rows(0))
                    UserActions.ClickOn(f, "UltraButton2")
                    Assert.Equal(1, f.UltraGrid1.Rows.Count)
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.WhenOpen(Of DatabaseConnections)(
                Sub(f)
                    f.UltraGrid1.Selected.Rows.Add(f.UltraGrid1.Rows(0))
                    UserActions.ClickOn(f, "UltraButton2")
                    f.UltraGrid1.Selected.Rows.Clear()
                    f.UltraGrid1.Selected.Rows.Add(f.UltraGrid1.Rows(1))
                    User.Answer(DialogResult.Yes)
                    UserActions.ClickOn(f, "UltraButton2")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.WhenOpen(Of FTPServers)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton2")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(
                Sub()
                    UserActions.ClickTool(Main, "SageConnections")
                    UserActions.ClickTool(Main, "DatabaseConnections")
                    UserActions.ClickTool(Main, "FTPServers")
                End Sub)

            Assert.Equal({Used, Used, "You have selected 1 row(s) for deletion." & vbCrLf & "Choose Yes to delete the row(s) or No to exit.", Used}, User.Messages)
            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal(1, Saved.SageConnections.Count)
            Assert.Equal({"Export test"}, Saved.DatabaseConnections.Select(Function(C) C.ConnectionName))
            Assert.Equal(1, Saved.FTPServers.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Each connection type asks for its own details. Databases: Access a file (browse button;
    ''' Mono has no OLE DB to test it with), SQL Server a server and login, MySQL also a port, ODBC
    ''' only a DSN. FTP servers: FTP port 21 and passive mode, SFTP port 22 and a password or a key
    ''' file (entering one clears the other).
    ''' </summary>
    <Fact>
    Public Sub EachConnectionTypeAsksForItsOwnDetails()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main, Work As String = Session.Work
            Dim User As New UserActions
            User.WhenOpen(Of DatabaseConnections)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    Dim Shown = Function(Type As String)
                                    f.DatabaseTypeUltraComboEditor.Value = Type
                                    Return String.Join(" ", f.DatabaseLabel.Text, f.DatabaseUltraTextEditor.ButtonsRight("Browse").Visible, f.ServerUltraTextEditor.Enabled, f.UsernameUltraTextEditor.Enabled, f.TxtPort.Enabled)
                                End Function
                    Assert.Equal("Database File: True False False False", Shown("1"))
                    Assert.Equal("Database: False True True False", Shown("2"))
                    Assert.Equal("Database: False True True True", Shown("3"))
                    Assert.Equal("DSN: False False False False", Shown("4"))
                    UserActions.ClickOn(f, "Button3")
                End Sub)
            User.WhenOpen(Of FTPServers)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    f.LstType.Value = "SFTP"
                    Assert.Equal("22 False True", String.Join(" ", f.FtpPort.Value, f.ChkPassive.Enabled, f.Panel1.Visible))
                    UserActions.TypeInto(f.PasswordUltraTextEditor, "exporter-pw")
                    UserActions.TypeInto(f.SftpKeyFile, Path.Combine(Work, "id_rsa"))
                    Assert.Equal("", f.PasswordUltraTextEditor.Text)
                    UserActions.TypeInto(f.PasswordUltraTextEditor, "exporter-pw")
                    Assert.Equal("", f.SftpKeyFile.Text)
                    f.LstType.Value = "FTP"
                    Assert.Equal("21 True False", String.Join(" ", f.FtpPort.Value, f.ChkPassive.Enabled, f.Panel1.Visible))
                    UserActions.ClickOn(f, "Button3")
                End Sub)
            User.Run(
                Sub()
                    UserActions.ClickTool(Main, "DatabaseConnections")
                    UserActions.ClickTool(Main, "FTPServers")
                End Sub)
            Assert.Empty(AppDataSet.DatabaseConnections)
            Assert.Empty(AppDataSet.FTPServers)
        End Using
    End Sub

End Class
