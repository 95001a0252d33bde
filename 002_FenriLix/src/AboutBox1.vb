''' <summary>
''' Fills an about dialog with branding, version and license details, taking names from assembly
''' info or from user settings depending on SharedCode.OverrideBranding. The Load handler and the
''' register button both call UpdateUI, so after a successful registration the labels are rebuilt
''' from the current license state. License text follows one of three branches: trial, a serial
''' beginning with "DEV-", or a normal subscription.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UpdateUI()

    End Sub

    Sub UpdateUI()

        Dim sAppName As String
        Dim sAppCompany As String

        ' When branding is overridden, the assembly title and company are used; otherwise the
        ' values come from user settings.
        If SharedCode.OverrideBranding Then
            sAppName = My.Application.Info.Title & " 64 bit"
            sAppCompany = My.Application.Info.CompanyName
        Else
            sAppName = My.Settings.AppTitle & " 64 bit"
            sAppCompany = My.Settings.AppCompany
        End If

        Me.Text = String.Format("About {0}", sAppCompany & " " & sAppName)

        Me.LabelProductName.Text = String.Format("Product Name: {0}", sAppName)
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = String.Format(My.Application.Info.Copyright, sAppCompany)

        Me.LabelCompanyName.Text = String.Format("Publisher: {0}", sAppCompany)

        ' The register button is shown only while the license is a trial.
        Me.BtnRegister.Visible = Applicense.License.IsTrial

        If Applicense.License.IsTrial Then

            Me.LblRegisteredToName.Text = "Name: " & Applicense.License.RegisteredToName
            Me.LblRegisteredToCompany.Text = "Company: " & Applicense.License.RegisteredToCompany
            Me.LblRegisteredToSerial.Text = "Trial: " & Applicense.License.DaysRemaining & " of 30 days remaining "
            Me.LblSubscription.Text = "Trial Expires: " & Applicense.License.Expires.ToShortDateString

        ElseIf Applicense.License.SerialNumber.StartsWith("DEV-") Then
            ' Serials starting with the case-sensitive prefix DEV- show a developer edition label
            ' instead of an expiry date.
            Me.LblRegisteredToName.Text = "Name: " & Applicense.License.RegisteredToName
            Me.LblRegisteredToCompany.Text = "Company: " & Applicense.License.RegisteredToCompany
            Me.LblRegisteredToSerial.Text = "Serial: " & Applicense.License.SerialNumber
            Me.LblSubscription.Text = "Developer Edition"

        Else

            Me.LblRegisteredToName.Text = "Name: " & Applicense.License.RegisteredToName
            Me.LblRegisteredToCompany.Text = "Company: " & Applicense.License.RegisteredToCompany
            Me.LblRegisteredToSerial.Text = "Serial: " & Applicense.License.SerialNumber
            Me.LblSubscription.Text = "Subscription Expires: " & Applicense.License.Expires.ToShortDateString

        End If

    End Sub
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub SysInfoButton_Click(sender As Object, e As EventArgs) Handles SysInfoButton.Click
        Dim sMsinfo32Path As String = ""

        ' The tool starts only when GetMsinfo32Path returns True, and any failure to start it is
        ' shown in a message box.
        If GetMsinfo32Path(sMsinfo32Path) Then
            Try
                Process.Start(sMsinfo32Path)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            End Try
        End If

    End Sub

    Private Sub BtnRegister_Click(sender As Object, e As EventArgs) Handles BtnRegister.Click

        Dim o As New Register(True)

        ' Labels are refreshed only when registration ends with OK.
        If o.ShowDialog(Me) = DialogResult.OK Then
            UpdateUI()
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        o.Close()
        o.Dispose()

    End Sub
End Class
