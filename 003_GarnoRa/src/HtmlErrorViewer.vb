''' <summary>
''' Shows an HTML error (or a page a server sent back) in a browser, with the data that was being
''' exported below it.
''' </summary>
Public Class HtmlErrorViewer

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
