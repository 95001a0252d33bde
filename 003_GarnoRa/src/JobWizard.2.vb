' Edits one job record. The constructor finds the job row and records the category and edit mode.
' Load binds the connection, category, table-mapping and job sources to views filtered to that
' job, then sets up the category combo and the list of export extensions. The grid handlers keep
' each row's cell activation in step with whether it is enabled and has a table chosen, rebuild
' field mappings when the table changes, and open the fields, filter and options dialogs.
' Finishing commits pending edits and returns OK, and cancelling drops them and returns Cancel.
Partial Public Class JobWizard
    Inherits System.Windows.Forms.Form

    Dim GotSageData As Boolean = False
    Dim JobID As Integer = 0
    Dim CategoryID As Integer = 0

    ''' <summary>
    ''' Stays True until Load has set up the binding sources, and is cleared just before the
    ''' category combo is given its value.
    ''' </summary>
    Dim FormIsLoading As Boolean = True

    Dim DataBaseSchama As New Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Defaults to True, so the parameterless constructor leaves the category combo read-only and
    ''' the categories button hidden.
    ''' </summary>
    Dim IsEdit As Boolean = True

    ''' <summary>
    ''' JobToEdit must match an existing Jobs row, because indexing the Select result with (0)
    ''' throws when no row matches.
    ''' </summary>
    Public Sub New(JobToEdit As Integer, pIsEdit As Boolean, Optional CatID As Integer = 0)
        ' This call is required by the designer.
        JobID = JobToEdit
        ' Job is assigned before InitializeComponent, so the job row is already set when the
        ' designer code runs.
        Job = DirectCast(AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow)
        CategoryID = CatID
        IsEdit = pIsEdit
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Leaves JobID at 0 and does not assign Job, so Load filters every view on JobID=0.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub JobWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BsSageConnections.DataSource = AppDataSet
        BsDatabaseConnections.DataSource = AppDataSet
        BsFTPConnections.DataSource = AppDataSet
        BsJobCategories.DataSource = AppDataSet
        ' Each view keeps only this job's current rows, which leaves out deleted ones, and the
        ' table mappings are ordered by SortOrder.
        BsTableMapping.DataSource = New DataView(AppDataSet.TableMapping, "JobID=" & JobID, "SortOrder", DataViewRowState.CurrentRows)
        JobsBindingSource.DataSource = New DataView(AppDataSet.Jobs, "JobID=" & JobID, "", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BsTableMapping.Filter = "JobID=" & JobID
        JobsBindingSource.Filter = "JobID=" & JobID

        FormIsLoading = False
        ' With the default CatID of 0, the combo is given 0 as its value.
        JobCategoryUltraComboEditor.Value = CategoryID

        ' In edit mode the category cannot change, and the branches below make the combo look
        ' fixed (list-only, faded border, no button) or editable.
        JobCategoryUltraComboEditor.ReadOnly = IsEdit
        If JobCategoryUltraComboEditor.ReadOnly Then
            JobCategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
            JobCategoryUltraComboEditor.Appearance.BorderAlpha = Infragistics.Win.Alpha.Disabled
            JobCategoryUltraComboEditor.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Else
            JobCategoryUltraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            JobCategoryUltraComboEditor.Appearance.BorderAlpha = Infragistics.Win.Alpha.UseDefault
            JobCategoryUltraComboEditor.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        End If

        BtnCategories.Visible = Not IsEdit
        GridSorter1.StartSorting()

        ' Lists each loaded add-in assembly that yields a data-export class, storing its file
        ' location as the value and the add-in name as the display text. Assemblies that give
        ' Nothing are skipped.
        For Each asm As Reflection.Assembly In LoadedAddins
            Dim DataExportClass = GetDataExportClass(asm)
            If DataExportClass IsNot Nothing Then
                LstExtension.Items.Add(asm.Location, DataExportClass.AddinName)
            End If
        Next
        ' Bound after the items are filled, so the Extension path stored on the job row can match
        ' one of the listed values.
        LstExtension.DataBindings.Add(New Binding("Value", JobsBindingSource, "Extension", True))

    End Sub


    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Dim SageConnectionsForm As New SageConnections()
        ' RejectChanges rolls back every uncommitted change in the SageConnections table,
        ' including any made before this dialog opened.
        If SageConnectionsForm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            AppDataSet.SageConnections.RejectChanges()
        End If
        SageConnectionsForm.Close()
        SageConnectionsForm.Dispose()

    End Sub
    Private Sub GridSelectedSageFields_AfterRowInsert(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridSelectedSageFields.AfterRowInsert
        ' New rows take this job's ID, so they pass the JobID filter on the table-mapping view.
        e.Row.Cells("JobID").Value = Job.JobID
    End Sub
    Private Sub GridSelectedSageFields_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridSelectedSageFields.InitializeRow

        ' For OrderImporter jobs, every row is forced to enabled, and below, IsEnabled and Delete are
        ' locked.
        If Job.ExportTo = ExportTo.OrderImporter Then
            e.Row.Cells("IsEnabled").Value = True
        End If

        ' Worked case: an enabled row with a DBNull TableID gets an editable TableID, but Fields,
        ' Filter and Options stay disabled until a table is chosen. A disabled row locks all four
        ' of them.
        If Convert.ToBoolean(e.Row.Cells("IsEnabled").Text) Then
            e.Row.Cells("TableID").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("Fields").ToolTipText = "Choose the fields to export"
            e.Row.Cells("Filter").ToolTipText = "Filter the records to export"
            e.Row.Cells("Delete").ToolTipText = "Delete this row"
            e.Row.Cells("Options").ToolTipText = "Options"

            If e.Row.Cells("TableID").Value IsNot System.DBNull.Value Then
                e.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                e.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                e.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Else
                e.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                e.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                e.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End If
        Else
            e.Row.Cells("TableID").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        End If
        If Job.ExportTo = ExportTo.OrderImporter Then
            e.Row.Cells("IsEnabled").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("Delete").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Else
            e.Row.Cells("IsEnabled").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            e.Row.Cells("Delete").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        End If
    End Sub
    ''' <summary>
    ''' The add-new row has no saved mapping yet, so its action cells start disabled. Any exception
    ''' while setting them is ignored.
    ''' </summary>
    Private Sub GridSelectedSageFields_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles GridSelectedSageFields.InitializeTemplateAddRow
        Try
            e.TemplateAddRow.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.TemplateAddRow.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.TemplateAddRow.Cells("Delete").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.TemplateAddRow.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridSelectedSageFields_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridSelectedSageFields.CellChange
        ' Any edit unlocks the row's cells. Update then commits the row, so the data row holds the
        ' new value before the TableID check below.
        e.Cell.Row.Cells("Fields").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("TableID").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("Filter").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("Delete").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Cells("Options").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        e.Cell.Row.Update()

        ' Changing the table drops every field mapping of this table mapping. Each field of the
        ' new table marked Common is then added back, keyed by its NameOdbc.
        If e.Cell.Column.Key = "TableID" Then
            For Each row As DataDataSet.FieldMappingRow In AppDataSet.FieldMapping.Select("TableMappingID=" & e.Cell.Row.Cells("TableMappingID").Value)
                row.Delete()
            Next
            ' A cleared table leaves the mapping with no fields.
            If e.Cell.Row.Cells("TableID").Value IsNot System.DBNull.Value AndAlso e.Cell.Row.Cells("TableID").Value IsNot Nothing Then
            For Each FieldsRow As SageSchema.SageFieldsRow In SageSchema.SageFields.Select("TableID=" & e.Cell.Row.Cells("TableID").Value)
                If FieldsRow.Common Then
                    Dim NewFieldMappingRow As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.NewFieldMappingRow()
                    NewFieldMappingRow.TableMappingID = e.Cell.Row.Cells("TableMappingID").Value
                    NewFieldMappingRow.FieldName = FieldsRow.NameOdbc
                    AppDataSet.FieldMapping.AddFieldMappingRow(NewFieldMappingRow)
                End If
            Next
            End If
        End If
    End Sub
    Private Sub GridSelectedSageFields_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridSelectedSageFields.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "Delete"
                If MsgBox("Are you sure you want to delete this row?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                    ' The relations removed are this job's relations where the row's table is
                    ' either the parent or the child. A row without a table has none to remove.
                    If e.Cell.Row.Cells("TableID").Value IsNot System.DBNull.Value Then
                        Dim TableRelationRows() As DataRow
                        TableRelationRows = AppDataSet.TableRelations.Select("JobID=" & Job.JobID & " AND (ParentTable=" & e.Cell.Row.Cells("TableID").Value & " OR ChildTable=" & e.Cell.Row.Cells("TableID").Value & ")")
                        For Each row1 As DataDataSet.TableRelationsRow In TableRelationRows
                            row1.Delete()
                        Next
                    End If

                    ' False suppresses the grid's own prompt, since the user has already
                    ' confirmed.
                    e.Cell.Row.Delete(False)
                End If
            Case "Fields"

                Dim SelectDatabaseFieldsForm As New SelectExportFields(SageSchema, e.Cell.Row.ListObject.Row)
                SelectDatabaseFieldsForm.ShowDialog(Me)
                SelectDatabaseFieldsForm.Close()
                SelectDatabaseFieldsForm.Dispose()
                ' Field choices can change what the export needs, so the selections are checked
                ' again after the dialog closes.
                ValidateExportSelections(False)
            Case "Filter"
                ' A filter needs at least one mapped field, so with zero FieldMapping rows the
                ' user is told to pick fields first.
                If AppDataSet.FieldMapping.Select("TableMappingID=" & e.Cell.Row.Cells("TableMappingID").Value).Length = 0 Then
                    MsgBox("Please select some fields before defining a filter.", MsgBoxStyle.Exclamation, "Filter")
                Else
                    Dim SelectDatabaseFieldsForm As New FrmDataFilters(Job, e.Cell.Row.ListObject.Row, SageSchema)
                    SelectDatabaseFieldsForm.ShowDialog(Me)
                    SelectDatabaseFieldsForm.Close()
                    SelectDatabaseFieldsForm.Dispose()

                End If

            Case "Options"
                Dim SelectDatabaseFieldsForm As New ExportOptions(SageSchema, e.Cell.Row.ListObject.Row)
                SelectDatabaseFieldsForm.ShowDialog(Me)
                SelectDatabaseFieldsForm.Close()
                SelectDatabaseFieldsForm.Dispose()


        End Select


    End Sub
    Private Sub WizardFinish_CloseFromNext(sender As Object, e As NorvatorUI.Wizard.PageEventArgs) Handles WizardFinish.CloseFromNext
        ' EndEdit pushes any pending edit on the current rows into the data set before the form
        ' closes with OK.
        BsTableMapping.EndEdit()
        JobsBindingSource.EndEdit()

        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Cancel drops the edit in progress and closes the wizard with Cancel; the caller then
    ''' rejects the changes made to the data set.
    ''' </summary>
    Private Sub Wizard1_CloseFromCancel(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wizard1.CloseFromCancel
        BsTableMapping.CancelEdit()
        JobsBindingSource.CancelEdit()

        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
