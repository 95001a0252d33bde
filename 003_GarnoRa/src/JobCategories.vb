' Binds the categories grid to the shared AppDataSet, refuses to delete a category that any job
' still references, and rejects blank or file-system-unsafe names; the OK button commits pending
' edits and returns OK, while Cancel returns Cancel and closes.
Imports Infragistics.Win.UltraWinGrid

Public Class JobCategories

    Private Sub DatabaseConnections_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BsJobCategories.DataSource = AppDataSet
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Pushes any edit still in progress into the data source, so a cell being edited is not
        ' lost when the caller reads AppDataSet.
        BsJobCategories.EndEdit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        ' Hides the grid's own delete confirmation, so the only prompt the user sees is the
        ' refusal below.
        e.DisplayPromptMsg = False
        For Each row As UltraGridRow In e.Rows
            ' The filter is built from the key, for example CategoryID 5 gives "CategoryID=5".
            Dim rows() As DataRow = AppDataSet.Jobs.Select("CategoryID=" & row.Cells("CategoryID").Value)
            If rows.Length > 0 Then
                ' Category link exists, you cannot delete this 
                MsgBox("Cannot delete a category when there are jobs are using it", MsgBoxStyle.Exclamation, "Delete")
                ' Cancelling stops the whole batch, so one referenced category blocks the deletion
                ' of every selected row.
                e.Cancel = True

                Exit Sub
            End If
        Next
    End Sub

    Private Sub UltraGrid1_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles UltraGrid1.BeforeCellUpdate
        ' Joining with an empty string turns a Nothing value into text, so Trim does not fail on
        ' it.
        If ("" & e.NewValue).Trim = "" Then
            MsgBox("This name is invalid", MsgBoxStyle.Exclamation, "Category Name")
            e.Cancel = True
        End If
        ' This check runs even when the one above has already cancelled.
        If ValidateTextForFileSystem("" & e.NewValue) = False Then
            MsgBox("This name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|", MsgBoxStyle.Exclamation, "Category Name")
            e.Cancel = True
        End If
    End Sub
End Class
