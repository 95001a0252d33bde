' A dialog that lists product image records in a grid and checks, on load, whether each referenced
' file exists in the IMAGES folder under the job's Sage data path. Missing files are flagged,
' counted and have their Preview button disabled. Clicking a Preview button opens PreviewImage,
' filled with the job's main image size and quality plus each thumbnail size set for that job. The
' constructor must load Job and SageConnection before the form loads, because both grid handlers
' build paths from them.
Imports Infragistics.Win.UltraWinGrid

Public Class ProductImagePreview
    Private ImageList As ProductImageInfo
    Private JobID As Integer
    Private Job As DataDataSet.JobsRow
    Private SageConnection As DataDataSet.SageConnectionsRow

    Sub New(ByVal pJobID As Integer, ByVal images As ProductImageInfo)
        JobID = pJobID
        ' Job is loaded first because the connection lookup needs its SageConnectionID.
        Job = GetJobFromJobID(JobID)
        SageConnection = SharedCode.GetSageConnectionInfo(Job.SageConnectionID)
        ImageList = images
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub ErrorLogViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BindingSource1.DataSource = Me.ImageList.IMAGES
        Dim MissingImg As Integer = 0

        Dim Dir As String = IO.Path.Combine(SageConnection.SageAccDataPath, "IMAGES")
        ' Status is set to 1 for a missing file and 0 for a present one. For example, three
        ' missing files show "3 Missing Images".
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.UltraGrid1.Rows
            Dim imgfile As String = IO.Path.Combine(Dir, row.Cells("WEB_IMAGE_FILE").Value)
            If IO.File.Exists(imgfile) = False Then
                row.ToolTipText = "Image Missing: " & imgfile
                row.Cells("Status").Value = 1
                MissingImg += 1
                row.Cells("Preview").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            Else
                row.Cells("Status").Value = 0
            End If
        Next

        ' Commits the Status cell values to the bound data source.
        Me.UltraGrid1.UpdateData()

        If MissingImg > 0 Then
            Me.LblMissing.Visible = True
            Me.LblMissing.Text = MissingImg & " Missing Images"
        End If

    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        Dim Dir As String = IO.Path.Combine(SageConnection.SageAccDataPath, "IMAGES")
        Dir = IO.Path.Combine(Dir, e.Cell.Row.Cells("WEB_IMAGE_FILE").Value)

        ' The file is checked again here, so a file deleted after load gets a message instead of a
        ' preview.
        If IO.File.Exists(Dir) = False Then
            MsgBox("Source Image: " & Dir & " does not exist", MsgBoxStyle.Exclamation, "Image Missing")
            Exit Sub
        End If

        Dim ips As New PreviewImage(Dir)

        ' The first row carries the job's main size and quality limits. Each thumbnail row for
        ' this job follows it.
        Dim row As DataRow = ips.DataTable1.NewRow
        row("MaxWidth") = Job.MaxImageWidth
        row("MaxHeight") = Job.MaxImageHeight
        row("ImageQuality") = Job.ImgCompressionLevel
        ips.DataTable1.Rows.Add(row)

        For Each r As DataDataSet.ImageThumbnailsRow In DirectCast(AppDataSet.ImageThumbnails.Select("JobID=" & Job.JobID), DataDataSet.ImageThumbnailsRow())
            row = ips.DataTable1.NewRow
            row("MaxWidth") = r.MaxWidth
            row("MaxHeight") = r.MaxHeight
            row("ImageQuality") = r.ImgCompressionLevel
            ips.DataTable1.Rows.Add(row)
        Next

        ips.ShowDialog(Me)
        ips.Close()
        ips.Dispose()
    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Only top-level rows have a ProductCount. It is set to the number of rows in their first
        ' child band.
        If e.Row.Band.Index = 0 Then
            e.Row.Cells("ProductCount").Value = e.Row.ChildBands(0).Rows.Count
        End If
    End Sub
End Class
