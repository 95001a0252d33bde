Imports System.Windows.Forms

''' <summary>
''' The export jobs that write files, each run as a user runs it: the job selected in the main
''' window and its Export tool clicked (SharedCode.Export and the job's exporter), reading the
''' demo company through the Sage stand-in; the written files are read back.
''' </summary>
Public Class FileExportTests

    ''' <summary>
    ''' The demo data file (UseDemoDataFile) with its job changed by Change, and without the export
    ''' preview unless Change sets it; written again so the program reads the changes.
    ''' </summary>
    Private Shared Function DemoData(ByVal Work As String, Optional ByVal Change As Action(Of GarnoRa.DataDataSet) = Nothing) As GarnoRa.DataDataSet
        Dim Data = UseDemoDataFile(Work)
        Data.Jobs(0).ShowExportPreview = False
        If Change IsNot Nothing Then Change(Data)
        Data.WriteXml(GarnoRa.My.MySettings.Default.DataFilePath)
        Return Data
    End Function

    ''' <summary>Maps one more Sage table with these fields into the job; returns the mapping.</summary>
    Private Shared Function AddTable(ByVal Data As GarnoRa.DataDataSet, ByVal Table As GarnoRa.SageTableIDs, ParamArray Fields() As String) As GarnoRa.DataDataSet.TableMappingRow
        Dim Mapping = Data.TableMapping.NewTableMappingRow
        Mapping.JobID = Data.Jobs(0).JobID
        Mapping.TableID = Table
        Mapping.SortOrder = Data.TableMapping.Count
        Data.TableMapping.AddTableMappingRow(Mapping)
        For Each Field As String In Fields
            Dim FieldRow = Data.FieldMapping.NewFieldMappingRow
            FieldRow.TableMappingID = Mapping.TableMappingID
            FieldRow.FieldName = Field
            Data.FieldMapping.AddFieldMappingRow(FieldRow)
        Next
        Return Mapping
    End Function

    ''' <summary>A field mapping of the table, by its Sage field name.</summary>
    Private Shared Function Field(ByVal Data As GarnoRa.DataDataSet, ByVal Table As GarnoRa.DataDataSet.TableMappingRow, ByVal FieldName As String) As GarnoRa.DataDataSet.FieldMappingRow
        Return Data.FieldMapping.First(Function(F) F.TableMappingID = Table.TableMappingID AndAlso F.FieldName = FieldName)
    End Function

    ''' <summary>
    ''' Opens the main window, selects the data file's job, clicks the Export tool and closes the
    ''' window; returns the texts of the message boxes shown meanwhile (each answered OK). OnWindow,
    ''' when given, is called with each other window (a dialog) the export opens, and closes it.
    ''' </summary>
    Private Shared Function ExportFromMainWindow(Optional ByVal OnWindow As Action(Of Form) = Nothing) As List(Of String)
        Using Boxes As New MessageBoxAnswerer, Windows As New WindowWatcher(OnWindow)
            Dim Main As New GarnoRa.Form1
            BrowserPage.Keep(Main.WebBrowser1)
            BrowserPage.Keep(Main.WebBrowser2)
            Try
                Main.Show()
                Application.DoEvents()
                Main.TreeView1.GetNodeByKey("Job_" & GarnoRa.SharedCode.AppDataSet.Jobs(0).JobID).Selected = True
                Application.DoEvents()
                Tool(Main, "Export").PerformClick()
                Application.DoEvents()
            Finally
                Main.Close()
                Main.Dispose()
            End Try
            Return Boxes.Texts
        End Using
    End Function

    ''' <summary>The menu or toolbar item of the main window's tool with this key.</summary>
    Private Shared Function Tool(ByVal Main As Form, ByVal Key As String) As ToolStripItem
        Dim Found As ToolStripItem = Nothing
        Dim Search As Action(Of ToolStripItemCollection) =
            Sub(Items)
                For Each Item As ToolStripItem In Items
                    If Found Is Nothing AndAlso Item.Name = Key Then Found = Item
                    If TypeOf Item Is ToolStripDropDownItem Then Search(CType(Item, ToolStripDropDownItem).DropDownItems)
                Next
            End Sub
        Dim Strips As New Queue(Of Control)({Main})
        While Strips.Count > 0
            Dim Parent = Strips.Dequeue
            If TypeOf Parent Is ToolStrip Then Search(CType(Parent, ToolStrip).Items)
            For Each Child As Control In Parent.Controls
                Strips.Enqueue(Child)
            Next
        End While
        Return Found
    End Function

    ''' <summary>The job as the program holds it after the run.</summary>
    Private Shared ReadOnly Property RunJob As GarnoRa.DataDataSet.JobsRow
        Get
            Return GarnoRa.SharedCode.AppDataSet.Jobs(0)
        End Get
    End Property

    ''' <summary>
    ''' A CSV job writes one file per table into its folder, named by the default file name
    ''' expression: a header row, then every customer of the demo company.
    ''' </summary>
    <Fact>
    Public Sub CsvWritesOneFilePerTable()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work)
        Assert.Empty(ExportFromMainWindow())
        Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv"))
        Assert.Equal({"ACCOUNT_REF,NAME", "HOL001,Holt Office Supplies", "KEN001,Kendal Print Works", "MAR001,Marsh Design Studio", "QUI001,Quill & Co Booksellers"}, Lines)
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' A joined CSV job writes one file of the tables joined by the job's relation: a customer's
    ''' columns beside each of its invoices, the prefix of a repeated column name kept.
    ''' </summary>
    <Fact>
    Public Sub CsvWritesJoinedData()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).UseJoins = True
                           AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF")
                           Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV.csv"))
        Assert.Equal("ACCOUNT_REF,NAME,INVOICE_NUMBER,INVOICE.ACCOUNT_REF", Lines(0))
        Assert.Equal({"HOL001,Holt Office Supplies,1001,HOL001", "HOL001,Holt Office Supplies,1003,HOL001", "KEN001,Kendal Print Works,1002,KEN001", "MAR001,Marsh Design Studio,1004,MAR001"}, Lines.Skip(1).OrderBy(Function(L) L))
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>
    ''' Hierarchical CSV files: one file per top-level table, each customer followed by its
    ''' invoices (without the column that links them), no header row; the job's delimiter, text
    ''' qualifier and escape mode are used.
    ''' </summary>
    <Fact>
    Public Sub CsvWritesHierarchicalFilesWithTheJobsDelimiterQualifierAndEscapeMode()
        GiveLicence()
        Dim Work As String = NewWorkFolder()
        DemoData(Work, Sub(Data)
                           Data.Jobs(0).HierarchalFiles = True
                           Data.Jobs(0).CsvDelimiter = "Tab"
                           Data.Jobs(0).CsvTextQualifier = "'"
                           Data.Jobs(0).CsvEscapeMode = "Backslash"
                           Data.Jobs(0).CsvForceQualifier = False
                           Data.CustomFields.AddCustomFieldsRow(Data.TableMapping(0), "TERMS", "Trade's \ terms", "String", "None", False)
                           AddTable(Data, GarnoRa.SageTableIDs.Invoices, "INVOICE_NUMBER", "ACCOUNT_REF", "DEL_NAME")
                           Data.TableRelations.AddTableRelationsRow(Data.Jobs(0), GarnoRa.SageTableIDs.Customers, GarnoRa.SageTableIDs.Invoices, "ACCOUNT_REF", "ACCOUNT_REF")
                       End Sub)
        Assert.Empty(ExportFromMainWindow())
        Assert.Equal({"Demo Jobs-Customers to CSV-SALES_LEDGER.csv"}, Directory.GetFiles(Work, "*.csv").Select(Function(F) Path.GetFileName(F)))
        Dim Lines = File.ReadAllLines(Path.Combine(Work, "Demo Jobs-Customers to CSV-SALES_LEDGER.csv"))
        Assert.Equal({"HOL001" & vbTab & "Holt Office Supplies" & vbTab & "'Trade\'s \\ terms'",
                      "Holt Office Supplies" & vbTab & "1001",
                      "Holt Office Supplies Warehouse" & vbTab & "1003",
                      "KEN001" & vbTab & "Kendal Print Works" & vbTab & "'Trade\'s \\ terms'",
                      "Kendal Print Works" & vbTab & "1002",
                      "MAR001" & vbTab & "Marsh Design Studio" & vbTab & "'Trade\'s \\ terms'",
                      "Marsh Design Studio" & vbTab & "1004",
                      "QUI001" & vbTab & "Quill & Co Booksellers" & vbTab & "'Trade\'s \\ terms'"}, Lines)
        Directory.Delete(Work, True)
    End Sub

End Class

''' <summary>
''' While it lives, hands each window other than the main window and message boxes to OnWindow
''' (on the window's thread) once it is shown.
''' </summary>
Public Class WindowWatcher
    Implements IDisposable

    Private ReadOnly OnWindow As Action(Of Form)
    Private ReadOnly Seen As New List(Of Form)
    Private Running As Boolean = True
    Private ReadOnly Watcher As Threading.Thread

    Public Sub New(ByVal OnWindow As Action(Of Form))
        Me.OnWindow = OnWindow
        If OnWindow Is Nothing Then Return
        Watcher = New Threading.Thread(AddressOf Watch) With {.IsBackground = True}
        Watcher.Start()
    End Sub

    Private Sub Watch()
        While Running
            Threading.Thread.Sleep(100)
            For Each OpenForm As Form In Application.OpenForms.Cast(Of Form).ToArray
                If Not TypeOf OpenForm Is GarnoRa.Form1 AndAlso OpenForm.GetType.Name <> "MessageBoxForm" AndAlso OpenForm.Visible AndAlso Not Seen.Contains(OpenForm) Then
                    Seen.Add(OpenForm)
                    Dim Shown = OpenForm
                    OpenForm.BeginInvoke(New Action(Sub() OnWindow(Shown)))
                End If
            Next
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Running = False
        If Watcher IsNot Nothing Then Watcher.Join()
    End Sub

End Class
