''' <summary>
''' Shows how long the subscription has left, using the expiry date passed to the constructor. On
''' load, an expired subscription gets a renewal notice and the reminder controls are hidden.
''' Otherwise the remaining days fill Label4's text and UltraComboEditor1, which is bound to the
''' SubscriptionReminderDays setting. UltraButton1 saves settings, and UltraButton2 opens the
''' renewal page for this license's serial number.
''' </summary>
Public Class SubscriptionStatus
    Private ExpiryDate As DateTime
    Public Sub New(ByVal ExpiryDate As DateTime)

        Me.ExpiryDate = ExpiryDate

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        ' Opens the renewal page in the default browser, with the license serial number appended
        ' as a query value.
        Diagnostics.Process.Start("http://www.renewals.example/subscriptions/products.aspx?SerialNo=" & SharedCode.Applicense.License.SerialNumber)
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' The binding has already written the chosen reminder value into My.Settings, and this
        ' call persists it.
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub SubscriptionStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Days counts only whole days, so 2 days 20 hours gives 2.
        Dim SubEnd As TimeSpan = Me.ExpiryDate.Subtract(Date.Now)

        If Me.ExpiryDate <= Date.Now Then
            Label4.Text = "Your subscription has expired, you can renew it by clicking the renew button." & vbCrLf & vbCrLf & "Please note that when you renew the subscription no additional serial number is required, simply renew on the website then re-start order importer for the new expiry date to take effect."
            UltraComboEditor1.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label1.Visible = False
            Label4.Height = 80
        Else
            ' Label4's designer text is the format template, and {0} receives the day count.
            Label4.Text = String.Format(Label4.Text, SubEnd.Days)

            ' The bound is inclusive, so Days = 2 adds 0, 1 and 2, and Days = 0 adds only 0.
            For i As Integer = 0 To SubEnd.Days
                UltraComboEditor1.Items.Add(i, i)
            Next

            UltraComboEditor1.SuspendLayout()
            ' OnPropertyChanged pushes each selection into My.Settings right away.
            UltraComboEditor1.DataBindings.Add(New Binding("Value", My.Settings, "SubscriptionReminderDays", True, DataSourceUpdateMode.OnPropertyChanged))
            UltraComboEditor1.ResumeLayout()
        End If
    End Sub
End Class
