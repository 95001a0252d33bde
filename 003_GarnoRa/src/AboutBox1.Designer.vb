<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelProductName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelVersion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelCompanyName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OKButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelCopyright As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SysInfoButton As Infragistics.Win.Misc.UltraButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Open")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Move")
        Me.LabelProductName = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelVersion = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelCopyright = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelCompanyName = New Infragistics.Win.Misc.UltraLabel()
        Me.OKButton = New Infragistics.Win.Misc.UltraButton()
        Me.SysInfoButton = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LblSubscription = New Infragistics.Win.Misc.UltraLabel()
        Me.LblRegisteredToSerial = New Infragistics.Win.Misc.UltraLabel()
        Me.BtnRegister = New Infragistics.Win.Misc.UltraButton()
        Me.LblRegisteredToCompany = New Infragistics.Win.Misc.UltraLabel()
        Me.LblRegisteredToName = New Infragistics.Win.Misc.UltraLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtDataFilePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TxtDataFilePath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Location = New System.Drawing.Point(16, 21)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(76, 14)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Product Name"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(16, 85)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(43, 14)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Version"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Location = New System.Drawing.Point(16, 53)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(53, 14)
        Me.LabelCopyright.TabIndex = 0
        Me.LabelCopyright.Text = "Copyright"
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.Location = New System.Drawing.Point(16, 117)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(86, 14)
        Me.LabelCompanyName.TabIndex = 0
        Me.LabelCompanyName.Text = "Company Name"
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Location = New System.Drawing.Point(342, 19)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 20)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&OK"
        '
        'SysInfoButton
        '
        Me.SysInfoButton.Location = New System.Drawing.Point(19, 19)
        Me.SysInfoButton.Name = "SysInfoButton"
        Me.SysInfoButton.Size = New System.Drawing.Size(166, 20)
        Me.SysInfoButton.TabIndex = 1
        Me.SysInfoButton.Text = "System Information"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelCompanyName)
        Me.GroupBox2.Controls.Add(Me.LabelProductName)
        Me.GroupBox2.Controls.Add(Me.LabelCopyright)
        Me.GroupBox2.Controls.Add(Me.LabelVersion)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(719, 148)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.Text = "Application Information"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SysInfoButton)
        Me.GroupBox3.Controls.Add(Me.OKButton)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 368)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(719, 52)
        Me.GroupBox3.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblSubscription)
        Me.GroupBox1.Controls.Add(Me.LblRegisteredToSerial)
        Me.GroupBox1.Controls.Add(Me.BtnRegister)
        Me.GroupBox1.Controls.Add(Me.LblRegisteredToCompany)
        Me.GroupBox1.Controls.Add(Me.LblRegisteredToName)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 166)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(719, 119)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.Text = "Registration Information"
        '
        'LblSubscription
        '
        Me.LblSubscription.AutoSize = True
        Me.LblSubscription.Location = New System.Drawing.Point(16, 94)
        Me.LblSubscription.Name = "LblSubscription"
        Me.LblSubscription.Size = New System.Drawing.Size(32, 14)
        Me.LblSubscription.TabIndex = 4
        Me.LblSubscription.Text = "Label"
        '
        'LblRegisteredToSerial
        '
        Me.LblRegisteredToSerial.AutoSize = True
        Me.LblRegisteredToSerial.Location = New System.Drawing.Point(16, 71)
        Me.LblRegisteredToSerial.Name = "LblRegisteredToSerial"
        Me.LblRegisteredToSerial.Size = New System.Drawing.Size(32, 14)
        Me.LblRegisteredToSerial.TabIndex = 3
        Me.LblRegisteredToSerial.Text = "Label"
        '
        'BtnRegister
        '
        Me.BtnRegister.Location = New System.Drawing.Point(342, 21)
        Me.BtnRegister.Name = "BtnRegister"
        Me.BtnRegister.Size = New System.Drawing.Size(75, 23)
        Me.BtnRegister.TabIndex = 2
        Me.BtnRegister.Text = "Register"
        '
        'LblRegisteredToCompany
        '
        Me.LblRegisteredToCompany.AutoSize = True
        Me.LblRegisteredToCompany.Location = New System.Drawing.Point(16, 48)
        Me.LblRegisteredToCompany.Name = "LblRegisteredToCompany"
        Me.LblRegisteredToCompany.Size = New System.Drawing.Size(32, 14)
        Me.LblRegisteredToCompany.TabIndex = 1
        Me.LblRegisteredToCompany.Text = "Label"
        '
        'LblRegisteredToName
        '
        Me.LblRegisteredToName.AutoSize = True
        Me.LblRegisteredToName.Location = New System.Drawing.Point(16, 26)
        Me.LblRegisteredToName.Name = "LblRegisteredToName"
        Me.LblRegisteredToName.Size = New System.Drawing.Size(32, 14)
        Me.LblRegisteredToName.TabIndex = 0
        Me.LblRegisteredToName.Text = "Label"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.TxtDataFilePath)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 291)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(719, 71)
        Me.UltraGroupBox1.TabIndex = 11
        Me.UltraGroupBox1.Text = "Data File Location"
        '
        'TxtDataFilePath
        '
        EditorButton1.Key = "Open"
        EditorButton1.Text = "Open"
        EditorButton2.Key = "Move"
        EditorButton2.Text = "Move"
        Me.TxtDataFilePath.ButtonsRight.Add(EditorButton1)
        Me.TxtDataFilePath.ButtonsRight.Add(EditorButton2)
        Me.TxtDataFilePath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DataFilePath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TxtDataFilePath.Location = New System.Drawing.Point(16, 28)
        Me.TxtDataFilePath.Name = "TxtDataFilePath"
        Me.TxtDataFilePath.ReadOnly = True
        Me.TxtDataFilePath.Size = New System.Drawing.Size(678, 21)
        Me.TxtDataFilePath.TabIndex = 2
        Me.TxtDataFilePath.Text = My.MySettings.Default.DataFilePath
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Xml Files|*.xml"
        '
        'AboutBox1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(751, 433)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AboutBox1"
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TxtDataFilePath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox

    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox

    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox

    Friend WithEvents LblRegisteredToName As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents LblRegisteredToCompany As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents BtnRegister As Infragistics.Win.Misc.UltraButton

    Friend WithEvents LblRegisteredToSerial As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents LblSubscription As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox

    Friend WithEvents TxtDataFilePath As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
