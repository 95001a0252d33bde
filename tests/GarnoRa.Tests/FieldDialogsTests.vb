Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports GarnoRa

''' <summary>
''' The dialogs that shape what a job exports (fields, custom fields, column order, filters,
''' relations, options), opened as the program opens them: from the buttons of the job wizard's
''' grids, or from the job details page's links (Form1's methods that page script calls).
''' </summary>
Public Class FieldDialogsTests

    ''' <summary>
    ''' The wizard's Fields button lists the table's fields with the job's ticked: ticking a field
    ''' maps it, the header's check box ticks or clears them all, an alias is kept; finishing the
    ''' wizard saves the mappings.
    ''' </summary>
    <Fact>
    Public Sub FieldsAreTickedOneByOneOrAllFromTheHeader()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Dim TableMappingID As Integer = AppDataSet.TableMapping(0).TableMappingID
            Dim Mapped = Function() AppDataSet.FieldMapping.Where(Function(M) M.RowState <> DataRowState.Deleted AndAlso M.TableMappingID = TableMappingID).Select(Function(M) M.FieldName).OrderBy(Function(N) N).ToArray
            Dim User As New UserActions
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    Dim Tables As UltraGrid = UserActions.Find(Of UltraGrid)(f, "GridSelectedSageFields")
                    UserActions.ClickCell(Tables, Tables.Rows(0), "Fields", True)
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                End Sub)
            User.WhenOpen(Of SelectExportFields)(
                Sub(f)
                    Assert.Equal("Select Fields: Customers", f.Text)
                    Dim Rows = f.UltraGrid1.Rows.Cast(Of UltraGridRow).ToList
                    Dim RowOf = Function(Name As String) Rows.Single(Function(R) CStr(R.Cells("NameOdbc").Value) = Name)
                    Assert.Equal({"ACCOUNT_REF", "NAME"}, Rows.Where(Function(R) CBool(R.Cells("Selected").Value)).Select(Function(R) CStr(R.Cells("NameOdbc").Value)))

                    UserActions.ClickCell(f.UltraGrid1, RowOf("ADDRESS_1"), "Selected")
                    Assert.Equal({"ACCOUNT_REF", "ADDRESS_1", "NAME"}, Mapped())
                    Assert.Equal(Activation.AllowEdit, RowOf("ADDRESS_1").Cells("ExportAlias").Activation)

                    UserActions.ClickHeader(f.UltraGrid1, "Selected")
                    Assert.Equal(Rows.Select(Function(R) CStr(R.Cells("NameOdbc").Value)).OrderBy(Function(N) N), Mapped())
                    UserActions.ClickHeader(f.UltraGrid1, "Selected")
                    Assert.Empty(Mapped())

                    UserActions.ClickCell(f.UltraGrid1, RowOf("ACCOUNT_REF"), "Selected")
                    RowOf("ACCOUNT_REF").Cells("ExportAlias").Value = "Account"
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Dim Field As DataDataSet.FieldMappingRow = Saved.FieldMapping.Single
            Assert.Equal({"ACCOUNT_REF", "Account"}, {Field.FieldName, Field.ExportAlias})
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Custom fields, from the Fields dialog that the job details page's field link opens: a fixed
    ''' value typed in, an expression picked from the list (typed as text); OK saves them.
    ''' </summary>
    <Fact>
    Public Sub CustomFieldsTakeFixedValuesAndExpressions()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim TableMappingID As Integer = AppDataSet.TableMapping(0).TableMappingID
            Dim User As New UserActions
            User.WhenOpen(Of SelectExportFields)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.WhenOpen(Of CustomFields)(
                Sub(f)
                    UserActions.TypeIntoCell(f.UltraGrid1, Nothing, "FieldName", "Source")
                    UserActions.TypeIntoCell(f.UltraGrid1, f.UltraGrid1.Rows(0), "Value", "Sage")
                    ' Leaving the new row adds it; the add-row shows again.
                    UserActions.LeaveGrid(f.UltraGrid1)
                    UserActions.TypeIntoCell(f.UltraGrid1, Nothing, "FieldName", "Exported")
                    UserActions.ClickCell(f.UltraGrid1, f.UltraGrid1.Rows(1), "Value", True)
                    UserActions.ChooseFromMenu("{CurrentDate}")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() Main.EditFieldMapping(TableMappingID))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Dim Fields = Saved.CustomFields.Where(Function(C) C.TableMappingID = TableMappingID).Select(Function(C) String.Join("|", C.FieldName, C.Value, C.DataType, C.IsExpression))
            Assert.Equal({"Source|Sage|String|False", "Exported|{CurrentDate}|String|True"}, Fields)
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Column order, from the Fields dialog: the mapped fields and custom fields are listed, the
    ''' slider moves the chosen one (to the top here); OK keeps the order on the job's table.
    ''' </summary>
    <Fact>
    Public Sub ColumnOrderMovesAColumnWithTheSlider()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Table As DataDataSet.TableMappingRow = AppDataSet.TableMapping(0)
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Source", "Sage", "String", "None", False)
            Dim User As New UserActions
            User.WhenOpen(Of SelectExportFields)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton2")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.WhenOpen(Of ColumnOrder)(
                Sub(f)
                    Dim Names = Function() f.UltraTree1.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Select(Function(N) N.Text).ToArray
                    Assert.Equal({"ACCOUNT_REF", "NAME", "Source"}, Names())
                    f.UltraTree1.Nodes(2).Selected = True
                    Assert.Equal(1, f.UltraTrackBar1.Value)
                    f.UltraTrackBar1.Value = 3
                    Assert.Equal({"Source", "ACCOUNT_REF", "NAME"}, Names())
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() Main.EditFieldMapping(Table.TableMappingID))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal("Source,ACCOUNT_REF,NAME", Saved.TableMapping(0).ColumnOrder)
        End Using
    End Sub

    ''' <summary>
    ''' Data filters, from the job details page's filter link: a condition is built from the field,
    ''' operator and value lists, Preview runs the job's query with it on the Sage company and
    ''' counts the records; OK saves the filter.
    ''' </summary>
    <Fact>
    Public Sub DataFiltersPreviewTheRecordsTheyLeave()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim TableMappingID As Integer = AppDataSet.TableMapping(0).TableMappingID
            Dim User As New UserActions
            User.WhenOpen(Of FrmDataFilters)(
                Sub(f)
                    UserActions.ClickCell(f.UltraGrid1, Nothing, "FieldName", True)
                    UserActions.ChooseFromMenu("ACCOUNT_REF")
                    Dim Row As UltraGridRow = f.UltraGrid1.Rows(0)
                    Assert.Equal("WHERE", Row.Cells("Clause").Value)
                    Assert.Equal("Equals", Row.Cells("Operator").Text)
                    UserActions.ClickCell(f.UltraGrid1, Row, "Operator", True)
                    UserActions.ChooseFromMenu("Starts With")
                    UserActions.TypeIntoCell(f.UltraGrid1, Row, "Value", "K")
                    UserActions.ClickOn(f, "UltraButton3")
                    Assert.Equal("1 Results", f.UltraLabel1.Text)
                    Assert.Equal("SELECT ACCOUNT_REF,NAME FROM SALES_LEDGER WHERE ACCOUNT_REF LIKE 'K%'", f.GetSQL.SelectSQL)
                    Dim Found As DataTable = CType(f.UltraGrid2.DataSource, DataTable)
                    Assert.Equal("KEN001", Found.Rows(0)("ACCOUNT_REF"))
                    UserActions.LeaveGrid(f.UltraGrid1)
                    UserActions.ClickOn(f, "UltraButton1")
                End Sub)
            User.Run(Sub() Main.EditFilters(TableMappingID))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Dim Filter As DataDataSet.DataFiltersRow = Saved.DataFilters.Single
            Assert.Equal({"WHERE", "ACCOUNT_REF", "{0} LIKE '{1}%'", "K"}, {Filter.Clause, Filter.FieldName, Filter._Operator, Filter.Value})
            Assert.Equal(TableMappingID, Filter.TableMappingID)
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Relations, from the job wizard's button for a job of two tables: the parent and child tables
    ''' are picked from the job's tables, their key columns follow (the parent's primary key, the
    ''' same name in the child); merging tables is set; finishing the wizard saves them.
    ''' </summary>
    <Fact>
    Public Sub RelationsLinkTheJobsTablesByTheirKeys()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Dim Invoices As DataDataSet.TableMappingRow = AppDataSet.TableMapping.NewTableMappingRow
            Invoices.JobID = Job.JobID
            Invoices.TableID = SageTableIDs.Invoices
            Invoices.SortOrder = 1
            AppDataSet.TableMapping.AddTableMappingRow(Invoices)
            For Each Field As String In {"INVOICE_NUMBER", "ACCOUNT_REF"}
                AppDataSet.FieldMapping.AddFieldMappingRow(Invoices, Field, "", "", False, "", 0)
            Next
            Dim User As New UserActions
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "Button1")
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                End Sub)
            User.WhenOpen(Of Relations)(
                Sub(f)
                    UserActions.ClickCell(f.UltraGrid1, Nothing, "ParentTable", True)
                    UserActions.ChooseFromMenu("Customers")
                    Dim Row As UltraGridRow = f.UltraGrid1.Rows(0)
                    Assert.Equal("ACCOUNT_REF", Row.Cells("ParentColumn").Value)
                    UserActions.ClickCell(f.UltraGrid1, Row, "ChildTable", True)
                    UserActions.ChooseFromMenu("Invoices")
                    Assert.Equal("ACCOUNT_REF", Row.Cells("ChildColumn").Value)
                    UserActions.ClickCheckBox(f.UltraCheckEditor1)
                    UserActions.Leave(f.UltraCheckEditor1)
                    Assert.False(f.UltraCheckEditor2.Enabled)
                    UserActions.LeaveGrid(f.UltraGrid1)
                    UserActions.ClickOn(f, "UltraButton1")
                End Sub)
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Dim Relation As DataDataSet.TableRelationsRow = Saved.TableRelations.Single
            Assert.Equal({CInt(SageTableIDs.Customers), CInt(SageTableIDs.Invoices)}, {Relation.ParentTable, Relation.ChildTable})
            Assert.Equal({"ACCOUNT_REF", "ACCOUNT_REF"}, {Relation.ParentColumn, Relation.ChildColumn})
            Assert.True(Saved.Jobs(0).UseJoins)
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Export options, from the wizard's Options button: a file name that is not file-system safe
    ''' is refused, a placeholder is put in from the "..." menu at the cursor, an alias is set;
    ''' finishing the wizard saves them on the job's table.
    ''' </summary>
    <Fact>
    Public Sub ExportOptionsBuildASafeFileName()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Dim User As New UserActions
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    Dim Tables As UltraGrid = UserActions.Find(Of UltraGrid)(f, "GridSelectedSageFields")
                    UserActions.ClickCell(Tables, Tables.Rows(0), "Options", True)
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                End Sub)
            User.WhenOpen(Of ExportOptions)(
                Sub(f)
                    Assert.Equal(".csv", f.LblFileExtension.Text)
                    Dim FileName = f.FileNameExpressionUltraTextEditor
                    UserActions.TypeInto(FileName, "Customers/")
                    UserActions.ClickOn(f, "Button2")
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    Assert.StartsWith("Resulting file name would be invalid", f.ErrorProvider1.GetError(FileName))

                    UserActions.TypeInto(FileName, "Customers_")
                    FileName.SelectionStart = FileName.Text.Length
                    UserActions.ClickEditorButton(FileName, Nothing)
                    UserActions.ChooseFromMenu("Date  (dd-MM-yyyy)")
                    Assert.Equal("Customers_{date}", FileName.Text)
                    UserActions.Leave(FileName)
                    UserActions.TypeInto(f.ExportAliasUltraTextEditor, "Clients")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal({"Customers_{date}", "Clients"}, {Saved.TableMapping(0).FileNameExpression, Saved.TableMapping(0).ExportAlias})
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' A database job's fields, from the job details page's field link (MariaDB on 127.0.0.1):
    ''' Match maps the Sage fields to the table's columns of the same names; OK refuses a column too
    ''' small for its Sage field and, once that row is deleted, saves the mappings.
    ''' </summary>
    <Fact>
    Public Sub DatabaseFieldsAreMatchedToTheTablesColumns()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Table As DataDataSet.TableMappingRow = UseDatabaseTable(30)
            Dim User As New UserActions
            User.WhenOpen(Of SelectExportFieldsDB)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    Dim Rows = f.UltraGrid1.Rows.Cast(Of UltraGridRow).ToList
                    Assert.Equal({"ACCOUNT_REF", "NAME"}, Rows.Select(Function(R) CStr(R.Cells("DbField").Value)))
                    UserActions.ClickOn(f, "Button2")
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    Assert.Equal("", Rows(0).Cells("DbField").ToolTipText)
                    Assert.Equal("Database field is too small to accept the sage data, the sage field size is:60 and your databse field size is:30", Rows(1).Cells("DbField").ToolTipText)
                    UserActions.ClickCell(f.UltraGrid1, Rows(1), "Delete", True)
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() Main.EditFieldMapping(Table.TableMappingID))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal({"ACCOUNT_REF=ACCOUNT_REF"}, Saved.FieldMapping.Select(Function(M) M.FieldName & "=" & M.DbField))
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Database options, from the Options button of the wizard's database page: Clear And Fill
    ''' needs no key fields (their list is disabled), the other modes do; finishing the wizard
    ''' saves the mode and the key field.
    ''' </summary>
    <Fact>
    Public Sub DatabaseOptionsSetTheUpdateModeAndItsKeyFields()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Table As DataDataSet.TableMappingRow = UseDatabaseTable(60)
            For Each Field In Table.GetFieldMappingRows
                Field.DbField = Field.FieldName
            Next
            Dim User As New UserActions
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    Dim Tables As UltraGrid = UserActions.Find(Of UltraGrid)(f, "GridDbFieldMap")
                    UserActions.ClickCell(Tables, Tables.Rows(0), "Options", True)
                    UserActions.ClickOn(f, "BtnNext")
                    UserActions.ClickOn(f, "BtnNext")
                End Sub)
            User.WhenOpen(Of DatabaseExportOptions)(
                Sub(f)
                    Assert.True(f.UltraCheckEditor1.Enabled)
                    f.UltraComboEditor1.Value = "4"
                    Assert.False(f.GrpWhereOptions.Enabled)
                    f.UltraComboEditor1.Value = "1"
                    Assert.True(f.GrpWhereOptions.Enabled)
                    UserActions.Leave(f.UltraComboEditor1)
                    UserActions.ClickCell(f.UltraGrid1, f.UltraGrid1.Rows(0), "IncludeInWhereSQL")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            Main.TreeView1.GetNodeByKey("Job_" & Table.JobID).Selected = True
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal(CInt(DatabaseUpdateMode.InsertUpdate), Saved.TableMapping(0).DatabaseUpdateMode)
            Assert.Equal({"ACCOUNT_REF"}, Saved.FieldMapping.Where(Function(M) M.IncludeInWhereSQL).Select(Function(M) M.FieldName))
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The last export time, from the job details page's link: the date editor starts at the job's
    ''' time; OK keeps the new time, saves it and shows it on the page.
    ''' </summary>
    <Fact>
    Public Sub LastExportedTimeIsEditedFromTheDetailsPage()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Job.LastExported = New Date(2024, 1, 31, 17, 0, 0).ToString
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True
            Dim Edited As New Date(2024, 3, 1, 9, 30, 0)
            Dim User As New UserActions
            User.WhenOpen(Of DateTimeEdit)(
                Sub(f)
                    Assert.Equal("Edit: Last Exported", f.Text)
                    Assert.Equal(New Date(2024, 1, 31, 17, 0, 0), f.UltraDateTimeEditor1.DateTime)
                    f.UltraDateTimeEditor1.DateTime = Edited
                    UserActions.ClickOn(f, "UltraButton1")
                End Sub)
            User.Run(Sub() Main.EditLastExportedTime(Job.JobID))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal(Edited, Date.Parse(Saved.Jobs(0).LastExported))
            Assert.Contains(Edited.ToString, Main.WebBrowser2.DocumentText)
        End Using
    End Sub

    ''' <summary>
    ''' A table without fields is offered the commonly used ones. Opened from the job details page,
    ''' the Fields dialog can be cancelled, which undoes its changes; there OK keeps them.
    ''' </summary>
    <Fact>
    Public Sub CommonFieldsAreOfferedWhenNoneAreChosen()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Table As DataDataSet.TableMappingRow = AppDataSet.TableMapping(0)
            For Each Field In Table.GetFieldMappingRows
                Field.Delete()
            Next
            SaveData()
            Dim Common As String() = {"ACCOUNT_REF", "ADDRESS_1", "CONTACT_NAME", "NAME"}
            Dim Ticked = Function(f As SelectExportFields) f.UltraGrid1.Rows.Cast(Of UltraGridRow).Where(Function(R) CBool(R.Cells("Selected").Value)).Select(Function(R) CStr(R.Cells("NameOdbc").Value)).ToArray
            Dim User As New UserActions
            User.Answer(DialogResult.Yes)
            User.WhenOpen(Of SelectExportFields)(
                Sub(f)
                    Assert.Equal(Common, Ticked(f))
                    UserActions.ClickOn(f, "Button3")
                End Sub)
            User.Run(Sub() Main.EditFieldMapping(Table.TableMappingID))
            Assert.Empty(Table.GetFieldMappingRows)

            User.Answer(DialogResult.Yes)
            User.WhenOpen(Of SelectExportFields)(
                Sub(f)
                    Assert.Equal(Common, Ticked(f))
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() Main.EditFieldMapping(Table.TableMappingID))
            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal(Common, Saved.FieldMapping.Select(Function(M) M.FieldName).OrderBy(Function(N) N))
            Dim Offer As String = "As there are no fields selected yet would you like the most commonly used fields selected as a starting point"
            Assert.Equal({Offer, Offer}, User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Only a text custom field takes a format (another type's is reset to None and locked); the
    ''' Delete button removes a custom field.
    ''' </summary>
    <Fact>
    Public Sub OnlyTextCustomFieldsAreFormattedAndDeleteRemovesOne()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Table As DataDataSet.TableMappingRow = AppDataSet.TableMapping(0)
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Count", "1", "Int32", "Double:c", False)
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Opened", "2024-03-01", "String", "DateTime:D", False)
            Dim User As New UserActions
            User.WhenOpen(Of SelectExportFields)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton1")
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.WhenOpen(Of CustomFields)(
                Sub(f)
                    Dim Count As UltraGridRow = f.UltraGrid1.Rows(0)
                    Assert.Equal({"None", "Disabled"}, {CStr(Count.Cells("DataFormat").Value), Count.Cells("DataFormat").Activation.ToString})
                    Dim Opened As UltraGridRow = f.UltraGrid1.Rows(1)
                    Assert.Equal({"DateTime:D", "AllowEdit"}, {CStr(Opened.Cells("DataFormat").Value), Opened.Cells("DataFormat").Activation.ToString})
                    UserActions.ClickCell(f.UltraGrid1, Opened, "Delete", True)
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() Main.EditFieldMapping(Table.TableMappingID))

            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal({"Count Int32 None"}, Saved.CustomFields.Select(Function(C) String.Join(" ", C.FieldName, C.DataType, C.DataFormat)))
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Custom fields in the filter preview: a fixed value (a text date shown in its chosen format),
    ''' today's date in its format, the job's last export, and an expression computed from the
    ''' record's fields.
    ''' </summary>
    <Fact>
    Public Sub CustomFieldsAreFilledInThePreview()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Table As DataDataSet.TableMappingRow = AppDataSet.TableMapping(0)
            AppDataSet.Jobs(0).LastExported = New Date(2024, 4, 1).ToString
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Opened", "2024-03-01", "String", "DateTime:D", False)
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Exported", "{CurrentDate}", "String", "DateTime:d", True)
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Since", "{LastExported}", "String", "None", True)
            AppDataSet.CustomFields.AddCustomFieldsRow(Table, "Label", "ACCOUNT_REF + ' - ' + NAME", "String", "None", True)
            Dim User As New UserActions
            User.WhenOpen(Of FrmDataFilters)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton3")
                    Dim Kendal As DataRow = CType(f.UltraGrid2.DataSource, DataTable).Select("ACCOUNT_REF='KEN001'").Single
                    Assert.Equal(New Date(2024, 3, 1).ToString("D"), Kendal("Opened"))
                    Assert.Equal(Date.Today.ToString("d"), Kendal("Exported"))
                    Assert.Equal("2024-04-01", Kendal("Since"))
                    Assert.Equal("KEN001 - Kendal Print Works", Kendal("Label"))
                    UserActions.ClickOn(f, "UltraButton2")
                End Sub)
            User.Run(Sub() Main.EditFilters(Table.TableMappingID))
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The rules of filter rows: a table without fields gets no filters; the first row is WHERE and
    ''' the next AND; each field type has its own operators and default (none for a date and time,
    ''' so OK refuses the row until one is chosen); "Updated Since Last Export" compares with the
    ''' job's last export and takes no value.
    ''' </summary>
    <Fact>
    Public Sub FilterRowsFollowTheirFieldsTypes()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Job.LastExported = New Date(2024, 4, 1).ToString
            Dim Invoices As DataDataSet.TableMappingRow = AppDataSet.TableMapping.AddTableMappingRow(Job, SageTableIDs.Invoices, "", 1, "", 1, False, "", "", True, "")
            Dim User As New UserActions
            User.WhenOpen(Of FrmDataFilters)(
                Sub(f)
                    UserActions.ClickCell(f.UltraGrid1, Nothing, "FieldName", True)
                    UserActions.ChooseFromMenu("RECORD_MODIFY_DATE")
                    Dim Modified As UltraGridRow = f.UltraGrid1.Rows(0)
                    Assert.Equal(DBNull.Value, Modified.Cells("Operator").Value)
                    UserActions.ClickOn(f, "UltraButton1")
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    Assert.Equal("Required", Modified.Cells("Operator").ToolTipText)
                    UserActions.ClickCell(f.UltraGrid1, Modified, "Operator", True)
                    UserActions.ChooseFromMenu("Updated Since Last Export")
                    Assert.Equal("{lastexported}", Modified.Cells("Value").Value)
                    Assert.Equal(Activation.Disabled, Modified.Cells("Value").Activation)

                    UserActions.LeaveGrid(f.UltraGrid1)
                    UserActions.ClickCell(f.UltraGrid1, Nothing, "FieldName", True)
                    UserActions.ChooseFromMenu("BALANCE")
                    Dim Balance As UltraGridRow = f.UltraGrid1.Rows(1)
                    Assert.Equal("AND", Balance.Cells("Clause").Value)
                    Assert.Equal("{0}={1}", Balance.Cells("Operator").Value)
                    UserActions.ClickCell(f.UltraGrid1, Balance, "Operator", True)
                    UserActions.ChooseFromMenu("More Than")
                    UserActions.TypeIntoCell(f.UltraGrid1, Balance, "Value", "10")
                    Assert.Equal("SELECT ACCOUNT_REF,NAME FROM SALES_LEDGER WHERE RECORD_MODIFY_DATE>={ts '2024-04-01'} AND BALANCE>10", f.GetSQL.SelectSQL)
                    UserActions.ClickOn(f, "UltraButton3")
                    Assert.Equal("1 Results", f.UltraLabel1.Text)
                    UserActions.LeaveGrid(f.UltraGrid1)
                    UserActions.ClickOn(f, "UltraButton1")
                End Sub)
            User.Run(
                Sub()
                    Main.EditFilters(Invoices.TableMappingID)
                    Main.EditFilters(AppDataSet.TableMapping(0).TableMappingID)
                End Sub)

            Assert.Equal({"Please select some fields before defining a filter."}, User.Messages)
            Dim Saved As New DataDataSet
            Saved.ReadXml(GarnoRa.My.MySettings.Default.DataFilePath)
            Assert.Equal({"WHERE RECORD_MODIFY_DATE {0}>={{ts '{1}'}} {lastexported}", "AND BALANCE {0}>{1} 10"}, Saved.DataFilters.Select(Function(F) String.Join(" ", F.Clause, F.FieldName, F._Operator, F.Value)))
        End Using
    End Sub

    ''' <summary>
    ''' Filter By Selection, on a previewed record's cell (right click): adds the filter "that
    ''' field equals this value", and the preview then finds only that record.
    ''' </summary>
    <Fact>
    Public Sub APreviewedValueBecomesAFilter()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim User As New UserActions
            User.WhenOpen(Of FrmDataFilters)(
                Sub(f)
                    UserActions.ClickOn(f, "UltraButton3")
                    Assert.Equal("4 Results", f.UltraLabel1.Text)
                    Dim Kendal As UltraGridRow = f.UltraGrid2.Rows.Cast(Of UltraGridRow).Single(Function(R) CStr(R.Cells("ACCOUNT_REF").Value) = "KEN001")
                    UserActions.RightClickCell(f.UltraGrid2, Kendal, "NAME")
                    UserActions.ChooseFromMenu("Filter By Selection")
                    Dim Filter As UltraGridRow = f.UltraGrid1.Rows.Cast(Of UltraGridRow).Single
                    Assert.Equal({"WHERE", "NAME", "{0}='{1}'", "Kendal Print Works"}, {"Clause", "FieldName", "Operator", "Value"}.Select(Function(K) Filter.Cells(K).Value))
                    UserActions.ClickOn(f, "UltraButton3")
                    Assert.Equal("1 Results", f.UltraLabel1.Text)
                    UserActions.ClickOn(f, "UltraButton2")
                End Sub)
            User.Run(Sub() Main.EditFilters(AppDataSet.TableMapping(0).TableMappingID))
            Assert.Empty(AppDataSet.DataFilters)
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' The options follow the job: an FTP job's file is named by its format, so its name field is
    ''' off; relations need two tables; Sage data older than version 15 cannot export updated
    ''' records only, so a database job's table has that option off.
    ''' </summary>
    <Fact>
    Public Sub OptionsFollowTheJobsTargetAndSageVersion()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Job.ExportTo = ExportTo.FTP
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True
            Dim User As New UserActions
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    Dim Tables As UltraGrid = UserActions.Find(Of UltraGrid)(f, "GridSelectedSageFields")
                    UserActions.ClickCell(Tables, Tables.Rows(0), "Options", True)
                    UserActions.ClickOn(f, "Button1")
                    UserActions.ClickOn(f, "BtnCancel")
                End Sub)
            User.WhenOpen(Of ExportOptions)(
                Sub(f)
                    Assert.Equal(".", f.LblFileExtension.Text)
                    Assert.False(f.FileNameExpressionUltraTextEditor.Enabled)
                    UserActions.ClickOn(f, "Button3")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))
            Assert.Equal({"Cannot set relationships when there are less that two enabled tables"}, User.Messages)

            Dim Table As DataDataSet.TableMappingRow = UseDatabaseTable(60)
            Table.ExportUpdatedDataOnly = True
            AppDataSet.SageConnections(0).SageVersion = 14
            User.WhenOpen(Of JobWizard)(
                Sub(f)
                    UserActions.ClickOn(f, "BtnNext")
                    Dim Tables As UltraGrid = UserActions.Find(Of UltraGrid)(f, "GridDbFieldMap")
                    UserActions.ClickCell(Tables, Tables.Rows(0), "Options", True)
                    UserActions.ClickOn(f, "BtnCancel")
                End Sub)
            User.WhenOpen(Of DatabaseExportOptions)(
                Sub(f)
                    Assert.False(f.UltraCheckEditor1.Enabled Or f.UltraCheckEditor1.Checked)
                    Assert.False(Table.ExportUpdatedDataOnly)
                    UserActions.ClickOn(f, "Button2")
                End Sub)
            User.Run(Sub() UserActions.ClickTool(Main, "EditJob"))
        End Using
    End Sub

    ''' <summary>
    ''' Makes the demo job a database job: a MySQL connection to MariaDB's exporttest on 127.0.0.1
    ''' and its table ib_customers (ACCOUNT_REF, and NAME of NameSize characters). Returns the job's table.
    ''' </summary>
    Private Shared Function UseDatabaseTable(ByVal NameSize As Integer) As DataDataSet.TableMappingRow
        Dim Builder As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = "127.0.0.1", .Database = "exporttest", .UserID = "exporter", .Password = "exporter-pw"}
        Using Connection As New MySql.Data.MySqlClient.MySqlConnection(Builder.ConnectionString)
            Connection.Open()
            For Each Sql As String In {"DROP TABLE IF EXISTS ib_customers", "CREATE TABLE ib_customers (ACCOUNT_REF VARCHAR(8) NULL, NAME VARCHAR(" & NameSize & ") NULL)"}
                Using Command As New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                    Command.ExecuteNonQuery()
                End Using
            Next
        End Using
        Dim Target = AppDataSet.DatabaseConnections.AddDatabaseConnectionsRow("Export test", "exporttest", "exporter", "exporter-pw", "127.0.0.1", DatabaseType.MySql, 30, 3306)
        Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
        Job.ExportTo = ExportTo.Database
        Job.DbConnectionID = Target.DbConnectionID
        Dim Table As DataDataSet.TableMappingRow = AppDataSet.TableMapping(0)
        Table.DbTable = "ib_customers"
        Return Table
    End Function

End Class
