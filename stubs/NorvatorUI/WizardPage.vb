' Stand-in for NorvatorUI.Wizard.WizardPage (the vendor's library is not available): a panel
' that the Wizard shows as one step, raising the page events as the wizard moves.
Namespace NorvatorUI.Wizard

    Public Class WizardPage
        Inherits Panel

        ''' <summary>Next was pressed on this page; e.Page is where the wizard goes.</summary>
        Public Event CloseFromNext As EventHandler(Of PageEventArgs)
        ''' <summary>Back was pressed on this page; e.Page is where the wizard goes.</summary>
        Public Event CloseFromBack As EventHandler(Of PageEventArgs)
        ''' <summary>This page was reached by Next.</summary>
        Public Event ShowFromNext As EventHandler

        Private _isFinishPage As Boolean

        Public Property HelpTopic() As String = ""

        ''' <summary>On a finish page the Next button reads Finish and leads nowhere by itself.</summary>
        Public Property IsFinishPage() As Boolean
            Get
                Return _isFinishPage
            End Get
            Set(ByVal value As Boolean)
                _isFinishPage = value
                If TypeOf Parent Is Wizard Then CType(Parent, Wizard).UpdateButtons()
            End Set
        End Property

        Friend Sub OnCloseFromNext(ByVal e As PageEventArgs)
            RaiseEvent CloseFromNext(Me, e)
        End Sub

        Friend Sub OnCloseFromBack(ByVal e As PageEventArgs)
            RaiseEvent CloseFromBack(Me, e)
        End Sub

        Friend Sub OnShowFromNext(ByVal e As EventArgs)
            RaiseEvent ShowFromNext(Me, e)
        End Sub

    End Class

End Namespace
