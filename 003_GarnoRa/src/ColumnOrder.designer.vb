<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnOrder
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
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Button3 = New Infragistics.Win.Misc.UltraButton()
        Me.Button2 = New Infragistics.Win.Misc.UltraButton()
        Me.CustomFields_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.CustomFields_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button3.Location = New System.Drawing.Point(220, 464)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 25)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button2.Location = New System.Drawing.Point(126, 464)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "OK"
        '
        'CustomFields_Fill_Panel
        '
        Me.CustomFields_Fill_Panel.Controls.Add(Me.Panel1)
        Me.CustomFields_Fill_Panel.Controls.Add(Me.Button3)
        Me.CustomFields_Fill_Panel.Controls.Add(Me.Button2)
        Me.CustomFields_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomFields_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomFields_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.CustomFields_Fill_Panel.Name = "CustomFields_Fill_Panel"
        Me.CustomFields_Fill_Panel.Size = New System.Drawing.Size(421, 498)
        Me.CustomFields_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraTree1)
        Me.Panel1.Controls.Add(Me.UltraTrackBar1)
        Me.Panel1.Location = New System.Drawing.Point(17, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 433)
        Me.Panel1.TabIndex = 44
        '
        'UltraTree1
        '
        Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree1.FullRowSelect = True
        Me.UltraTree1.HideSelection = False
        Me.UltraTree1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.UltraTree1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTree1.Name = "UltraTree1"
        Me.UltraTree1.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode1.Text = "Node0"
        UltraTreeNode2.Text = "Node1"
        UltraTreeNode3.Text = "Node2"
        UltraTreeNode4.Text = "Node3"
        UltraTreeNode5.Text = "Node4"
        UltraTreeNode6.Text = "Node5"
        UltraTreeNode7.Text = "Node6"
        UltraTreeNode8.Text = "Node7"
        UltraTreeNode9.Text = "Node8"
        Me.UltraTree1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3, UltraTreeNode4, UltraTreeNode5, UltraTreeNode6, UltraTreeNode7, UltraTreeNode8, UltraTreeNode9})
        Me.UltraTree1.ShowRootLines = False
        Me.UltraTree1.Size = New System.Drawing.Size(366, 433)
        Me.UltraTree1.TabIndex = 44
        '
        'UltraTrackBar1
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Me.UltraTrackBar1.Appearance = Appearance3
        Me.UltraTrackBar1.AutoSize = False
        Me.UltraTrackBar1.BackColor = System.Drawing.Color.White
        Me.UltraTrackBar1.ButtonSettings.ButtonLocation = Infragistics.Win.UltraWinEditors.TrackBarButtonLocation.Both
        Me.UltraTrackBar1.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTrackBar1.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTrackBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraTrackBar1.LargeChange = 1
        Me.UltraTrackBar1.Location = New System.Drawing.Point(366, 0)
        Me.UltraTrackBar1.MaxValue = 100
        Me.UltraTrackBar1.MinValue = 1
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.UltraTrackBar1.Size = New System.Drawing.Size(19, 433)
        Me.UltraTrackBar1.TabIndex = 43
        Me.UltraTrackBar1.Value = 1
        Me.UltraTrackBar1.ValueObject = CType(1, Object)
        '
        'ColumnOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(421, 498)
        Me.Controls.Add(Me.CustomFields_Fill_Panel)
        Me.MinimizeBox = False
        Me.Name = "ColumnOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Column Order"
        Me.CustomFields_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CustomFields_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTree1 As Infragistics.Win.UltraWinTree.UltraTree
End Class
