''' <summary>
''' A dialog that edits the custom field rows belonging to one table mapping. The constructor stores
''' the schema and mapping and looks up the mapping's job. On load, a filtered view of the custom
''' fields table feeds the grid, and drop-down lists are built for the value, format and data type
''' columns, with the value choices taken from the job's expressions. Grid events keep the format
''' cell tied to the data type and flag expression values. The two buttons close the dialog with OK
''' after committing pending edits, or with Cancel.
''' </summary>
Public Class CustomFields
    Private SageSchema As SageSchema
    Private TableInfo As DataDataSet.TableMappingRow
    Private Job As DataDataSet.JobsRow
    Private FieldsList, DatesList As Infragistics.Win.UltraWinToolbars.ListTool

    Public Sub New(ObjSageSchema As SageSchema, ObjTableInfo As DataDataSet.TableMappingRow)
        MyBase.New()
        Me.SageSchema = ObjSageSchema
        TableInfo = ObjTableInfo

        ' Takes the first job whose JobID matches the mapping; if no job matches, indexing the
        ' empty result throws before the form is initialized.
        Job = AppDataSet.Jobs.Select("JobID=" & TableInfo.JobID)(0)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub CustomFields_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The view holds only current rows of this mapping, so rows deleted in the grid drop out
        ' of it.
        BsCustomFields.DataSource = New DataView(AppDataSet.CustomFields, "TableMappingID=" & TableInfo.TableMappingID, "", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BsCustomFields.Filter = "TableMappingID=" & TableInfo.TableMappingID
        ' New grid rows default to this mapping's ID, so they still pass the view's filter and
        ' stay visible.
        UltraGrid1.DisplayLayout.Bands(0).Columns("TableMappingID").DefaultCellValue = TableInfo.TableMappingID

        Dim vlFields As New Infragistics.Win.ValueList()
        ' Only the keys are used, and each expression text serves as both stored value and
        ' displayed text.
        Dim htExpressions As Dictionary(Of String, String) = GetExpressions(Job)
        For Each strExpression As String In htExpressions.Keys
            ' Load the expression.
            vlFields.ValueListItems.Add(strExpression, strExpression)
        Next
        UltraGrid1.DisplayLayout.Bands(0).Columns("Value").ValueList = vlFields

        ' Each format item stores a "Type:specifier" string and shows a readable name; for
        ' example, picking "Short Date" stores "DateTime:d", and "None" means no format.
        Dim vlDates As New Infragistics.Win.ValueList()
        vlDates.ValueListItems.Add("None", "None")
        vlDates.ValueListItems.Add("DateTime:d", "Short Date")
        vlDates.ValueListItems.Add("DateTime:D", "Long Date")
        vlDates.ValueListItems.Add("DateTime:f", "Full Date/Time (Short Time)")
        vlDates.ValueListItems.Add("DateTime:F", "Full Date/Time (Long Time)")
        vlDates.ValueListItems.Add("DateTime:g", "General Date/Time (Short Time)")
        vlDates.ValueListItems.Add("DateTime:G", "General Date/Time (Long Time)")
        vlDates.ValueListItems.Add("DateTime:t", "Short Time")
        vlDates.ValueListItems.Add("DateTime:T", "Long Time")
        vlDates.ValueListItems.Add("Double:c", "Currency")
        vlDates.ValueListItems.Add("Double:d", "Decimal")
        vlDates.ValueListItems.Add("Double:e", "Scientific")
        vlDates.ValueListItems.Add("Double:p", "Percent")
        UltraGrid1.DisplayLayout.Bands(0).Columns("DataFormat").ValueList = vlDates

        Dim vlDatatypes As New Infragistics.Win.ValueList()
        vlDatatypes.ValueListItems.Add("String", "String")
        vlDatatypes.ValueListItems.Add("Boolean", "Boolean")
        vlDatatypes.ValueListItems.Add("Byte", "Byte")
        vlDatatypes.ValueListItems.Add("DateTime", "DateTime")
        vlDatatypes.ValueListItems.Add("Double", "Double")
        vlDatatypes.ValueListItems.Add("Int16", "Int16")
        vlDatatypes.ValueListItems.Add("Int32", "Int32")
        vlDatatypes.ValueListItems.Add("Int64", "Int64")
        vlDatatypes.ValueListItems.Add("Single", "Single")
        vlDatatypes.ValueListItems.Add("TimeSpan", "TimeSpan")
        UltraGrid1.DisplayLayout.Bands(0).Columns("DataType").ValueList = vlDatatypes
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' UpdateData first pushes the active cell's pending edit into its row, then EndEdit
        ' commits that row to the view; without this order the last typed value could be lost when
        ' the dialog closes.
        UltraGrid1.UpdateData()
        BsCustomFields.EndEdit()
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Only the result is set; edits already committed to rows are not reverted here.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub UltraGrid1_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "Delete"
                ' Passing False deletes the row without the grid's confirmation prompt.
                e.Cell.Row.Delete(False)
        End Select
    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Runs as each row is initialized. Only String rows keep an editable format; for any other
        ' type the format cell is disabled and reset to "None".
        If e.Row.Cells("DataType").Text = "String" Then
            e.Row.Cells("DataFormat").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        Else
            e.Row.Cells("DataFormat").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            e.Row.Cells("DataFormat").Value = "None"
        End If
    End Sub

    Private Sub UltraGrid1_AfterCellListCloseUp(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellListCloseUp
        If e.Cell.Column.Key = "Value" Then
            ' A chosen value starting with "{" is treated as an expression: the row is flagged and
            ' its type forced to String, the only type whose format cell is left enabled.
            If e.Cell.Text.StartsWith("{") Then
                e.Cell.Row.Cells("IsExpression").Value = True
                e.Cell.Row.Cells("DataType").Value = "String"
            End If
        End If
    End Sub
End Class
