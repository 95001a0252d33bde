' Stand-in for the NorvatorUI.Wizard wizard control (the vendor's library is not available).
' Shows its pages one at a time, in the order given to Pages.AddRange, with its own Back,
' Next/Finish and Cancel buttons (BtnBack, BtnNext, BtnCancel) in a bar along the bottom.
Imports System.ComponentModel

Namespace NorvatorUI.Wizard

    ''' <summary>
    ''' A plain container, not a UserControl: under Mono a UserControl read for its binding context before it
    ''' sits on its form keeps a context of its own and never tells the controls added later to its pages,
    ''' so their data bindings would stay dead.
    ''' </summary>
    Public Class Wizard
        Inherits Panel

        ''' <summary>
        ''' Raised by the Cancel button. Unless a handler sets e.Cancel, the form holding the
        ''' wizard is then closed with DialogResult.Cancel.
        ''' </summary>
        Public Event CloseFromCancel As CancelEventHandler

        Private ReadOnly _pages As PageCollection
        Private _page As WizardPage
        Private ReadOnly ButtonBar As New Panel
        Private WithEvents BtnBack As New Button
        Private WithEvents BtnNext As New Button
        Private WithEvents BtnCancel As New Button

        Public Sub New()
            _pages = New PageCollection(Me)

            ButtonBar.Dock = DockStyle.Bottom
            ButtonBar.Height = 48
            ButtonBar.Width = Width
            AddButton(BtnBack, "BtnBack", "< Back", 250)
            AddButton(BtnNext, "BtnNext", "Next >", 172)
            AddButton(BtnCancel, "BtnCancel", "Cancel", 87)
            ' Cancel must work whatever the page's controls hold.
            BtnCancel.CausesValidation = False
            BtnBack.Enabled = False
            Controls.Add(ButtonBar)
        End Sub

        Private Sub AddButton(ByVal Btn As Button, ByVal Name As String, ByVal Text As String, ByVal FromRight As Integer)
            Btn.Name = Name
            Btn.Text = Text
            Btn.Size = New Size(75, 23)
            Btn.Location = New Point(ButtonBar.Width - FromRight, 13)
            Btn.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            ButtonBar.Controls.Add(Btn)
        End Sub

        ''' <summary>The pages in the order the wizard walks them.</summary>
        Public ReadOnly Property Pages() As PageCollection
            Get
                Return _pages
            End Get
        End Property

        ''' <summary>The page on show.</summary>
        Public ReadOnly Property Page() As WizardPage
            Get
                Return _page
            End Get
        End Property

        ''' <summary>
        ''' Pages are hidden as they are added; the bar is kept last in Controls so that it is
        ''' docked first and the Fill-docked pages take the space above it.
        ''' </summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is WizardPage AndAlso e.Control IsNot _page Then
                e.Control.Visible = False
            End If
            If e.Control IsNot ButtonBar Then ButtonBar.SendToBack()
        End Sub

        Friend Sub ShowPage(ByVal NewPage As WizardPage)
            _page = NewPage
            For Each P As WizardPage In _pages
                P.Visible = (P Is NewPage)
            Next
            UpdateButtons()
        End Sub

        Friend Sub UpdateButtons()
            If _page Is Nothing Then Return
            BtnBack.Enabled = _pages.IndexOf(_page) > 0
            BtnNext.Text = If(_page.IsFinishPage, "Finish", "Next >")
        End Sub

        ''' <summary>
        ''' CloseFromNext gets the next page in order (Nothing on the last or a finish page); the
        ''' handler may set e.Page to another page, or to the current one to stay. The page moved
        ''' to gets ShowFromNext.
        ''' </summary>
        Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNext.Click
            Dim Current As WizardPage = _page
            If Current Is Nothing Then Return
            Dim Index As Integer = _pages.IndexOf(Current)
            Dim Target As WizardPage = Nothing
            If Not Current.IsFinishPage AndAlso Index + 1 < _pages.Count Then Target = _pages(Index + 1)
            Dim Args As New PageEventArgs(Target)
            Current.OnCloseFromNext(Args)
            If Args.Page IsNot Nothing AndAlso Args.Page IsNot Current Then
                ShowPage(Args.Page)
                Args.Page.OnShowFromNext(EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' CloseFromBack gets the previous page in order; the handler may set e.Page.
        ''' </summary>
        Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBack.Click
            Dim Current As WizardPage = _page
            If Current Is Nothing Then Return
            Dim Index As Integer = _pages.IndexOf(Current)
            Dim Args As New PageEventArgs(If(Index > 0, _pages(Index - 1), Nothing))
            Current.OnCloseFromBack(Args)
            If Args.Page IsNot Nothing AndAlso Args.Page IsNot Current Then ShowPage(Args.Page)
        End Sub

        Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
            Dim Args As New CancelEventArgs
            RaiseEvent CloseFromCancel(Me, Args)
            If Args.Cancel Then Return
            Dim Owner As Form = FindForm()
            If Owner Is Nothing Then Return
            If Owner.Modal Then
                Owner.DialogResult = DialogResult.Cancel
            Else
                Owner.Close()
            End If
        End Sub

    End Class

End Namespace
