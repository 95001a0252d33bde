''' <summary>
''' Dialog that lets the user choose what kind of job an existing job row is, records that choice on
''' the row and opens the matching wizard. The constructor loads the row from the shared data set
''' before the controls are built. The confirm handler runs the wizard modally over this form's
''' owner and returns the wizard's result as its own.
''' </summary>
Public Class NewJob
    Private JobID As Integer = 0
    Private CategoryID As Integer = 0
    Private Job As DataDataSet.JobsRow

    Public Sub New(ByVal JobToEdit As Integer, Optional ByVal CatID As Integer = 0)
        JobID = JobToEdit
        CategoryID = CatID
        ' If no job has this ID, indexing the empty result throws before the form is built.
        Job = DirectCast(SharedCode.AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow)
        InitializeComponent()
    End Sub

    Private Sub UltraButton2_Click(sender As Object, e As EventArgs) Handles UltraButton2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraButton1_Click_1(sender As Object, e As EventArgs) Handles UltraButton1.Click
        ' Hides this dialog while the wizard is open, without closing it, so it can still report
        ' the wizard's result.
        Opacity = 0
        Select Case CType(UltraOptionSet1.Value, JobType)
            Case JobType.ExportData
                Job.JobType = 1
                Dim Wizard As New JobWizard(Me.JobID, False, Me.CategoryID)
                Dim ReturnValue As DialogResult = Wizard.ShowDialog(Me.Owner)
                Wizard.Close()
                Wizard.Dispose()
                ' Setting DialogResult closes this modal form and passes the wizard's outcome to
                ' the caller.
                DialogResult = ReturnValue
            Case JobType.PublishProductImages
                Job.JobType = 2
                Dim Wizard As New JobWizardImages(Me.JobID, False, Me.CategoryID)
                Dim ReturnValue As DialogResult = Wizard.ShowDialog(Me.Owner)
                Wizard.Close()
                Wizard.Dispose()
                DialogResult = ReturnValue
        End Select
    End Sub
End Class
