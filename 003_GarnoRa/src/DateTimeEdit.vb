''' <summary>
''' Modal dialog whose two buttons only set DialogResult, Cancel or OK, which closes the shown form
''' and tells the caller which was chosen.
''' </summary>
Public Class DateTimeEdit

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
