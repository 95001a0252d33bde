Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Web
Imports System.Text
Imports NorvatorDataStreams.DataStreams
Imports NorvatorUiControls.SelectTree

Namespace Exporters

  Public MustInherit Class BaseProductImageExporter
    Inherits BaseExporter


#Region " Constructor "

    Public Sub New(ByVal CurrentJob As DataDataSet.JobsRow, ByVal UIForm As Form1)
      MyBase.New(CurrentJob, UIForm)
    End Sub

#End Region

#Region " Export "

    Public Property ImageList As ProductImageInfo = Nothing

#End Region

    ''' <summary>
    ''' Caller owns the returned stream. Position is left at the end after Save, so read it with
    ''' ToArray.
    ''' </summary>
    Public Shared Function GetImage(SourcePath As String, MaxWidth As Integer, MaxHeight As Integer, Commpression As Integer) As MemoryStream

      ' FromFile keeps the source file locked until it is disposed below.
      ' Mono's libgdiplus opens the file itself and takes no Windows path: backslashes become this system's.
      Dim originalImage As Bitmap = Drawing.Image.FromFile(SourcePath.Replace("\"c, IO.Path.DirectorySeparatorChar))


      Dim newSize As Size
      ' Images already within the limits are never enlarged. A limit of 0 means no limit on that
      ' side.
      newSize = New Size(originalImage.Width, originalImage.Height)
      Dim ratio As Double = 1
      'Resizing to max width ?

      Do While (MaxWidth > 0 And newSize.Width > MaxWidth) Or
               (MaxHeight > 0 And newSize.Height > MaxHeight)

        If MaxWidth > 0 And newSize.Width > MaxWidth Then
          ' VB "/" gives a Double, so the ratio is fractional.
          ratio = MaxWidth / newSize.Width
          newSize.Width = Convert.ToInt32(newSize.Width * ratio)
          newSize.Height = Convert.ToInt32(newSize.Height * ratio)
        End If

        'Resizing to max height ?
        If MaxHeight > 0 And newSize.Height > MaxHeight Then
          ratio = MaxHeight / newSize.Height
          newSize.Width = Convert.ToInt32(newSize.Width * ratio)
          newSize.Height = Convert.ToInt32(newSize.Height * ratio)
        End If
      Loop

      'create the new bitmap
      Dim bmp = New Bitmap(originalImage, newSize)
      'Drawing the resized Image
      Dim grPhoto As Graphics = Graphics.FromImage(bmp)
      grPhoto.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBilinear
      grPhoto.DrawImage(originalImage, New Rectangle(0, 0, newSize.Width, newSize.Height), 0, 0, originalImage.Width, originalImage.Height, GraphicsUnit.Pixel)
      grPhoto.Dispose()

      ' Only ".jpg" gets the quality setting. ".jpeg" and other extensions fall to the source's
      ' own format.
      Dim Extension As String = IO.Path.GetExtension(SourcePath).ToLower
      Dim strm As New IO.MemoryStream()
      Select Case Extension
        Case ".gif"
          bmp.Save(strm, Drawing.Imaging.ImageFormat.Gif)
        Case ".jpg"
          ' Commpression is the JPEG quality. At 100 or above, the encoder defaults are used.
          If Commpression < 100 Then

            Dim myImageCodecInfo As ImageCodecInfo
            Dim myEncoder As System.Drawing.Imaging.Encoder
            Dim myEncoderParameters As EncoderParameters
            Dim myEncoderParameter As EncoderParameter

            ' Get an ImageCodecInfo object that represents the JPEG codec.
            myImageCodecInfo = SharedCode.GetImageEncoder(ImageFormat.Jpeg)
            ' Create an Encoder object based on the GUID for the Quality parameter
            myEncoder = System.Drawing.Imaging.Encoder.Quality
            ' Create an EncoderParameters object.
            ' An EncoderParameters object has an array of EncoderParameter objects.
            ' In this case, there is only one EncoderParameter object in the array.
            myEncoderParameters = New EncoderParameters(1)
            ' Save the bitmap as a JPEG file with quality level <compression value>.
            myEncoderParameter = New EncoderParameter(myEncoder, Commpression)
            myEncoderParameters.Param(0) = myEncoderParameter
            bmp.Save(strm, myImageCodecInfo, myEncoderParameters)
          Else
            bmp.Save(strm, ImageFormat.Jpeg)
          End If
        Case Else 'Try to save with same type
          bmp.Save(strm, originalImage.RawFormat)
      End Select

      'Clean Up
      originalImage.Dispose()
      bmp.Dispose()

      Return strm
    End Function
  End Class

End Namespace
