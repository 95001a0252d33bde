' Stand-in for the vendor's registration form (opened by AboutBox1 as New Register(True);
' AboutBox1 imports no namespace for it, so it sits in the global namespace). Registering needs
' the vendor's licence server, which this stand-in has not: every attempt is refused and no
' key, name or serial passes.
Public Class Register

    ''' <summary>
    ''' The callers pass True; what the flag chose in the vendor's form can't be read from the
    ''' code, so it is kept and not used.
    ''' </summary>
    Private ReadOnly Flag As Boolean

    Public Sub New(ByVal Flag As Boolean)
        InitializeComponent()
        Me.Flag = Flag
    End Sub

    Private Sub BtnRegister_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRegister.Click
        MsgBox("Registration was refused: there is no licence server to register with, so no licence is granted.", MsgBoxStyle.Exclamation, "Register")
        DialogResult = DialogResult.Cancel
    End Sub

End Class
