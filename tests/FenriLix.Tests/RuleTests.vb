Imports FenriLix
Imports SageSDOObjects.Sage

''' <summary>The rules the program's jobs rest on, as SharedCode applies them.</summary>
Public Class RuleTests

    ''' <summary>
    ''' A company of the program's connections, made from a new demo company and moved to Folder
    ''' (so it is no longer the demo data), with the version and name given.
    ''' </summary>
    Private Function AddCompany(ByVal Session As ProgramSession, ByVal Folder As String, ByVal Name As String, ByVal Version As String) As DataDataSet.SageConnectionsRow
        Dim Demo As DataDataSet.SageConnectionsRow = Session.AddDemoCompany()
        SageSDOObjects.Shared.GetDataVersion(Demo.SageAccDataPath)
        Directory.Move(Path.Combine(Session.Work, "Demodata", "Accdata"), Path.Combine(Session.Work, Folder))
        File.WriteAllText(Path.Combine(Session.Work, Folder, "VERSION.TXT"), Version)
        Demo.SageAccDataPath = Session.Work & "\" & Folder
        Demo.SageCompany = Name
        Return Demo
    End Function

    Private Function Connects(ByVal Session As ProgramSession, ByVal Company As DataDataSet.SageConnectionsRow) As Boolean
        Dim Sage As New SageConnector
        Session.Run(Sub() Connects = ConnectToSage(Sage, Company))
        Sage.Dispose()
    End Function

    ''' <summary>A trial licence may import into Sage's demo data only.</summary>
    <Fact>
    Public Sub TrialConnectsToTheDemoDataOnly()
        Using Session As New ProgramSession(Trial:=True)
            Assert.True(Connects(Session, Session.AddDemoCompany()))
            Assert.False(Connects(Session, AddCompany(Session, "Live", "Acme Ltd", "30" & vbLf & "30.0")))
            Assert.Equal("Only the sage demo data can be used during your trial period!", Session.Messages.Single)

            Applicense.License = New NorvatorLicensing.NorvatorLicense("PI-1", "Test User", "Test Company", False, Date.Today.AddDays(100))
            Assert.True(Connects(Session, AppDataSet.SageConnections.Last))
        End Using
    End Sub

    ''' <summary>Data newer than Sage Accounts 2024 (data version 30) is refused.</summary>
    <Fact>
    Public Sub NewerSageDataIsRefused()
        Using Session As New ProgramSession(Trial:=False)
            Assert.False(Connects(Session, AddCompany(Session, "Next", "Acme Ltd", "31" & vbLf & "31.0")))
            Assert.StartsWith("This version of Product Importer is only compatible with versions of sage up to and including Sage Accounts 2024", Session.Messages.Single)
        End Using
    End Sub

    ''' <summary>Saved connection passwords are encrypted in Data.xml and come back plain on loading.</summary>
    <Fact>
    Public Sub SaveDataEncryptsPasswordsAndLoadDataDecryptsThem()
        Using Session As New ProgramSession
            Session.AddDemoCompany().Password = "s3cret pass"
            SaveData()

            Assert.Equal("s3cret pass", AppDataSet.SageConnections(0).Password)
            Dim Saved As String = File.ReadAllText(Path.Combine(ProgramSession.DataHome, "NorvaTor", "Product Importer", "Data.xml"))
            Assert.DoesNotContain("s3cret", Saved)
            AppDataSet = New DataDataSet
            LoadData()
            Assert.Equal("s3cret pass", AppDataSet.SageConnections(0).Password)
        End Using
    End Sub

End Class
