<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransferLicense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ValidationGroup1 As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Register")
        Dim ValidationGroup2 As Infragistics.Win.Misc.ValidationGroup = New Infragistics.Win.Misc.ValidationGroup("Trial")
        Me.UltraValidator1 = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnTransfer = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.UltraValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraValidator1
        '
        Me.UltraValidator1.NotificationSettings.Action = Infragistics.Win.Misc.NotificationAction.Image
        Me.UltraValidator1.NotificationSettings.Image = My.Resources.Resources._Error
        ValidationGroup1.Key = "Register"
        ValidationGroup2.Key = "Trial"
        Me.UltraValidator1.ValidationGroups.Add(ValidationGroup1)
        Me.UltraValidator1.ValidationGroups.Add(ValidationGroup2)
        Me.UltraValidator1.ValidationTrigger = Infragistics.Win.Misc.ValidationTrigger.OnPropertyValueChanged
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.BtnTransfer)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(451, 109)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Deactivate License"
        '
        'BtnTransfer
        '
        Me.BtnTransfer.Location = New System.Drawing.Point(20, 71)
        Me.BtnTransfer.Name = "BtnTransfer"
        Me.BtnTransfer.Size = New System.Drawing.Size(112, 23)
        Me.BtnTransfer.TabIndex = 9
        Me.BtnTransfer.Text = "Deactivate License"
        '
        'UltraButton3
        '
        Me.UltraButton3.Location = New System.Drawing.Point(200, 133)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton3.TabIndex = 8
        Me.UltraButton3.Text = "Close"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(419, 40)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "To deactivate your license on this computer so you can install the software elsew" & _
            "here click the button below."
        '
        'TransferLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(477, 167)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraButton3)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Name = "TransferLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deactivate License"
        CType(Me.UltraValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraValidator1 As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnTransfer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
