''' <summary>
''' Simple dialog form whose OK button only closes it.
''' </summary>
Public Class LiveUpdatePrompt

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
