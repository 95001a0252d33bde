' Stand-in for NorvatorUI.Wizard.PageCollection (the vendor's library is not available): the
' wizard's pages in order. Non-generic IEnumerable, as the callers query it with
' "From P As WizardPage In Wizard1.Pages".
Namespace NorvatorUI.Wizard

    Public Class PageCollection
        Implements IEnumerable

        Private ReadOnly Owner As Wizard
        Private ReadOnly Items As New List(Of WizardPage)

        Friend Sub New(ByVal Owner As Wizard)
            Me.Owner = Owner
        End Sub

        ''' <summary>
        ''' Appends the pages (adding any not yet on the wizard to its controls); the first page
        ''' added is shown.
        ''' </summary>
        Public Sub AddRange(ByVal Pages() As WizardPage)
            For Each P As WizardPage In Pages
                Items.Add(P)
                If P.Parent IsNot Owner Then Owner.Controls.Add(P)
            Next
            If Owner.Page Is Nothing AndAlso Items.Count > 0 Then Owner.ShowPage(Items(0))
        End Sub

        Friend ReadOnly Property Count() As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Friend Function IndexOf(ByVal P As WizardPage) As Integer
            Return Items.IndexOf(P)
        End Function

        Friend Default ReadOnly Property Item(ByVal Index As Integer) As WizardPage
            Get
                Return Items(Index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function

    End Class

End Namespace
