Public Class ExportOptions

    Private SageSchema As SageSchema

#Region " Private Variables/Properties"

    Private TableInfo As DataDataSet.TableMappingRow
    Private SageTableInfo As SageSchema.SageTablesRow

#End Region

#Region " Constructor"

    Public Sub New(ByVal ObjSageSchema As SageSchema, ByVal ObjTableInfo As DataDataSet.TableMappingRow)

        ' Save a reference to the sage schema for base table info.
        Me.SageSchema = ObjSageSchema

        ' Retrieve the base table information for this table mapping row.
        TableInfo = ObjTableInfo

        ' Call the designer initialize components.
        InitializeComponent()


    End Sub
#End Region

#Region " Methods"

    ''' <summary>
    ''' This expects a SageTables row for TableInfo.TableID. If Select returns nothing, indexing the
    ''' empty result throws.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Get the table information as defined in the sage schema reference in the sdo.
        SageTableInfo = CType(Me.SageSchema.SageTables.Select("TableID=" & TableInfo.TableID)(0), SageSchema.SageTablesRow)

        ' Set the datasource of the underlying table dataset.
        BsTables.DataSource = New DataView(SharedCode.AppDataSet.TableMapping, "TableMappingID=" & TableInfo.TableMappingID, "", DataViewRowState.CurrentRows)


        ' Set the datasource of the underlying Jobs BDS.
        Me.JobsBindingSource.DataSource = New DataView(SharedCode.AppDataSet.Jobs, "JobID=" & TableInfo.JobID, "", DataViewRowState.CurrentRows)
        ' Mono's BindingSource clears a DataView's RowFilter when the view becomes its DataSource.
        BsTables.Filter = "TableMappingID=" & TableInfo.TableMappingID
        Me.JobsBindingSource.Filter = "JobID=" & TableInfo.JobID

        ' Retrieve the RST information for the Job.
        Dim RstJob As DataDataSet.JobsRow = SharedCode.GetJobFromJobID(TableInfo.JobID)

        ' Disable certain controls based on the Export To setting.
        GrpSOIOptions.Enabled = False
        ' The field is enabled again on every load, since only some export targets disable it.
        FileNameExpressionUltraTextEditor.Enabled = True

        Select Case RstJob.ExportTo

            Case ExportTo.URL, ExportTo.Database, ExportTo.WordMailMerge, ExportTo.Email, ExportTo.FTP

                LblFileExtension.Text = "."
                ' A disabled field skips the character check, both on OK and in Validating.
                FileNameExpressionUltraTextEditor.Enabled = False

            Case ExportTo.XML

                LblFileExtension.Text = ".xml"

            Case ExportTo.Csv

                LblFileExtension.Text = ".csv"

            Case ExportTo.Excel

                LblFileExtension.Text = ".xls;.xlsx"

            Case ExportTo.OrderImporter

                LblFileExtension.Text = ".xml"
                ExportAliasUltraTextEditor.ReadOnly = True
                GrpSOIOptions.Enabled = True
                ' The group is enabled for order-import jobs, but the paid filter list only when
                ' the base table's ID is 10.
                LstSOIInvoicePaidFilter.Enabled = (SageTableInfo.TableID = 10)

        End Select

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        ' Validate the entered expression.
        Dim BValidData As Boolean = True

        If FileNameExpressionUltraTextEditor.Enabled Then
            ' The OK button checks the characters again, because Validating only sets the error
            ' icon and does not keep the dialog open.
            If FileNameExpressionUltraTextEditor.Text.IndexOfAny(New Char() {"\"c, "/"c, ":"c, "*"c, "?"c, """"c, "<"c, ">"c, "|"c}) > -1 Then
                ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "Resulting file name would be invalid, it cannot contain any of the following characters \/:*?""<>|")
                BValidData = False
            End If
        End If

        ' Both binding sources are committed only when the data is valid. Otherwise the dialog
        ' stays open with the error shown.
        If BValidData = True Then
            ' Accept the changes in the underlying datasets.
            BsTables.EndEdit()
            Me.JobsBindingSource.EndEdit()

            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Cancel the pending edits in the underlying datasets.
        BsTables.CancelEdit()
        ' Both sources are cancelled so that neither the mapping nor the job keeps unsaved edits.
        Me.JobsBindingSource.CancelEdit()

        ' Close the form.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FileNameExpressionUltraTextEditor_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles FileNameExpressionUltraTextEditor.EditorButtonClick

        ' Show the expression pop up menu.
        UltraToolbarsManager1.ShowPopup("FileNameBuilder")
    End Sub

    ''' <summary>
    ''' Each tool's key is the placeholder it inserts, so menu entries and toolbar tools with the
    ''' same key insert the same text.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Insert the value of the selected expression tool at the cursor location.
        Dim strInit As String = FileNameExpressionUltraTextEditor.Text
        ' Replaces the selected text with the placeholder and leaves the cursor after it. For
        ' example, with text "ab_c", SelectionStart 2 and SelectionLength 1, inserting "{date}"
        ' gives "ab{date}c" with the cursor at 8.
        Dim lngCursorLocation As Integer = FileNameExpressionUltraTextEditor.SelectionStart

        ' Substitute the value into the file name expression.
        FileNameExpressionUltraTextEditor.Text = strInit.Substring(0, lngCursorLocation) + e.Tool.Key + strInit.Substring(lngCursorLocation + FileNameExpressionUltraTextEditor.SelectionLength)

        ' Set the position of the cursor.
        FileNameExpressionUltraTextEditor.SelectionStart = lngCursorLocation + e.Tool.Key.Length
        FileNameExpressionUltraTextEditor.SelectionLength = 0

    End Sub

    Private Sub FileNameExpressionUltraTextEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FileNameExpressionUltraTextEditor.Validating

        ' If the field is currently enabled, make sure that the text in the field will be a valid 
        ' windows filename.
        If FileNameExpressionUltraTextEditor.Enabled Then

            If FileNameExpressionUltraTextEditor.Text.IndexOfAny(New Char() {"\"c, "/"c, ":"c, "*"c, "?"c, """"c, "<"c, ">"c, "|"c}) > -1 Then
                ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "Resulting file name would be invalid, it cannot contain any of the following characters \/:*?""<>|")
            Else
                ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "")
            End If
        Else
            ' This clears any earlier error so the icon doesn't stay on a field that is no longer
            ' checked.
            ErrorProvider1.SetError(FileNameExpressionUltraTextEditor, "")
        End If

    End Sub


#End Region
End Class
