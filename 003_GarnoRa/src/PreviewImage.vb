' Shows one image file re-encoded at several sizes and qualities, one grid row per setting. When
' each row initializes, its MaxWidth, MaxHeight and ImageQuality cells go to SetImage, which
' encodes the image, puts it in the BitMap cell and records its size in the form's fields. The row
' handler then reads those fields to build the Description text, so SetImage must run before the
' description is built.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Public Class PreviewImage

    Dim SourcePath As String = ""
    Dim ImgWidth As Integer
    Dim ImgHeight As Integer
    Dim ImgBytes As Integer

    Public Sub New(ByVal ImagePath As String)
        SourcePath = ImagePath
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PreviewImage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Description").Header.Fixed = True
        Me.Text = Me.Text & ": " & IO.Path.GetFileName(SourcePath)
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        SetImage(e.Row.Cells("BitMap"), CInt(e.Row.Cells("MaxWidth").Value), CInt(e.Row.Cells("MaxHeight").Value), CInt(e.Row.Cells("ImageQuality").Value))

        ' The first row is labelled as the export image and every later row as a thumbnail.
        If e.Row.Index = 0 Then
            e.Row.Cells("Description").Value = "Export Image "
        Else
            e.Row.Cells("Description").Value = "Thumbnail "
        End If
        e.Row.Cells("Description").Value &= vbCrLf & ImgWidth & " x " & ImgHeight
        e.Row.Cells("Description").Value &= vbCrLf & "Quaility: " & e.Row.Cells("ImageQuality").Value & vbCrLf & "FileSize: " & SharedCode.FormatBytes(ImgBytes)

    End Sub
    Public Sub SetImage(ByVal Cell As UltraGridCell, ByVal MaxWidth As Integer, ByVal MaxHeight As Integer, ByVal Commpression As Integer)
        Dim Stream As IO.MemoryStream = Exporters.BaseProductImageExporter.GetImage(SourcePath, MaxWidth, MaxHeight, Commpression)
        Dim ReturnImage As Image
        ' Copying into a new Bitmap lets the stream-backed image be disposed here.
        Using Loaded As Image = Image.FromStream(Stream)
            ReturnImage = New Bitmap(Loaded)
        End Using

        Cell.Value = ReturnImage
        ' Rows are at least 60 pixels tall. A 40-pixel image still gets a 60-pixel row.
        If ReturnImage.Height > 60 Then
            Cell.Row.Height = ReturnImage.Height
        Else
            Cell.Row.Height = 60
        End If
        ' The column only ever widens, so it fits the widest image seen so far.
        If Cell.Column.Width < ReturnImage.Width Then
            Cell.Column.Width = ReturnImage.Width
        End If

        ImgWidth = ReturnImage.Width
        ImgHeight = ReturnImage.Height
        ' This is the encoded stream's length, not the decoded bitmap's memory.
        ImgBytes = CInt(Stream.Length)
        Stream.Close()
        Stream.Dispose()
    End Sub
End Class
