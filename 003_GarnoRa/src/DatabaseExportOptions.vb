' A dialog that edits the export settings for one table mapping and its field mappings. Both are
' bound through views of the shared application dataset, filtered to the mapping's TableMappingID.
' On load, each field-mapping row's values are copied so that Cancel can restore them. OK commits
' pending binding edits, and Cancel abandons them and writes back the copied values. The grid
' marks the primary key field with an icon, and the update-mode combo enables or disables the
' where-options group.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports system.windows.forms
Imports System.Collections.Generic
Public Class DatabaseExportOptions
    Dim SageSchema As SageSchema
#Region " Windows Form Designer generated code "
    Dim TableInfo As DataDataSet.TableMappingRow
    Dim SageTableInfo As SageSchema.SageTablesRow
    Dim SageConnectionInfo As DataDataSet.SageConnectionsRow
    ''' <summary>
    ''' Holds each field-mapping row's values from load time, keyed by row, so Cancel can undo
    ''' changes already committed to rows, which CancelEdit cannot reach.
    ''' </summary>
    Dim WhereFieldsSnapshot As New Dictionary(Of DataRow, Object())
    Public Sub New(ByVal ObjSageSchema As SageSchema, ByVal ObjTableInfo As DataDataSet.TableMappingRow)
        MyBase.New()
        Me.SageSchema = ObjSageSchema
        TableInfo = ObjTableInfo
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Throws if no schema table matches TableID. UltraGrid1_InitializeRow reads the result to
        ' find the key field.
        SageTableInfo = DirectCast(SageSchema.SageTables.Select("TableID=" & TableInfo.TableID)(0), SageSchema.SageTablesRow)
        BsTables.DataSource = New DataView(SharedCode.AppDataSet.TableMapping, "TableMappingID=" & TableInfo.TableMappingID, "", DataViewRowState.CurrentRows)
        Dim WhereView As New DataView(SharedCode.AppDataSet.FieldMapping, "TableMappingID=" & TableInfo.TableMappingID, "", DataViewRowState.CurrentRows)
        BsWhereFields.DataSource = WhereView
        For Each Drv As DataRowView In WhereView
            ' ItemArray returns a new array, so later edits to the row do not alter this copy.
            WhereFieldsSnapshot(Drv.Row) = Drv.Row.ItemArray
        Next
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BsTables.Filter = "TableMappingID=" & TableInfo.TableMappingID
        BsWhereFields.Filter = "TableMappingID=" & TableInfo.TableMappingID
        Dim ObjJobInfo As datadataset.JobsRow = SharedCode.GetJobFromJobID(TableInfo.JobID)
        SageConnectionInfo = SharedCode.GetSageConnectionInfo(CStr(ObjJobInfo.SageConnectionID))
        ' For versions below 15 the option is unchecked, disabled and set to False on TableInfo
        ' directly. That write is not in the snapshot, so Cancel does not revert it.
        If SageConnectionInfo.SageVersion < 15 Then
            Me.UltraCheckEditor1.Checked = False
            Me.UltraCheckEditor1.Enabled = False
            Me.TableInfo.ExportUpdatedDataOnly = False
        Else
            Me.UltraCheckEditor1.Enabled = True
        End If

    End Sub
#End Region

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Pushes any in-progress cell edit into the rows before OK, so the last edit is kept.
        BsTables.EndEdit()
        BsWhereFields.EndEdit()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        BsTables.CancelEdit()
        BsWhereFields.CancelEdit()
        For Each Entry As KeyValuePair(Of DataRow, Object()) In WhereFieldsSnapshot
            ' Rows detached or deleted since load are skipped, because assigning to them would
            ' fail.
            If Entry.Key.RowState = DataRowState.Detached OrElse Entry.Key.RowState = DataRowState.Deleted Then Continue For
            For i As Integer = 0 To Entry.Value.Length - 1
                ' Read-only columns are skipped, and only differing values are assigned. For
                ' example, a value "A" at load that was edited to "B" is set back to "A".
                If Not Entry.Key.Table.Columns(i).ReadOnly AndAlso Not Object.Equals(Entry.Key(i), Entry.Value(i)) Then Entry.Key(i) = Entry.Value(i)
            Next
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Dim FieldName As String = e.Row.Cells("FieldName").Value.ToString()
        ' The empty check stops blank field names from matching an empty PrimaryKeyOdbc.
        If FieldName <> "" AndAlso FieldName = SageTableInfo.PrimaryKeyOdbc Then
            e.Row.Cells("FieldName").Appearance.Image = My.Resources.key
        Else
            e.Row.Cells("FieldName").Appearance.Image = My.Resources.Sage2008
        End If
    End Sub

    Private Sub UltraComboEditor1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraComboEditor1.ValueChanged
        ' Only ClearAndFill disables the where options. Any value outside these four modes leaves
        ' the group as it was.
        Select Case CType(UltraComboEditor1.Value, DatabaseUpdateMode)
            Case DatabaseUpdateMode.InsertOnly
                GrpWhereOptions.Enabled = True
            Case DatabaseUpdateMode.InsertUpdate
                GrpWhereOptions.Enabled = True
            Case DatabaseUpdateMode.UpdateOnly
                GrpWhereOptions.Enabled = True
            Case DatabaseUpdateMode.ClearAndFill
                GrpWhereOptions.Enabled = False
        End Select
    End Sub
End Class
