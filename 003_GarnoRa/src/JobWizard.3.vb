' Runs the job wizard's first step and the page routing for extension exporters. When the user
' presses Next on the start page, the handler checks the job name, the file name expression and
' that the name is unique in its category. It then loads the schema for the connection's data
' version and picks the next page from the chosen export target. For an extension target, the
' matching add-in supplies a dataset schema that InitExtensionTables merges into the job's mapping
' rows in AppDataSet. Its WizardPath list of page names drives GetWizardNext and GetWizardBack.
Imports System.IO
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Data
Imports SageSDOObjects
Imports Infragistics.Win.UltraWinGrid

Partial Public Class JobWizard
    Inherits System.Windows.Forms.Form

#Region " Code Entered by Developer "

    ''' <summary>
    ''' Every failed check sets e.Page back to WizardStart and exits, so the user stays on the start
    ''' page with the error shown. Later steps only run once all checks pass.
    ''' </summary>
    Private Sub WizardStart_CloseFromNext(ByVal sender As Object, ByVal e As NorvatorUI.Wizard.PageEventArgs) Handles WizardStart.CloseFromNext
        ' Check the information entered by the user is valid
        If UltraValidator1.Validate(UltraValidator1.ValidationGroups("General"), True, False).IsValid = False Then
            e.Page = WizardStart
            Exit Sub
        End If

        ' The name is checked separately from the validator group because it must also work as a
        ' file system name.
        If ValidateTextForFileSystem(JobName.Text) = False Then
            Me.ErrorProvider1.SetError(Me.JobName, "Job name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|")
            e.Page = WizardStart
            Exit Sub
        End If

        ' The expression is only checked while its editor is enabled, so a disabled editor holding
        ' bad text does not block the wizard.
        If FileNameExpressionUltraTextEditor.Enabled AndAlso
                ValidateTextForFileSystem(FileNameExpressionUltraTextEditor.Text) = False Then
            ErrorProvider1.SetError(FileNameExpressionUltraTextEditor,
                                    "Resulting file name would be invalid, it cannot contain any of the following characters \/:*?""<>|")
            e.Page = WizardStart
            Exit Sub
        End If

        ' check if the job already exists
        Dim ExistingJobs() As DataDataSet.JobsRow = AppDataSet.Jobs.Select("CategoryID=" & JobCategoryUltraComboEditor.Value & " AND JobName='" & JobName.Text.Replace("'", "''") & "'")

        ' A match with the same JobID is the job being edited, so only a different job with this
        ' name in the category counts as a duplicate.
        For i As Integer = 0 To ExistingJobs.Length - 1
            If ExistingJobs(i).JobID <> Job.JobID Then
                Me.ErrorProvider1.SetError(Me.JobName, "Category """ & JobCategoryUltraComboEditor.Text & """ already contains a job called """ & JobName.Text & """")
                e.Page = WizardStart
                Exit Sub
            End If
        Next

        ' This stores the connection in the form's SageConnection field. Its data path gives the
        ' data version, which picks the schema loaded next.
        SageConnection = GetSageConnectionInfo(Job.SageConnectionID)

        Dim SageDataVersion As Integer = SageSDOObjects.Shared.GetDataVersion(SageConnection.SageAccDataPath)

        ' load the database structure
        SageSchema = GetSageSchemaData(SageDataVersion)

        ' An empty filter keeps every current row of SageTables, and the view is sorted by the
        ' SortOrder column.
        BsSageTables.DataSource = New DataView(SageSchema.SageTables, "", "SortOrder", DataViewRowState.CurrentRows)

        ' Clean any foreign mappings
        CleanMappings()

        ' Hide SOI mapping button
        Me.BtnSOIDataSource.Visible = False

        ' Reset the grid editing options
        Me.GridSelectedSageFields.DisplayLayout.Bands(0).Columns("TableID").CellActivation = Activation.AllowEdit
        Me.GridSelectedSageFields.DisplayLayout.Bands(0).Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[Default]
        Me.GridSelectedSageFields.DisplayLayout.Bands(0).Override.AllowAddNew = AllowAddNew.[Default]

        ' The combo value is turned into the ExportTo enum, and each case sets which page the
        ' wizard shows next.
        Dim ExportTo As ExportTo = ExportToComboEditor.Value

        Select Case ExportTo
            Case GarnoRa.ExportTo.URL
                e.Page = WizardExportSelections

            Case GarnoRa.ExportTo.XML
                e.Page = WizardExportSelections

            Case GarnoRa.ExportTo.Csv
                e.Page = WizardExportSelections

            Case GarnoRa.ExportTo.Excel
                Try
                    ' The COM server is created and closed at once only to prove it can be
                    ' started. Any failure keeps the wizard on its current page.
                    Dim Dummy = CreateObject("Excel.Application", "")
                    Dummy.Quit()
                    e.Page = WizardExportSelections
                Catch erf As Exception
                    ' The message is matched by its exact text to give a hint that the application
                    ' is not installed. Any other error is shown as it is.
                    If erf.Message = "Cannot create ActiveX component." Then
                        MsgBox("Cannot create ActiveX component." & vbNewLine & "The most likely reason is you don't have Excel installed on this computer.", MsgBoxStyle.Exclamation, "Excel Test")
                    Else
                        MsgBox(erf.Message, MsgBoxStyle.Exclamation, "Word Error")
                    End If
                    e.Page = Wizard1.Page
                End Try

            Case GarnoRa.ExportTo.Database
                e.Page = WizardDatabase

            Case GarnoRa.ExportTo.WordMailMerge
                Try
                    ' This runs the same start-and-quit probe as the Excel case, this time for
                    ' Word.
                    Dim Dummy = CreateObject("Word.Application", "")
                    Dummy.Quit()
                    e.Page = WizardExportSelections
                Catch erp As Exception
                    If erp.Message = "Cannot create ActiveX component." Then
                        MsgBox("Cannot create ActiveX component." & vbNewLine & "The most likely reason is you don't have Word installed on this computer.", MsgBoxStyle.Exclamation, "Word Test")
                    Else
                        MsgBox(erp.Message, MsgBoxStyle.Exclamation, "Word Error")
                    End If
                    e.Page = Wizard1.Page
                End Try

            Case GarnoRa.ExportTo.Email
                e.Page = WizardExportSelections

            Case GarnoRa.ExportTo.FTP
                e.Page = WizardExportSelections

            Case GarnoRa.ExportTo.OrderImporter
                ' The data source dialog only appears while the grid is empty. Choosing OK builds
                ' the tables from the selected option; cancelling stays on WizardStart.
                If Me.GridSelectedSageFields.Rows.Count = 0 Then
                    Dim SOIDataSource As New ChooseSOIDataSource(Job.SOIDataSource)
                    If SOIDataSource.ShowDialog(Me) = DialogResult.OK Then
                        InitSOITables(SOIDataSource.UltraOptionSet1.Value)
                        e.Page = WizardExportSelections
                    Else
                        e.Page = WizardStart
                    End If
                Else
                    e.Page = WizardExportSelections
                End If

                ' Lock the grid that has been filled in
                Me.GridSelectedSageFields.DisplayLayout.Bands(0).Columns("TableID").CellActivation = Activation.Disabled
                Me.GridSelectedSageFields.DisplayLayout.Bands(0).Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
                Me.GridSelectedSageFields.DisplayLayout.Bands(0).Override.AllowAddNew = AllowAddNew.Yes
                Me.BtnSOIDataSource.Visible = True

            Case GarnoRa.ExportTo.Extension
                ' Get addin selected and ensure that we get the data export object
                Dim DataExportDLL = LoadedAddins.FirstOrDefault(Function(A) A.Location.Equals(LstExtension.Value, StringComparison.OrdinalIgnoreCase))
                ' If no add-in matches, e.Page is not set here and keeps whatever page the event
                ' arguments already hold. The LocalDirectory case below does the same.
                If DataExportDLL IsNot Nothing Then
                    Dim DataExportClass = GetDataExportClass(DataExportDLL)
                    InitExtensionTables(DataExportClass)
                    ' The page after "WizardStart" in the add-in's own WizardPath is shown next,
                    ' so the add-in decides the order of the wizard's pages.
                    e.Page = GetWizardNext(DataExportClass, "WizardStart")
                End If

            Case GarnoRa.ExportTo.LocalDirectory

        End Select
    End Sub

    ''' <summary>
    ''' Finds the selected add-in the same way as the Extension case, then defers to the overload.
    ''' It returns Nothing when no add-in matches.
    ''' </summary>
    Public Function GetWizardNext(ByVal CurrentPageName As String) As NorvatorUI.Wizard.WizardPage
        ' Get addin selected and ensure that we get the data export object
        Dim DataExportDLL = LoadedAddins.FirstOrDefault(Function(A) A.Location.Equals(LstExtension.Value, StringComparison.OrdinalIgnoreCase))
        If DataExportDLL IsNot Nothing Then
            Dim DataExportClass = GetDataExportClass(DataExportDLL)
            Return GetWizardNext(DataExportClass, CurrentPageName)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' WizardPath is read late-bound, so any object that exposes it works. A name missing from the
    ''' path gives index -1, so the first entry is used; the current page must not be the last
    ''' entry, or the list indexer throws.
    ''' </summary>
    Public Function GetWizardNext(ByVal DataExporter As Object, ByVal CurrentPageName As String) As NorvatorUI.Wizard.WizardPage
        Dim WizardPath As List(Of String) = DataExporter.WizardPath
        Dim CurrentIndex As Integer = WizardPath.IndexOf(CurrentPageName)
        Dim NextPage As String = WizardPath(CurrentIndex + 1)
        ' Pages are matched by control Name, so entries in WizardPath must equal the wizard page
        ' names exactly.
        Dim NewPage = (From P As NorvatorUI.Wizard.WizardPage In Wizard1.Pages
                Where P.Name = NextPage).FirstOrDefault

        If NewPage IsNot Nothing Then
            Return NewPage
        Else
            Return Nothing
        End If
    End Function

    Public Function GetWizardBack(ByVal CurrentPageName As String) As NorvatorUI.Wizard.WizardPage
        ' Get addin selected and ensure that we get the data export object
        Dim DataExportDLL = LoadedAddins.FirstOrDefault(Function(A) A.Location.Equals(LstExtension.Value, StringComparison.OrdinalIgnoreCase))
        If DataExportDLL IsNot Nothing Then
            Dim DataExportClass = GetDataExportClass(DataExportDLL)
            Return GetWizardBack(DataExportClass, CurrentPageName)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' This mirrors GetWizardNext, stepping one entry back. The current page must be in the path
    ''' and must not be the first entry, or the indexer throws.
    ''' </summary>
    Public Function GetWizardBack(ByVal DataExporter As Object, ByVal CurrentPageName As String) As NorvatorUI.Wizard.WizardPage
        Dim WizardPath As List(Of String) = DataExporter.WizardPath
        Dim CurrentIndex As Integer = WizardPath.IndexOf(CurrentPageName)
        Dim NextPage As String = WizardPath(CurrentIndex - 1)
        Dim NewPage = (From P As NorvatorUI.Wizard.WizardPage In Wizard1.Pages
                Where P.Name = NextPage).FirstOrDefault

        If NewPage IsNot Nothing Then
            Return NewPage
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Merges the exporter's dataset schema into this job's rows in three passes. First it removes
    ''' table mappings the exporter no longer has, then it adds missing table, field and custom
    ''' field mappings, then missing relations. Existing rows are kept, so running it again adds
    ''' nothing twice.
    ''' </summary>
    Public Sub InitExtensionTables(ByVal DataExporter As Object)
        Dim DataExportDataSet As DataSet = DataExporter.GetDataSchema()

        ' This local SageSchema hides the form field of the same name, so the schema loaded in the
        ' start handler is not used here.
        Dim SageSchema As SageSchema = GetSageSchemaData(-1)

        ' Clean up anything that references a table that doesn't exist
        For Each CurrentMapping In (From Mapped In AppDataSet.TableMapping
                                    From Schema In SageSchema.SageTables
                                    Where Mapped.RowState <> DataRowState.Deleted AndAlso
                                        Mapped.TableID = Schema.TableID
                                    Select Mapped, Schema).ToList

            ' The join is copied into a list before the loop because Delete changes RowState, and
            ' that would affect a query still being read. A mapping is deleted when no exporter
            ' table has the schema table's NameOdbc.
            If (From Items As DataTable In DataExportDataSet.Tables
                Select Items
                Where Items.TableName = CurrentMapping.Schema.NameOdbc).Count = 0 Then
                ' table does not exist, delete the TableMapRecord
                CurrentMapping.Mapped.Delete()
            End If
        Next

        ' Try to match the datadataset of the data export to the sageschema and fill in field mappings
        For Each CurrentExtTable As DataTable In DataExportDataSet.Tables
            ' Exporter tables are tied to schema tables by NameOdbc. A table with no match is
            ' skipped, and so are its columns.
            Dim CurrentMappedTable = (From M In SageSchema.SageTables
                            Where M.NameOdbc = CurrentExtTable.TableName).FirstOrDefault

            If CurrentMappedTable IsNot Nothing Then
                ' Hey it is mapped, now make sure it has been correctly put up in the normalise table
                Dim CurrentTableMap As DataDataSet.TableMappingRow = (From M In AppDataSet.TableMapping
                                                                      Where M.RowState <> DataRowState.Deleted AndAlso
                                                                          M.TableID = CurrentMappedTable.TableID).FirstOrDefault

                ' A table mapping is created for the current JobID only when no row for this table
                ' is already there, deleted rows aside.
                If CurrentTableMap Is Nothing Then
                    CurrentTableMap = AppDataSet.TableMapping.NewTableMappingRow
                    CurrentTableMap.JobID = JobID
                    CurrentTableMap.TableID = CurrentMappedTable.TableID
                    AppDataSet.TableMapping.AddTableMappingRow(CurrentTableMap)
                End If

                ' ok all table mapping has now run by the looks of it
                For Each CurrentExtField As DataColumn In CurrentExtTable.Columns
                    Dim CurrentMappedSageColumn = (From M In SageSchema.SageFields
                            Where M.TableID = CurrentMappedTable.TableID AndAlso
                                M.NameOdbc = CurrentExtField.ColumnName).FirstOrDefault

                    ' A column whose name matches a schema field of the same table becomes a
                    ' FieldMapping. Any other column becomes a CustomFields row, so every column
                    ' of a mapped table ends up in one of the two.
                    If CurrentMappedSageColumn IsNot Nothing Then
                        ' we are matching with a sage field
                        Dim CurrentMappedSageField As DataDataSet.FieldMappingRow = (From M In AppDataSet.FieldMapping
                                Where M.RowState <> DataRowState.Deleted AndAlso M.TableMappingID = CurrentTableMap.TableMappingID AndAlso
                                    M.FieldName = CurrentExtField.ColumnName).FirstOrDefault

                        If CurrentMappedSageField Is Nothing Then
                            CurrentMappedSageField = AppDataSet.FieldMapping.NewFieldMappingRow
                            CurrentMappedSageField.TableMappingID = CurrentTableMap.TableMappingID
                            CurrentMappedSageField.FieldName = CurrentExtField.ColumnName
                            AppDataSet.FieldMapping.AddFieldMappingRow(CurrentMappedSageField)
                        End If
                    Else
                        ' ok it is a a custom field then
                        Dim CurrentMappedSageField As DataDataSet.CustomFieldsRow = (From M In AppDataSet.CustomFields
                                Where M.RowState <> DataRowState.Deleted AndAlso M.TableMappingID = CurrentTableMap.TableMappingID AndAlso
                                    M.FieldName = CurrentExtField.ColumnName).FirstOrDefault

                        If CurrentMappedSageField Is Nothing Then
                            CurrentMappedSageField = AppDataSet.CustomFields.NewCustomFieldsRow
                            CurrentMappedSageField.TableMappingID = CurrentTableMap.TableMappingID
                            CurrentMappedSageField.FieldName = CurrentExtField.ColumnName
                            AppDataSet.CustomFields.AddCustomFieldsRow(CurrentMappedSageField)
                        End If
                    End If
                Next
            End If
        Next

        For Each CurrentExtRelationship As DataRelation In DataExportDataSet.Relations
            ' Take the first table pair that have the same name as a sage table pair
            Dim SageParentTable = (From M In SageSchema.SageTables
                    Where M.NameOdbc = CurrentExtRelationship.ParentTable.TableName).FirstOrDefault

            Dim SageChildTable = (From M In SageSchema.SageTables
                    Where M.NameOdbc = CurrentExtRelationship.ChildTable.TableName).FirstOrDefault

            ' A relation is only recorded when both its parent and child table names match schema
            ' tables.
            If SageParentTable IsNot Nothing AndAlso
                    SageChildTable IsNot Nothing Then
                Dim CurrentSageTableRelationship As DataDataSet.TableRelationsRow = (From T As DataDataSet.TableRelationsRow In AppDataSet.TableRelations
                        Where T.JobID = JobID AndAlso
                            T.ParentTable = SageParentTable.TableID AndAlso
                            T.ChildTable = SageChildTable.TableID).FirstOrDefault

                If CurrentSageTableRelationship Is Nothing Then
                    ' Ok so it may not exist also but should it, it is part of the data export's schema after all
                    CurrentSageTableRelationship = AppDataSet.TableRelations.NewTableRelationsRow
                    CurrentSageTableRelationship.JobID = JobID
                    CurrentSageTableRelationship.ParentTable = SageParentTable.TableID
                    CurrentSageTableRelationship.ChildTable = SageChildTable.TableID
                    ' Only the first column pair is stored, so a relation built on several columns
                    ' is kept as its first pair only.
                    CurrentSageTableRelationship.ParentColumn = CurrentExtRelationship.ParentColumns(0).ColumnName
                    CurrentSageTableRelationship.ChildColumn = CurrentExtRelationship.ChildColumns(0).ColumnName
                    AppDataSet.TableRelations.AddTableRelationsRow(CurrentSageTableRelationship)
                End If
            End If
        Next
    End Sub
#End Region

End Class
