''' <summary>
''' Shows text in TextBox1 with copy-to-clipboard and close buttons; after loading, a one-shot timer
''' tick clears the selection again and moves focus to Button1.
''' </summary>
Public Class ErrorViewer

    Private Sub ErrorViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Select(0, 0)
        Timer1.Enabled = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the deselect-and-focus step runs only once after load.
        Timer1.Enabled = False
        TextBox1.Select(0, 0)
        Button1.Focus()
    End Sub
End Class
