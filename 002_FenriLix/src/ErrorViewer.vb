''' <summary>
''' Form that shows a text box's contents with nothing selected on load, copies all of that text to
''' the clipboard with UltraButton1, and closes with Button1.
''' </summary>
Public Class ErrorViewer

    Private Sub ErrorViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox1.Select(0, 0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Clipboard.SetText(Me.TextBox1.Text)
    End Sub
End Class
