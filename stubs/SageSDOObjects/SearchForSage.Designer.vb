' Stand-in for Sage 50 Accounts' SageSDOObjects library: the SearchForSage form's layout.
Namespace SageSDOObjects

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class SearchForSage
        Inherits System.Windows.Forms.Form

        Private Sub InitializeComponent()
            Me.LblFound = New System.Windows.Forms.Label()
            Me.ListView1 = New System.Windows.Forms.ListView()
            Me.ColumnFolder = New System.Windows.Forms.ColumnHeader()
            Me.BtnOK = New System.Windows.Forms.Button()
            Me.BtnCancel = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            Me.LblFound.AutoSize = True
            Me.LblFound.Location = New System.Drawing.Point(12, 9)
            Me.LblFound.Name = "LblFound"
            Me.LblFound.Text = "Sage Accounts folders found on this computer:"
            Me.ListView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnFolder})
            Me.ListView1.FullRowSelect = True
            Me.ListView1.HideSelection = False
            Me.ListView1.Location = New System.Drawing.Point(12, 30)
            Me.ListView1.MultiSelect = False
            Me.ListView1.Name = "ListView1"
            Me.ListView1.Size = New System.Drawing.Size(460, 180)
            Me.ListView1.View = System.Windows.Forms.View.Details
            Me.ColumnFolder.Text = "Folder"
            Me.ColumnFolder.Width = 440
            Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.BtnOK.Location = New System.Drawing.Point(316, 220)
            Me.BtnOK.Name = "BtnOK"
            Me.BtnOK.Size = New System.Drawing.Size(75, 23)
            Me.BtnOK.Text = "OK"
            Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.BtnCancel.Location = New System.Drawing.Point(397, 220)
            Me.BtnCancel.Name = "BtnCancel"
            Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
            Me.BtnCancel.Text = "Cancel"
            Me.AcceptButton = Me.BtnOK
            Me.CancelButton = Me.BtnCancel
            Me.ClientSize = New System.Drawing.Size(484, 255)
            Me.Controls.Add(Me.LblFound)
            Me.Controls.Add(Me.ListView1)
            Me.Controls.Add(Me.BtnOK)
            Me.Controls.Add(Me.BtnCancel)
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.Name = "SearchForSage"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Search For Sage"
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub

        Friend WithEvents LblFound As System.Windows.Forms.Label
        Public WithEvents ListView1 As System.Windows.Forms.ListView
        Friend WithEvents ColumnFolder As System.Windows.Forms.ColumnHeader
        Friend WithEvents BtnOK As System.Windows.Forms.Button
        Friend WithEvents BtnCancel As System.Windows.Forms.Button

    End Class

End Namespace
