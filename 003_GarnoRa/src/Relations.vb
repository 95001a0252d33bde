' A dialog that edits how the Sage tables mapped to one job relate to each other, and also shows
' that job's own row. Two binding sources feed it, one over TableRelations and one over Jobs, both
' filtered to the job. On load it builds a table picker from the job's table mappings, then
' replays the cell-change handler on every existing row so each row gets its field dropdowns.
' Picking a table rebuilds that row's field list and may prefill the column. OK commits the job
' edit and Cancel discards it, and Order Importer jobs get a locked grid.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Public Class Relations
    ''' <summary>
    ''' The job whose rows are shown, used in every filter and as the default JobID of new grid
    ''' rows.
    ''' </summary>
    Private JobID As Integer = 0
    Private SageSchema As GarnoRa.SageSchema
    Private AllowJoins As Boolean

    Public Sub New(ByVal ObjSageSchema As SageSchema, ByVal pJobID As Integer)
        Me.SageSchema = ObjSageSchema
        Me.JobID = pJobID

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub ErrorLogViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SharedCode.LoadErrorLog(JobID)

        ' CurrentRows keeps rows deleted in the grid out of the view while it stays bound.
        Me.BindingSource1.DataSource = New DataView(SharedCode.AppDataSet.TableRelations, "JobID=" & JobID, "", DataViewRowState.CurrentRows)
        Me.BindingSourceJobs.DataSource = New DataView(SharedCode.AppDataSet.Jobs, "JobID=" & JobID, "", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        Me.BindingSource1.Filter = "JobID=" & JobID
        Me.BindingSourceJobs.Filter = "JobID=" & JobID

        Dim SageTables As New List(Of String)
        Dim TableMapping As New DataView(SharedCode.AppDataSet.TableMapping, "JobID=" & JobID, "", DataViewRowState.CurrentRows)

        Dim SageTablesValueList As New Infragistics.Win.ValueList

        For Each Mapping As DataRowView In TableMapping
            ' Takes the first SageTables match, so each mapped TableID must exist there, or the
            ' (0) index fails.
            Dim Table As SageSchema.SageTablesRow = CType(Me.SageSchema.SageTables.Select("TableID=" & Mapping("TableID"))(0), SageSchema.SageTablesRow)
            ' Cells store the TableID and display the table description.
            SageTablesValueList.ValueListItems.Add(Table.TableID, Table.Description).Appearance.Image = My.Resources.Sage2008
        Next

        ' One ValueList instance serves both table columns, so both offer the same set of tables.
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("ParentTable").ValueList = SageTablesValueList
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("ChildTable").ValueList = SageTablesValueList

        ' New rows get this job's ID, so they still pass the JobID filter after they are added.
        Me.UltraGrid1.DisplayLayout.Bands(0).Columns("JobID").DefaultCellValue = JobID

        ' Loaded rows never raise CellChange, so the handler is called by hand for both table
        ' cells. A row with a ParentTable but an empty ParentColumn thus gets that table's primary
        ' key filled in.
        Dim re As RowEnumerator = Me.UltraGrid1.Rows.GetEnumerator()
        Do While re.MoveNext
            Dim Row As UltraGridRow = CType(re.Current, UltraGridRow)
            Me.UltraGrid1_CellChange(UltraGrid1, New CellEventArgs(Row.Cells("ParentTable")))
            Me.UltraGrid1_CellChange(UltraGrid1, New CellEventArgs(Row.Cells("ChildTable")))
        Loop

        Dim Job As DataDataSet.JobsRow = SharedCode.GetJobFromJobID(JobID)
        ' Only Order Importer jobs are restricted, and every other export type leaves the grid
        ' editable.
        Select Case Job.ExportTo
            Case ExportTo.OrderImporter
                Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
                Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
                Me.UltraGrid1.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
                Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Delete").CellActivation = Activation.Disabled
                Me.UltraCheckEditor1.CheckState = CheckState.Unchecked
                Job.UseJoins = False
                Me.UltraCheckEditor1.Enabled = False
        End Select

    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Pushes pending edits, such as the check editors' values, into the Jobs row before the
        ' dialog closes.
        Me.BindingSourceJobs.EndEdit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.BindingSourceJobs.CancelEdit()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraGrid1_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellChange

        ' Commits the row first, so the change is written to the bound data before the lookups
        ' below.
        e.Cell.Row.Update()

        Select Case e.Cell.Column.Key
            Case "ParentTable", "ChildTable"

                ' Concatenating with "" turns DBNull or Nothing into "", so a cleared table cell
                ' just exits without any lookup.
                If "" & e.Cell.Value = "" Then Exit Sub

                Dim Table As SageSchema.SageTablesRow = CType(Me.SageSchema.SageTables.Select("TableID=" & e.Cell.Value)(0), SageSchema.SageTablesRow)

                Dim FieldsValueList As New ValueList

                Dim SageFields As DataRow() = Me.SageSchema.SageFields.Select("TableID=" & e.Cell.Value)

                For i As Integer = 0 To SageFields.Length - 1
                    Dim SageField As SageSchema.SageFieldsRow = CType(SageFields(i), SageSchema.SageFieldsRow)
                    Dim Item As ValueListItem = FieldsValueList.ValueListItems.Add(SageField.NameOdbc, SageField.NameOdbc)
                    ' The table's primary-key field gets the key image, and every other field gets
                    ' the Sage image.
                    If SageField.NameOdbc = Table.PrimaryKeyOdbc Then
                        Item.Appearance.Image = My.Resources.key
                    Else
                        Item.Appearance.Image = My.Resources.Sage2008
                    End If

                Next

                Select Case e.Cell.Column.Key
                    Case "ParentTable"
                        e.Cell.Row.Cells("ParentColumn").ValueList = FieldsValueList
                        ' Fills in only an empty column, so a field the user already chose is kept
                        ' when the table changes.
                        If "" & e.Cell.Row.Cells("ParentColumn").Value = "" Then
                            e.Cell.Row.Cells("ParentColumn").Value = Table.PrimaryKeyOdbc
                        End If
                    Case "ChildTable"
                        e.Cell.Row.Cells("ChildColumn").ValueList = FieldsValueList
                        ' The child column defaults to the parent's field name, which suits joins
                        ' on a field with the same name. It is left alone if it already has a
                        ' value or the parent column is empty.
                        If "" & e.Cell.Row.Cells("ChildColumn").Value = "" And "" & e.Cell.Row.Cells("ParentColumn").Value <> "" Then
                            e.Cell.Row.Cells("ChildColumn").Value = e.Cell.Row.Cells("ParentColumn").Value
                        End If
                End Select

        End Select

    End Sub

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton

        ' False skips the delete prompt. The handler does not check which column's button was
        ' clicked.
        e.Cell.Row.Delete(False)

    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' A column cell stays disabled until its table is chosen, since its dropdown is built from
        ' that table.
        If e.Row.Cells("ParentTable").Value Is DBNull.Value Then
            e.Row.Cells("ParentColumn").Activation = Activation.Disabled
        Else
            e.Row.Cells("ParentColumn").Activation = Activation.AllowEdit
        End If
        If e.Row.Cells("ChildTable").Value Is DBNull.Value Then
            e.Row.Cells("ChildColumn").Activation = Activation.Disabled
        Else
            e.Row.Cells("ChildColumn").Activation = Activation.AllowEdit
        End If
    End Sub

    Private Sub UltraCheckEditor1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraCheckEditor1.CheckStateChanged
        ' The second option can be set only while the first is unchecked.
        Me.UltraCheckEditor2.Enabled = Not Me.UltraCheckEditor1.Checked
    End Sub

End Class
