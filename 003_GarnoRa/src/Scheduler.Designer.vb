<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Scheduler
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraTreeOverride1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Scheduler))
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeOverride2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeOverride3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.OK_Button = New Infragistics.Win.Misc.UltraButton
        Me.Button4 = New Infragistics.Win.Misc.UltraButton
        Me.Button3 = New Infragistics.Win.Misc.UltraButton
        Me.Button1 = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TxtUser = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TxtPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label3 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtConfirnPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New Infragistics.Win.Misc.UltraLabel
        Me.Label1 = New Infragistics.Win.Misc.UltraLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.TreeJobs = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TxtConfirnPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeJobs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(344, 463)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(142, 265)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(62, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Edit"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(270, 265)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Remove"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 265)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Add"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraTree1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.GroupBox1.Size = New System.Drawing.Size(359, 308)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.Text = "Scheduled Tasks"
        '
        'UltraTree1
        '
        Me.UltraTree1.FullRowSelect = True
        Me.UltraTree1.HideSelection = False
        Me.UltraTree1.Location = New System.Drawing.Point(16, 19)
        Me.UltraTree1.Name = "UltraTree1"
        UltraTreeOverride1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTree1.Override = UltraTreeOverride1
        Me.UltraTree1.Size = New System.Drawing.Size(316, 240)
        Me.UltraTree1.TabIndex = 9
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "FolderClosed.gif")
        Me.ImageList1.Images.SetKeyName(1, "FolderOpen.gif")
        Me.ImageList1.Images.SetKeyName(2, "NewFile.gif")
        Me.ImageList1.Images.SetKeyName(3, "FileCabinet.gif")
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(107, 24)
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(225, 21)
        Me.TxtUser.TabIndex = 13
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(107, 50)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(225, 21)
        Me.TxtPassword.TabIndex = 14
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.LinkLabel1)
        Me.GroupBox3.Controls.Add(Me.TxtConfirnPassword)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TxtPassword)
        Me.GroupBox3.Controls.Add(Me.TxtUser)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.GroupBox3.Size = New System.Drawing.Size(359, 128)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.Text = "Run Task As"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 14)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Confirm Password"
        '
        'TxtConfirnPassword
        '
        Me.TxtConfirnPassword.Location = New System.Drawing.Point(107, 76)
        Me.TxtConfirnPassword.Name = "TxtConfirnPassword"
        Me.TxtConfirnPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtConfirnPassword.Size = New System.Drawing.Size(225, 21)
        Me.TxtConfirnPassword.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 14)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 14)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Computer/User"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(104, 100)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(140, 13)
        Me.LinkLabel1.TabIndex = 16
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Why do I need a password?"
        '
        'TreeJobs
        '
        Me.TreeJobs.FullRowSelect = True
        Me.TreeJobs.HideSelection = False
        Me.TreeJobs.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TreeJobs.Location = New System.Drawing.Point(22, 64)
        Me.TreeJobs.Name = "TreeJobs"
        Me.TreeJobs.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        UltraTreeOverride2.NodeAppearance = Appearance1
        UltraTreeOverride2.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
        UltraTreeNode1.Override = UltraTreeOverride2
        UltraTreeNode1.Text = "Jobs"
        Me.TreeJobs.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        UltraTreeOverride3.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.TreeJobs.Override = UltraTreeOverride3
        Me.TreeJobs.Size = New System.Drawing.Size(315, 358)
        Me.TreeJobs.TabIndex = 10
        '
        'UltraOptionSet1
        '
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = 0
        ValueListItem1.DataValue = "ALL"
        ValueListItem1.DisplayText = "All Jobs"
        ValueListItem2.DataValue = "Selected"
        ValueListItem2.DisplayText = "Select Jobs"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.UltraOptionSet1.ItemSpacingVertical = 5
        Me.UltraOptionSet1.Location = New System.Drawing.Point(22, 19)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(96, 39)
        Me.UltraOptionSet1.TabIndex = 17
        Me.UltraOptionSet1.Text = "All Jobs"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraOptionSet1)
        Me.UltraGroupBox1.Controls.Add(Me.TreeJobs)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(377, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.UltraGroupBox1.Size = New System.Drawing.Size(359, 442)
        Me.UltraGroupBox1.TabIndex = 19
        Me.UltraGroupBox1.Text = "Select Jobs"
        '
        'Scheduler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(750, 494)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Scheduler"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scheduler"
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TxtConfirnPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeJobs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TxtPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtUser As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtConfirnPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TreeJobs As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox

End Class
