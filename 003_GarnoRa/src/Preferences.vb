''' <summary>
''' Dialog that edits preferences and returns OK or Cancel to its caller. On load it sets the proxy
''' panel state and shows the saved RssShowShared value. The OK button checks the SMTP port when
''' needed, writes RssShowShared back to My.Settings and closes. The two proxy checkboxes clear each
''' other, and every change re-runs UpdateUIProxy.
''' </summary>
Public Class Preferences
    Dim SageCompanyPaths As New ArrayList
    Private Sub Preferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateUIProxy()

        UltraComboEditor1.Value = My.Settings.RssShowShared


    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The port is checked only when an option after the first is picked, the same rule that
        ' enables GrpSmtp. For example, "25.5" fails TryParse and keeps the dialog open.
        If UltraOptionSet1.CheckedIndex > 0 Then
            Dim port As Integer
            If Not Integer.TryParse(TxtSmtpPort.Text, port) Then
                MsgBox("Smtp Port should be a whole number numeric value, 25 is the default for most SMTP Servers.", MsgBoxStyle.Exclamation, "SMTP Settings")
                Exit Sub
            End If
        End If

        My.Settings.RssShowShared = UltraComboEditor1.Value
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ChkUseProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUseProxy.CheckedChanged
        ' Unchecking the other box fires its handler, but there Checked is False, so it only calls
        ' UpdateUIProxy and does not loop.
        If ChkUseProxy.Checked Then ChkUseIEProxy.Checked = False : ChkUseProxy.Checked = True


        UpdateUIProxy()
    End Sub

    Private Sub ChkUseIEProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUseIEProxy.CheckedChanged
        If ChkUseIEProxy.Checked Then ChkUseProxy.Checked = False : ChkUseIEProxy.Checked = True

        UpdateUIProxy()
    End Sub

    Sub UpdateUIProxy()
        ' The panel is enabled only for the manual proxy box. Choosing the IE proxy or neither box
        ' disables it.
        If ChkUseProxy.Checked Then
            PanelProxySettings.Enabled = True
        Else
            PanelProxySettings.Enabled = False

        End If
    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        GrpSmtp.Enabled = UltraOptionSet1.CheckedIndex > 0
    End Sub



End Class
