Imports FenriLix

''' <summary>
''' Importing a product file into a Sage company from the main window's Import: the file is read,
''' mapped and checked in ImportPreview, and written into the company's stock by the job's rules.
''' </summary>
Public Class ImportTests

    ''' <summary>
    ''' A job whose file columns are mapped already (as a previous import of the job leaves them),
    ''' with a stock-code prefix and suffix, new-product defaults and a custom default, on a new
    ''' demo company that holds the product PI-OLD1-X.
    ''' </summary>
    Private Function AddJob(ByVal Session As ProgramSession, ByVal Rule As AddUpdateRule, Optional ByVal MatchBy As String = "STOCK_CODE") As DataDataSet.JobsRow
        Dim Company As DataDataSet.SageConnectionsRow = Session.AddDemoCompany()
        ProgramSession.Query(Company.SageAccDataPath, "INSERT INTO STOCK (STOCK_CODE, DESCRIPTION, SALES_PRICE, LOCATION, SUPPLIER_PART_NUMBER) VALUES (?, ?, ?, ?, ?)", "PI-OLD1-X", "Old", 1, "Shelf 1", "SP-OLD1")
        Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs.AddJobsRow("Import", Company.SageConnectionID, 0, True, Rule, MatchBy, "PI-", "-X")
        Dim Defaults As DataDataSet.ProductDefaultsRow = AppDataSet.ProductDefaults.NewProductDefaultsRow
        Defaults.JobID = Job.JobID
        Defaults.Location = "Shelf 9"
        AppDataSet.ProductDefaults.AddProductDefaultsRow(Defaults)
        AppDataSet.CustomDefaultValues.AddCustomDefaultValuesRow(Job, "WEB_DESCRIPTION", "Imported")
        For Each Mapping As String() In {({"Code", "STOCK_CODE"}), ({"Part", "SUPPLIER_PART_NUMBER"}), ({"Name", "DESCRIPTION"}), ({"Price", "SALES_PRICE"}), ({"Special", "WEB_SPECIAL"})}
            AppDataSet.CsvMapping.AddCsvMappingRow(Job, Mapping(1), Mapping(0))
        Next
        SaveData()
        Return Job
    End Function

    ''' <summary>
    ''' Imports the lines (after a header) as a CSV file through the main window with the job
    ''' selected; OK in ImportPreview, then what Later queues.
    ''' </summary>
    Private Sub Import(ByVal Session As ProgramSession, ByVal Job As DataDataSet.JobsRow, ByVal Lines() As String, Optional ByVal Later As Action = Nothing)
        Dim Csv As String = Path.Combine(Session.Work, "products.csv")
        File.WriteAllLines(Csv, {"Code,Part,Name,Price,Special"}.Concat(Lines))
        If Not Session.Main.Visible Then Session.Show()
        Session.Main.JobsListBox.SelectedValue = Job.JobID
        Session.WhenOpen(Of ImportPreview)(Sub(f) ProgramSession.ClickOn(f, "Button2"))
        If Later IsNot Nothing Then Later()
        Session.Run(Sub() Session.Main.ImportFile(Csv))
    End Sub

    Private Function Stock(ByVal Job As DataDataSet.JobsRow, ByVal Code As String) As DataRow
        Return ProgramSession.Query(GetSageConnectionInfo(CStr(Job.SageConnectionID)).SageAccDataPath, "SELECT * FROM STOCK WHERE STOCK_CODE = ?", Code).Rows.Cast(Of DataRow).SingleOrDefault
    End Function

    ''' <summary>
    ''' Add and update: the new product is added under the prefixed and suffixed code with the job's
    ''' defaults, the existing one (found by its prefixed code) is updated and keeps what the file
    ''' does not hold; the counts are reported and the history log written.
    ''' </summary>
    <Fact>
    Public Sub ImportAddsNewAndUpdatesExistingProducts()
        Using Session As New ProgramSession
            Dim Job As DataDataSet.JobsRow = AddJob(Session, AddUpdateRule.AddAndUpdate)
            FenriLix.My.MySettings.Default.HistoryLogsPath = Session.Work
            Import(Session, Job, {"OLD1,SP-OLD1,Renamed,2.50,yes", "NEW1,SP-NEW1,Brand new,3,no"})
            FenriLix.My.MySettings.Default.HistoryLogsPath = ""

            Dim Updated As DataRow = Stock(Job, "PI-OLD1-X")
            Assert.Equal("Renamed", Updated("DESCRIPTION"))
            Assert.Equal(2.5, CDbl(Updated("SALES_PRICE")))
            Assert.Equal("Shelf 1", Updated("LOCATION"))
            Assert.True(CBool(Updated("WEB_SPECIAL")))
            Dim Added As DataRow = Stock(Job, "PI-NEW1-X")
            Assert.Equal("Brand new", Added("DESCRIPTION"))
            Assert.Equal("Shelf 9", Added("LOCATION"))
            Assert.Equal("4000", "" & Added("NOMINAL_CODE"))
            Assert.Equal("each", Added("UNIT_OF_SALE"))
            Assert.Equal("Imported", Added("WEB_DESCRIPTION"))
            Assert.False(CBool(Added("WEB_SPECIAL")))
            Assert.Contains("Added: 1" & vbCrLf & "UpdatedOriginal: 1" & vbCrLf & "UpdatedNew: 0" & vbCrLf & "Skipped: 0" & vbCrLf & "Errors: 0", Session.Messages.Single)
            Assert.Contains("PI-NEW1-X,Added", File.ReadAllText(Directory.GetFiles(Session.Work, "Import *.log").Single))
        End Using
    End Sub

    ''' <summary>Add only: the product the company has already is left as it is.</summary>
    <Fact>
    Public Sub AddOnlyLeavesExistingProducts()
        Using Session As New ProgramSession
            Dim Job As DataDataSet.JobsRow = AddJob(Session, AddUpdateRule.AddOnly)
            Import(Session, Job, {"OLD1,SP-OLD1,Renamed,2.50,yes", "NEW1,SP-NEW1,Brand new,3,no"})

            Assert.Equal("Old", Stock(Job, "PI-OLD1-X")("DESCRIPTION"))
            Assert.NotNull(Stock(Job, "PI-NEW1-X"))
            Assert.Contains("Added: 1" & vbCrLf & "UpdatedOriginal: 0" & vbCrLf & "UpdatedNew: 0" & vbCrLf & "Skipped: 1", Session.Messages.Single)
        End Using
    End Sub

    ''' <summary>
    ''' Update only, matching by supplier part number: the product found by its part number is
    ''' updated, a part number the company lacks adds nothing.
    ''' </summary>
    <Fact>
    Public Sub UpdateOnlyBySupplierPartNumberAddsNothing()
        Using Session As New ProgramSession
            Dim Job As DataDataSet.JobsRow = AddJob(Session, AddUpdateRule.UpdateOnly, "SUPPLIER_PART_NUMBER")
            Import(Session, Job, {",SP-OLD1,Renamed,2.50,yes", ",SP-NEW1,Brand new,3,no"})

            Assert.Equal("Renamed", Stock(Job, "PI-OLD1-X")("DESCRIPTION"))
            Assert.Null(Stock(Job, "PI-SP-NEW1-X"))
            Assert.Contains("Added: 0" & vbCrLf & "UpdatedOriginal: 1" & vbCrLf & "UpdatedNew: 0" & vbCrLf & "Skipped: 1", Session.Messages.Single)
        End Using
    End Sub

    ''' <summary>A price that is not a number: ImportPreview refuses the file and nothing is written.</summary>
    <Fact>
    Public Sub ImportPreviewRefusesAFileWithAnError()
        Using Session As New ProgramSession
            Dim Job As DataDataSet.JobsRow = AddJob(Session, AddUpdateRule.AddAndUpdate)
            File.WriteAllLines(Path.Combine(Session.Work, "products.csv"), {"Code,Part,Name,Price,Special", "NEW1,SP-NEW1,Brand new,cheap,no"})
            Session.Show()
            Session.Main.JobsListBox.SelectedValue = Job.JobID
            Session.WhenOpen(Of ImportPreview)(
                Sub(f)
                    ProgramSession.ClickOn(f, "Button2")
                    Assert.True(f.Visible)
                    ProgramSession.ClickOn(f, "Button3")
                End Sub)
            Session.Run(Sub() Session.Main.ImportFile(Path.Combine(Session.Work, "products.csv")))

            Assert.Equal("There are problems with your data, please correct the problem.", Session.Messages.Single)
            Assert.Null(Stock(Job, "PI-NEW1-X"))
        End Using
    End Sub

    ''' <summary>
    ''' A product Sage refuses (a new part number whose stock code the company already uses) is
    ''' reported in the error viewer, whose Copy puts the errors on the clipboard.
    ''' </summary>
    <Fact>
    Public Sub ErrorViewerShowsAndCopiesTheErrors()
        Using Session As New ProgramSession
            Dim Job As DataDataSet.JobsRow = AddJob(Session, AddUpdateRule.AddAndUpdate, "SUPPLIER_PART_NUMBER")
            Dim Copied As String = ""
            Import(Session, Job, {"OLD1,SP-OTHER,Clash,2.50,yes"},
                Sub() Session.WhenOpen(Of ErrorViewer)(
                    Sub(f)
                        ProgramSession.ClickOn(f, "UltraButton1")
                        Copied = Clipboard.GetText
                        ProgramSession.ClickOn(f, "Button1")
                    End Sub))

            Assert.StartsWith("Row 1 (PI-OLD1-X): ", Copied)
            Assert.Contains("Errors: 1", Session.Messages.Single)
        End Using
    End Sub

End Class
