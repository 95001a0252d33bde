' Stand-in for Infragistics.Win.UltraWinProgressBar, Infragistics.Win.UltraWinMaskedEdit and
' Infragistics.Win.AppStyling (Infragistics NetAdvantage for Windows Forms): the progress bar is a WinForms
' ProgressBar; StyleManager.Load reads an application style library stream, without restyling.

Namespace Infragistics.Win.UltraWinProgressBar

    Public Class UltraProgressBar
        Inherits ProgressBar

        Public Property Appearance As Appearance
        Public Property FillAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        [Default]
        Raw
    End Enum

End Namespace

Namespace Infragistics.Win.AppStyling

    Public NotInheritable Class StyleManager
        Private Sub New()
        End Sub

        ''' <summary>Reads the style library from the stream; False when there is none (a missing resource).</summary>
        Public Shared Function Load(stream As IO.Stream) As Boolean
            If stream Is Nothing Then Return False
            Using Copy As New IO.MemoryStream()
                stream.CopyTo(Copy)
                Return Copy.Length > 0
            End Using
        End Function
    End Class

End Namespace
