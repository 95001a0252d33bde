''' <summary>
''' Presents a choice of SOI data source in a dialog: the integer passed to the constructor is
''' stored and applied to the option set on Load, and the two buttons close the dialog by setting
''' DialogResult to OK or Cancel.
''' </summary>
Public Class ChooseSOIDataSource
    Private SOIDataSource As Integer

    Public Sub New(ByVal SOIDataSource As Integer)

        Me.SOIDataSource = SOIDataSource

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub UltraButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ChooseSOIDataSource_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UltraOptionSet1.Value = SOIDataSource
    End Sub

End Class
