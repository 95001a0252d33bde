''' <summary>
''' Deactivates the license so it can be moved. DialogRes holds the outcome, which becomes the
''' DialogResult only when UltraButton3 is clicked.
''' </summary>
Public Class TransferLicense
    Private DialogRes As DialogResult = DialogResult.Cancel
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransfer.Click
        Dim Msg As String = ""
        ' Deactivate fills Msg, which is shown whether it succeeds or fails.
        If SharedCode.Applicense.License.Deactivate(Msg) Then
            DialogRes = DialogResult.OK
            ' Blocks repeat deactivation after success.
            Me.BtnTransfer.Enabled = False
        Else
            DialogRes = DialogResult.Cancel
        End If
        MsgBox(Msg, MsgBoxStyle.Exclamation, "Deactivate License")
    End Sub

    Private Sub UltraButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton3.Click
        ' Stays Cancel unless a deactivation succeeded.
        Me.DialogResult = DialogRes
    End Sub
End Class
