' Stand-in for the vendor's registration form: layout.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.LblCompany = New System.Windows.Forms.Label()
        Me.TxtCompany = New System.Windows.Forms.TextBox()
        Me.LblSerial = New System.Windows.Forms.Label()
        Me.TxtSerial = New System.Windows.Forms.TextBox()
        Me.BtnRegister = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(12, 15)
        Me.LblName.Text = "Name:"
        Me.TxtName.Location = New System.Drawing.Point(110, 12)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(220, 20)
        Me.LblCompany.AutoSize = True
        Me.LblCompany.Location = New System.Drawing.Point(12, 41)
        Me.LblCompany.Text = "Company:"
        Me.TxtCompany.Location = New System.Drawing.Point(110, 38)
        Me.TxtCompany.Name = "TxtCompany"
        Me.TxtCompany.Size = New System.Drawing.Size(220, 20)
        Me.LblSerial.AutoSize = True
        Me.LblSerial.Location = New System.Drawing.Point(12, 67)
        Me.LblSerial.Text = "Serial number:"
        Me.TxtSerial.Location = New System.Drawing.Point(110, 64)
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.Size = New System.Drawing.Size(220, 20)
        Me.BtnRegister.Location = New System.Drawing.Point(174, 100)
        Me.BtnRegister.Name = "BtnRegister"
        Me.BtnRegister.Size = New System.Drawing.Size(75, 23)
        Me.BtnRegister.Text = "Register"
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(255, 100)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.Text = "Cancel"
        Me.AcceptButton = Me.BtnRegister
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(344, 135)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblName, Me.TxtName, Me.LblCompany, Me.TxtCompany, Me.LblSerial, Me.TxtSerial, Me.BtnRegister, Me.BtnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Register"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LblCompany As System.Windows.Forms.Label
    Friend WithEvents TxtCompany As System.Windows.Forms.TextBox
    Friend WithEvents LblSerial As System.Windows.Forms.Label
    Friend WithEvents TxtSerial As System.Windows.Forms.TextBox
    Friend WithEvents BtnRegister As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
