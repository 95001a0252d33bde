''' <summary>
''' A settings dialog that greys out the proxy settings panel unless the proxy checkbox is ticked,
''' both on load and on every change, and fills a text editor with a folder chosen in a folder
''' browser. Button2 and Button3 close it with OK or Cancel, which the caller reads as the result of
''' ShowDialog.
''' </summary>
Public Class Preferences
    Dim SageCompanyPaths As New ArrayList

    ''' <summary>
    ''' Syncs the panel with the checkbox's starting state before any user change.
    ''' </summary>
    Private Sub Preferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateUIProxy()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Proxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUseProxy.CheckedChanged
        UpdateUIProxy()
    End Sub

    Public Sub UpdateUIProxy()
        If ChkUseProxy.Checked = True Then
            PanelProxySettings.Enabled = True
        Else
            PanelProxySettings.Enabled = False
        End If
    End Sub

    Private Sub UltraTextEditor1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraTextEditor1.EditorButtonClick
        ' Opens the browser at the folder already typed; the text changes only on OK, so
        ' cancelling keeps it.
        FolderBrowserDialog1.SelectedPath = UltraTextEditor1.Text
        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            UltraTextEditor1.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
End Class
