' Stand-in for NorvatorUI.Wizard.PageEventArgs (the vendor's library is not available).
Namespace NorvatorUI.Wizard

    Public Class PageEventArgs
        Inherits EventArgs

        Public Sub New(ByVal Page As WizardPage)
            Me.Page = Page
        End Sub

        ''' <summary>
        ''' The page the wizard will go to. A handler sets another page to redirect the move, or
        ''' the current page to stay.
        ''' </summary>
        Public Property Page() As WizardPage

    End Class

End Namespace
