Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports GarnoRa

''' <summary>A job's error log, opened from the job details page's error count link.</summary>
Public Class ErrorLogTests

    ''' <summary>
    ''' The error log lists the job's errors: a text error opens in the error viewer, an error page
    ''' (a server's answer) in the HTML error viewer with the data that was sent; a dismissed error
    ''' is gone from the log once OK is pressed, and the job's error count follows.
    ''' </summary>
    <Fact>
    Public Sub ErrorsAreViewedAndDismissed()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Dim Log As New ExportErrors
            Log.ErrorLogs.AddErrorLogsRow("Write failed", "The disk is full.", "at CsvExporter.Export", False, "KEN001,Kenton Wholesale")
            Log.ErrorLogs.AddErrorLogsRow("HTTP 500", "<html><body>Server Error</body></html>", "", True, "<Customers/>")
            SaveErrorLog(Job.JobID, Log)
            Job.LastRunErrorCount = 2
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True

            Dim User As New UserActions
            User.WhenOpen(Of ErrorLogViewer)(
                Sub(f)
                    Assert.Equal(2, f.UltraGrid1.Rows.Count)
                    UserActions.ClickCell(f.UltraGrid1, f.UltraGrid1.Rows(0), "ViewError", True)
                    UserActions.ClickCell(f.UltraGrid1, f.UltraGrid1.Rows(1), "ViewError", True)
                    UserActions.ClickCell(f.UltraGrid1, f.UltraGrid1.Rows(0), "Dismiss", True)
                    Assert.Equal(1, f.UltraGrid1.Rows.Count)
                    UserActions.ClickOn(f, "UltraButton1")
                End Sub)
            User.WhenOpen(Of ErrorViewer)(
                Sub(f)
                    Assert.Equal("Write failed", f.Text)
                    Assert.Equal(String.Join(vbCrLf & vbCrLf, "Write failed", "KEN001,Kenton Wholesale", "The disk is full.", "at CsvExporter.Export"), f.TextBox1.Text)
                    UserActions.ClickOn(f, "Button1")
                End Sub)
            User.WhenOpen(Of HtmlErrorViewer)(
                Sub(f)
                    Assert.Equal("HTTP 500", f.Text)
                    Assert.Equal("<Customers/>", f.TxtExportData.Text)
                    UserActions.ClickOn(f, "Button1")
                End Sub)
            User.Run(Sub() Main.ViewErrorLog(Job.JobID))

            Assert.Equal({"HTTP 500"}, LoadErrorLog(Job.JobID).ErrorLogs.Select(Function(E) E.ErrorTitle))
            Assert.Equal(1, Job.LastRunErrorCount)
            Assert.Equal(Drawing.Color.Red, Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Override.NodeAppearance.ForeColor)
            Assert.Empty(User.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Dismissing the selected errors asks first (No keeps them); Cancel keeps every error in the
    ''' log, dismissed or not, and the job's error count as it was.
    ''' </summary>
    <Fact>
    Public Sub DismissAsksFirstAndCancelKeepsTheLog()
        Using Session As New MainWindowSession
            Dim Main As Form1 = Session.Main
            Dim Job As DataDataSet.JobsRow = AppDataSet.Jobs(0)
            Dim Log As New ExportErrors
            Log.ErrorLogs.AddErrorLogsRow("Write failed", "The disk is full.", "", False, "")
            Log.ErrorLogs.AddErrorLogsRow("Write failed again", "The disk is still full.", "", False, "")
            SaveErrorLog(Job.JobID, Log)
            Job.LastRunErrorCount = 2
            Main.TreeView1.GetNodeByKey("Job_" & Job.JobID).Selected = True

            Dim User As New UserActions
            User.WhenOpen(Of ErrorLogViewer)(
                Sub(f)
                    Assert.False(f.btnDismiss.Enabled)
                    f.UltraGrid1.Selected.Rows.Add(f.UltraGrid1.Rows(0))
                    f.UltraGrid1.Selected.Rows.Add(f.UltraGrid1.Rows(1))
                    Assert.True(f.btnDismiss.Enabled)
                    User.Answer(DialogResult.No)
                    UserActions.ClickOn(f, "btnDismiss")
                    Assert.Equal(2, f.UltraGrid1.Rows.Count)
                    User.Answer(DialogResult.Yes)
                    UserActions.ClickOn(f, "btnDismiss")
                    Assert.Equal(0, f.UltraGrid1.Rows.Count)
                    UserActions.ClickOn(f, "UltraButton2")
                End Sub)
            User.Run(Sub() Main.ViewErrorLog(Job.JobID))

            Dim Question As String = "Are you sure you want to dismiss the selected errors?"
            Assert.Equal({Question, Question}, User.Messages)
            Assert.Equal(2, LoadErrorLog(Job.JobID).ErrorLogs.Count)
            Assert.Equal(2, Job.LastRunErrorCount)
        End Using
    End Sub

End Class
