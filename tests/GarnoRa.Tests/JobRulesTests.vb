Imports GarnoRa

''' <summary>The rules the job management rests on: copies, names, the data file's upgrade and its passwords.</summary>
Public Class JobRulesTests

    ''' <summary>
    ''' Copy Job copies every row that belongs to the job (tables with their fields, filters and
    ''' custom fields; thumbnails; relations), each pointed at the copy, in the job's category; a
    ''' second copy is "(3)", and the last copy is selected.
    ''' </summary>
    <Fact>
    Public Sub CopyJobCopiesEveryChildRowUnderAUniqueName()
        Using Session As New MainWindowSession
            Dim Data As DataDataSet = SharedCode.AppDataSet
            Dim Job As DataDataSet.JobsRow = Session.DemoJob
            Dim Table As DataDataSet.TableMappingRow = Job.GetTableMappingRows.Single
            Data.DataFilters.AddDataFiltersRow(Table, "WHERE", "ACCOUNT_REF", "{0} LIKE '{1}%'", "K")
            Data.CustomFields.AddCustomFieldsRow(Table, "Source", "Sage", "String", "", False)
            Data.ImageThumbnails.AddImageThumbnailsRow(Job, "thumbs", 100, 80, 90)
            Data.TableRelations.AddTableRelationsRow(Job, SageTableIDs.Customers, SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
            SharedCode.SaveData()
            Session.SelectNode("Job_" & Job.JobID)
            Session.ClickContextTool("CopyJob")
            Session.SelectNode("Job_" & Job.JobID)
            Session.ClickContextTool("CopyJob")

            Dim Saved As DataDataSet = Session.SavedData
            Assert.Equal({"Customers to CSV", "Customers to CSV (2)", "Customers to CSV (3)"}, Saved.Jobs.Select(Function(J) J.JobName))
            For Each Copy As DataDataSet.JobsRow In Saved.Jobs
                Assert.Equal(Job.CategoryID, Copy.CategoryID)
                Dim CopyTable As DataDataSet.TableMappingRow = Copy.GetTableMappingRows.Single
                Assert.Equal({"ACCOUNT_REF", "NAME"}, CopyTable.GetFieldMappingRows.Select(Function(F) F.FieldName))
                Assert.Equal("K", CopyTable.GetDataFiltersRows.Single.Value)
                Assert.Equal("Sage", CopyTable.GetCustomFieldsRows.Single.Value)
                Assert.Equal("thumbs", Copy.GetImageThumbnailsRows.Single.DirectoryPath)
                Assert.Equal(CInt(SageTableIDs.Invoices), Copy.GetTableRelationsRows.Single.ChildTable)
            Next
            Assert.Equal(3, Saved.TableMapping.Select(Function(T) T.TableMappingID).Distinct.Count)
            Assert.Equal("Job_" & Saved.Jobs(2).JobID, Session.Main.TreeView1.SelectedNodes(0).Key)
            Assert.Empty(Session.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' A data file from an older version: tables and columns this version no longer has are
    ''' dropped on loading, and a value the file lacks gets its default.
    ''' </summary>
    <Fact>
    Public Sub LoadDataDropsWhatThisVersionNoLongerHas()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Try
            UseDemoDataFile(Work)
            Dim DataFile As String = GarnoRa.My.MySettings.Default.DataFilePath
            Dim Old As New Xml.XmlDocument
            Old.Load(DataFile)
            Dim Root As Xml.XmlElement = Old.DocumentElement
            Root.AppendChild(Old.CreateElement("Obsolete", Root.NamespaceURI)).AppendChild(Old.CreateElement("Setting", Root.NamespaceURI)).InnerText = "old"
            Dim OldJob As Xml.XmlElement = Root("Jobs", Root.NamespaceURI)
            OldJob.AppendChild(Old.CreateElement("RetiredOption", Root.NamespaceURI)).InnerText = "1"
            OldJob.RemoveChild(OldJob("JobEnabled", Root.NamespaceURI))
            Old.Save(DataFile)

            SharedCode.LoadData()

            Assert.False(SharedCode.AppDataSet.Tables.Contains("Obsolete"))
            Assert.False(SharedCode.AppDataSet.Jobs.Columns.Contains("RetiredOption"))
            Assert.True(SharedCode.AppDataSet.Jobs.Single.JobEnabled)
            Assert.Equal("Customers to CSV", SharedCode.AppDataSet.Jobs.Single.JobName)
            SharedCode.SaveData(True)
            Dim Saved As String = File.ReadAllText(DataFile)
            Assert.DoesNotContain("Obsolete", Saved)
            Assert.DoesNotContain("RetiredOption", Saved)
        Finally
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sage and database connection passwords are written to the data file encrypted and read back
    ''' in plain text, accented letters too; the data in memory keeps them plain. A password written
    ''' plainly (before it was encrypted) is still read.
    ''' </summary>
    <Fact>
    Public Sub PasswordsAreEncryptedInTheDataFile()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        Try
            UseDemoDataFile(Work)
            Dim DataFile As String = GarnoRa.My.MySettings.Default.DataFilePath
            SharedCode.LoadData()
            Dim Data As DataDataSet = SharedCode.AppDataSet
            Data.SageConnections.Single.Password = "sage-secret"
            Data.DatabaseConnections.AddDatabaseConnectionsRow("Target", "exporttest", "exporter", "db-s" & ChrW(233) & "cret", "127.0.0.1", 0, 30, 3306)
            SharedCode.SaveData()

            Dim Written As String = File.ReadAllText(DataFile)
            Assert.DoesNotContain("sage-secret", Written)
            Assert.DoesNotContain("db-s" & ChrW(233) & "cret", Written)
            Assert.Equal("sage-secret", Data.SageConnections.Single.Password)
            Assert.False(Data.HasChanges)

            SharedCode.AppDataSet = New DataDataSet
            SharedCode.LoadData()
            Assert.Equal("sage-secret", SharedCode.AppDataSet.SageConnections.Single.Password)
            Assert.Equal("db-s" & ChrW(233) & "cret", SharedCode.AppDataSet.DatabaseConnections.Single.Password)

            File.WriteAllText(DataFile, File.ReadAllText(DataFile).Replace("<Password>" & SavedPassword(Written, "SageConnections") & "</Password>", "<Password>plain</Password>"))
            SharedCode.AppDataSet = New DataDataSet
            SharedCode.LoadData()
            Assert.Equal("plain", SharedCode.AppDataSet.SageConnections.Single.Password)
        Finally
            Directory.Delete(Work, True)
        End Try
    End Sub

    ''' <summary>The Password element's text inside the first element of that table in the data file's text.</summary>
    Private Function SavedPassword(ByVal Xml As String, ByVal Table As String) As String
        Dim Doc As New Xml.XmlDocument
        Doc.LoadXml(Xml)
        Dim Root As Xml.XmlElement = Doc.DocumentElement
        Return Root(Table, Root.NamespaceURI)("Password", Root.NamespaceURI).InnerText
    End Function

End Class
