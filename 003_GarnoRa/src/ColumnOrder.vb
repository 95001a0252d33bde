''' <summary>
''' A dialog for reordering the export columns of a table mapping. On load it pools the usable field
''' names (export alias or field name, plus custom fields) either from every live mapping of the job
''' when joins are used or from this mapping alone. It fills the tree with the saved order first and
''' unsaved fields after. A track bar mirrors the selected node's position, and moving it moves the
''' node. OK writes the comma-joined tree order back to this mapping, or to every mapping of the job
''' when joins are used.
''' </summary>
Public Class ColumnOrder
    Dim SageSchema As SageSchema
    Dim TableInfo As DataDataSet.TableMappingRow
    Dim Job As DataDataSet.JobsRow
    Dim FieldsList As Infragistics.Win.UltraWinToolbars.ListTool
    Dim DatesList As Infragistics.Win.UltraWinToolbars.ListTool


    Sub New(ByVal ObjSageSchema As SageSchema, ByVal ObjTableInfo As DataDataSet.TableMappingRow)
        Me.SageSchema = ObjSageSchema
        Me.TableInfo = ObjTableInfo
        ' Takes the first Jobs row with this mapping's JobID and throws if there is none.
        Me.Job = AppDataSet.Jobs.Select("JobID=" & TableInfo.JobID)(0)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub CustomFields_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim AvailableFields As IEnumerable(Of String)
        If Job.UseJoins = True Then
            Dim TableMappingIDs = From rows In AppDataSet.TableMapping _
               Where rows.RowState <> DataRowState.Deleted AndAlso rows.JobID = Job.JobID _
               Select rows.TableMappingID

            Dim CustomFields = From rows In AppDataSet.CustomFields _
               Where rows.RowState <> DataRowState.Deleted AndAlso TableMappingIDs.Contains(rows.TableMappingID) _
               Select rows.FieldName

            Dim FieldMappings = From rows In AppDataSet.FieldMapping _
               Where rows.RowState <> DataRowState.Deleted AndAlso TableMappingIDs.Contains(rows.TableMappingID) _
               Select If(rows.ExportAlias <> "", rows.ExportAlias, rows.FieldName)


            ' Union removes duplicates, so a name shared by two mappings, or by a mapping and a
            ' custom field, is listed once.
            AvailableFields = FieldMappings.Union(CustomFields)

        Else

            Dim CustomFields = From rows In AppDataSet.CustomFields _
                                   Where rows.RowState <> DataRowState.Deleted AndAlso rows.TableMappingID = TableInfo.TableMappingID _
                                   Select rows.FieldName

            Dim FieldMappings = From rows In AppDataSet.FieldMapping _
                                   Where rows.RowState <> DataRowState.Deleted AndAlso rows.TableMappingID = TableInfo.TableMappingID _
                                   Select If(rows.ExportAlias <> "", rows.ExportAlias, rows.FieldName)

            AvailableFields = FieldMappings.Union(CustomFields)

        End If

        ' Saved names that are no longer available are dropped, and available names missing from
        ' the saved order are appended. For example, saved "B,X,A" with A, B, C available gives B,
        ' A, C.
        Dim ColumnOrder = TableInfo.ColumnOrder.Split(",").ToList
        Dim SelectedFields = ColumnOrder.Where(Function(items) AvailableFields.Contains(items))
        Dim MissingFields = AvailableFields.Where(Function(items) SelectedFields.Contains(items) = False)
        Dim OrderedColumns = SelectedFields.Union(MissingFields)

        Me.UltraTree1.Nodes.Clear()
        If OrderedColumns.Count > 0 Then
            For Each Field In OrderedColumns
                Me.UltraTree1.Nodes.Add(Field, Field)
            Next

            ' The track bar's top value stands for the first node, so it starts on the top row.
            Me.UltraTrackBar1.MaxValue = Me.UltraTree1.Nodes.Count
            Me.UltraTrackBar1.Value = Me.UltraTree1.Nodes.Count

            ' The handler is attached only after the initial value is set, so filling the tree
            ' never moves a node.
            AddHandler UltraTrackBar1.ValueChanged, AddressOf UltraTrackBar1_ValueChanged
        End If

    End Sub


    Private Sub UltraTrackBar1_ValueChanged(sender As Object, e As EventArgs)

        If Me.UltraTree1.SelectedNodes.Count > 0 Then

            ' With 5 nodes, value 5 gives index 1 and position 0 (the top), and value 1 gives
            ' index 5 and position 4 (the bottom).
            Dim index = Me.UltraTree1.Nodes.Count - (Me.UltraTrackBar1.Value - 1)

            With Me.UltraTree1.SelectedNodes(0)
                .Reposition(.ParentNodesCollection, index - 1)
                .Selected = True
                .BringIntoView()
            End With
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim Nodes = Me.UltraTree1.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Select(Function(Node) Node.Text).ToArray

        If Job.UseJoins = True Then
            Dim TableMappingIDs = From rows In AppDataSet.TableMapping _
                Where rows.RowState <> DataRowState.Deleted AndAlso rows.JobID = Job.JobID
            ' Every live mapping of the job receives the same order string.
            For Each Rows In TableMappingIDs
                Rows.ColumnOrder = String.Join(",", Nodes)
            Next
        Else
            Me.TableInfo.ColumnOrder = String.Join(",", Nodes)
        End If


        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraTree1_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect

        If Me.UltraTree1.SelectedNodes.Count > 0 Then
            ' The handler is detached so that syncing the bar to the selection does not reposition
            ' the node. With 5 nodes, selected index 2 gives value 3, which maps back to position
            ' 2.
            RemoveHandler UltraTrackBar1.ValueChanged, AddressOf UltraTrackBar1_ValueChanged
            Me.UltraTrackBar1.Value = UltraTree1.Nodes.Count - Me.UltraTree1.SelectedNodes(0).Index
            AddHandler UltraTrackBar1.ValueChanged, AddressOf UltraTrackBar1_ValueChanged
        End If

    End Sub
End Class
