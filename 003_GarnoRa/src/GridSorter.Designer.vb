<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSorter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTrackBar1
        '
        Me.UltraTrackBar1.AutoSize = False
        Me.UltraTrackBar1.ButtonSettings.ButtonLocation = Infragistics.Win.UltraWinEditors.TrackBarButtonLocation.BottomRight
        Me.UltraTrackBar1.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTrackBar1.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTrackBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTrackBar1.Enabled = False
        Me.UltraTrackBar1.LargeChange = 1
        Me.UltraTrackBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTrackBar1.MaxValue = 100
        Me.UltraTrackBar1.MinValue = 1
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.UltraTrackBar1.Size = New System.Drawing.Size(38, 362)
        Me.UltraTrackBar1.TabIndex = 42
        Me.UltraTrackBar1.Value = 1
        Me.UltraTrackBar1.ValueObject = 1
        '
        'GridSorter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraTrackBar1)
        Me.Name = "GridSorter"
        Me.Size = New System.Drawing.Size(38, 362)
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar

End Class
