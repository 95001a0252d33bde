' Shows the error log of one export job in a grid, opens the details of any entry, and lets the
' user dismiss entries. The constructor stores the job id, Load fetches the log through
' SharedCode.LoadErrorLog and binds its ErrorLogs table to the grid through BindingSource1.
' Dismissals delete rows in that same dataset, and OK writes it back through
' SharedCode.SaveErrorLog only when it has changes. Details open in a browser-based dialog for
' HTML entries and a plain text dialog otherwise.
Imports System.Data
Imports System.Data.SqlClient

Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid

Public Class ErrorLogViewer

    ''' <summary>
    ''' Set in the constructor before InitializeComponent, so Load and OK both work on the same
    ''' job's log.
    ''' </summary>
    Private JobID As Integer = 0
    Private ErrorLog As ExportErrors

    Public Sub New(ByVal pJobID As Integer)
        JobID = pJobID

        InitializeComponent()
    End Sub

    Private Sub ErrorLogViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ErrorLog = SharedCode.LoadErrorLog(JobID)

        BindingSource1.DataSource = ErrorLog.ErrorLogs
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Dismissed rows remain in the dataset as deleted rows, so any dismissal makes HasChanges
        ' true; with nothing changed no save call is made.
        If ErrorLog.HasChanges Then
            SharedCode.SaveErrorLog(JobID, ErrorLog)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        ' Cell buttons are told apart by column key; Dismiss deletes only that row, with False
        ' suppressing the grid's own confirmation prompt.
        Select Case e.Cell.Column.Key
            Case "ViewError"
                ShowErrorDetails(e.Cell.Row)


            Case "Dismiss"
                e.Cell.Row.Delete(False)

        End Select
    End Sub

    Public Sub ShowErrorDetails(ByVal Row As UltraGridRow)
        ' The grid is bound through BindingSource1 to a DataTable, so each row's ListObject is a
        ' DataRowView whose Row casts to the typed row.
        Dim ViewerRow As ExportErrors.ErrorLogsRow = CType(CType(Row.ListObject, DataRowView).Row, ExportErrors.ErrorLogsRow)

        If ViewerRow.IsHtml Then
            Dim JS As New HtmlErrorViewer()

            JS.Text = ViewerRow.ErrorTitle
            JS.TxtExportData.Text = ViewerRow.ExportData
            JS.WebBrowser1.DocumentText = ViewerRow.ErrorMessage

            JS.ShowDialog()

            JS.Close()
            JS.Dispose()
        Else
            Dim EV As New ErrorViewer()

            EV.Text = ViewerRow.ErrorTitle
            ' Each doubled CR LF leaves a blank line, so title, export data, message and stack
            ' trace appear as four separated blocks.
            EV.TextBox1.Text = ViewerRow.ErrorTitle & Convert.ToString(ChrW(13)) & Convert.ToString(ChrW(10)) & Convert.ToString(ChrW(13)) & Convert.ToString(ChrW(10)) & ViewerRow.ExportData & Convert.ToString(ChrW(13)) & Convert.ToString(ChrW(10)) & Convert.ToString(ChrW(13)) & Convert.ToString(ChrW(10)) & ViewerRow.ErrorMessage & Convert.ToString(ChrW(13)) & Convert.ToString(ChrW(10)) & Convert.ToString(ChrW(13)) & Convert.ToString(ChrW(10)) & ViewerRow.StackTrace

            EV.ShowDialog()

            EV.Close()
            EV.Dispose()
        End If
    End Sub

    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        ' Dismiss stays usable only while at least one row is selected.
        btnDismiss.Enabled = (UltraGrid1.Selected.Rows.Count > 0)
    End Sub

    Private Sub btnDismiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDismiss.Click
        If MsgBox("Are you sure you want to dismiss the selected errors?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Dismiss") = MsgBoxResult.Yes Then
            ' Deleting a selected row drops it from the Selected collection, so repeatedly taking
            ' index 0 until the count is zero removes them all without index shifting.
            While UltraGrid1.Selected.Rows.Count > 0
                UltraGrid1.Selected.Rows(0).Delete(False)
            End While
        End If
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        ' Cancel closes without SaveErrorLog, so dismissals made here are not written back.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        ShowErrorDetails(e.Cell.Row)
    End Sub
End Class
