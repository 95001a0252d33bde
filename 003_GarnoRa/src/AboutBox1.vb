Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Runs UpdateUI before the form is shown so that every label already holds the current license
    ''' state, then sets Opacity to full.
    ''' </summary>
    Private Sub AboutBox1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        UpdateUI()

        Me.Opacity = 100

    End Sub


    ''' <summary>
    ''' Fills the labels from the assembly info and the license. It picks one of three branches:
    ''' trial, a serial starting with "DEV-", or a paid subscription. Only the trial branch shows
    ''' BtnRegister and a day count; for example, DaysRemaining 12 gives "Trial: 12 of 30 days
    ''' remaining ".
    ''' </summary>
    Public Sub UpdateUI()
        ' Set the title of the form.
        Dim applicationTitle = My.Application.Info.Title & " 64 bit"
        Dim companyTitle = My.Application.Info.CompanyName
        Me.Text = String.Format("About {0}", companyTitle & " " & applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = String.Format("Product Name: {0}", applicationTitle)
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = String.Format(My.Application.Info.Copyright, companyTitle)
        Me.LabelCompanyName.Text = String.Format("Publisher: {0}", companyTitle)
        BtnRegister.Visible = Applicense.License.IsTrial
        If Applicense.License.IsTrial Then
            LblRegisteredToName.Text = "Name: " & Applicense.License.RegisteredToName
            LblRegisteredToCompany.Text = "Company: " & Applicense.License.RegisteredToCompany
            LblRegisteredToSerial.Text = "Trial: " & Applicense.License.DaysRemaining & " of 30 days remaining "
            LblSubscription.Text = "Trial Expires: " & Applicense.License.Expires.ToShortDateString
        Else
            If Applicense.License.SerialNumber.StartsWith("DEV-") Then
                LblRegisteredToName.Text = "Name: " & Applicense.License.RegisteredToName
                LblRegisteredToCompany.Text = "Company: " & Applicense.License.RegisteredToCompany
                LblRegisteredToSerial.Text = "Serial" & ": " & Applicense.License.SerialNumber
                LblSubscription.Text = "Developer Edition"
            Else
                LblRegisteredToName.Text = "Name: " & Applicense.License.RegisteredToName
                LblRegisteredToCompany.Text = "Company: " & Applicense.License.RegisteredToCompany
                LblRegisteredToSerial.Text = "Serial" & ": " & Applicense.License.SerialNumber
                LblSubscription.Text = "Subscription Expires: " & Applicense.License.Expires.ToShortDateString
            End If
        End If
    End Sub
    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub SysInfoButton_Click(sender As System.Object, e As System.EventArgs) Handles SysInfoButton.Click

        Dim path As String = ""
        ' msinfo32 is started only when GetMsinfo32Path returns True. A failure to launch is shown
        ' in a message box instead of being thrown.
        If SharedCode.GetMsinfo32Path(path) = True Then

            Try
                Process.Start(path)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            End Try

        End If

    End Sub

    Private Sub BtnRegister_Click(sender As System.Object, e As System.EventArgs) Handles BtnRegister.Click

        Dim frm As New Register(True)

        ' Labels are refreshed only after a successful registration (OK). Then the dialog is
        ' closed and disposed.
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Me.UpdateUI()

        End If

        frm.Close()
        frm.Dispose()

    End Sub

    Private Sub TxtDataFilePath_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtDataFilePath.EditorButtonClick
        Select Case e.Button.Key

            Case "Move"

                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    ' The file is moved first, overwriting any existing destination. If the move
                    ' throws, the setting still points at the old, intact file. After that, the
                    ' text box and the saved setting follow the new path, and the data is saved
                    ' there.
                    My.Computer.FileSystem.MoveFile(My.Settings.DataFilePath, SaveFileDialog1.FileName, True)
                    TxtDataFilePath.Text = SaveFileDialog1.FileName
                    My.Settings.DataFilePath = SaveFileDialog1.FileName
                    My.Settings.Save()
                    SharedCode.SaveData(True)
                End If


            Case "Open"

                ' Opens the folder that holds the current data file in the shell.
                Dim info As New System.IO.FileInfo(My.Settings.DataFilePath)

                Process.Start(info.Directory.FullName)

        End Select
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Each tick adds 0.5 to Opacity. The timer is disabled once Opacity reads 100 or more.
        If Me.Opacity < 100 Then

            Me.Opacity += 0.5

        Else

            Timer1.Enabled = False


        End If

    End Sub
End Class
