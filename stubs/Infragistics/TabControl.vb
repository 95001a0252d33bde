' Stand-in for Infragistics.Win.UltraWinTabControl and Infragistics.Win.UltraWinTabs (Infragistics NetAdvantage for
' Windows Forms): a tab control whose tabs (keyed, hideable) each show one UltraTabPageControl. The tab strip is a
' WinForms TabControl holding only the tab headers; the selected tab's page fills the rest.

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabCloseButtonVisibility
        [Default]
        Never
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabPageControl
        Inherits Panel

        Public Sub New()
            Visible = False
        End Sub
    End Class

    ''' <summary>
    ''' Always hidden in this stub, so controls placed on it never show; in Infragistics they appear
    ''' on every tab page.
    ''' </summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel

        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class UltraTab
        Private _Text As String
        Private _Visible As Boolean = True
        Private _TabPage As UltraTabPageControl
        Friend Owner As UltraTabControl

        Public Property Key As String
        ''' <summary>
        ''' Both are stored only: this stub's tab headers never show a close button, whereas
        ''' Infragistics can show one per tab from these.
        ''' </summary>
        Public Property AllowClosing As DefaultableBoolean
        Public Property CloseButtonVisibility As UltraWinTabs.TabCloseButtonVisibility

        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(value As String)
                _Text = value
                If Owner IsNot Nothing Then Owner.RefreshTabs()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                If _Visible = value Then Return
                _Visible = value
                If Owner IsNot Nothing Then Owner.RefreshTabs()
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return _TabPage
            End Get
            Set(value As UltraTabPageControl)
                _TabPage = value
                If Owner IsNot Nothing Then Owner.RefreshTabs()
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Implements IEnumerable

        Private ReadOnly Owner As UltraTabControl
        Private ReadOnly Tabs As New List(Of UltraTab)

        Friend Sub New(owner As UltraTabControl)
            Me.Owner = owner
        End Sub

        Public Sub AddRange(tabs As UltraTab())
            For Each Entry In tabs
                Entry.Owner = Owner
                Me.Tabs.Add(Entry)
            Next
            Owner.RefreshTabs()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Tabs.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraTab
            Get
                For Each Entry In Tabs
                    If String.Equals(Entry.Key, key, StringComparison.OrdinalIgnoreCase) Then Return Entry
                Next
                Throw New KeyNotFoundException("No tab with key '" & key & "'.")
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return Tabs(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Tabs.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Carries no data in this stub; the Infragistics arguments also give the newly selected tab
    ''' and the one selected before.
    ''' </summary>
    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents Strip As New TabControl()
        Private ReadOnly _Tabs As UltraTabsCollection
        Private ReadOnly Shown As New List(Of UltraTab)
        Private _SelectedTab As UltraTab
        Private Filling As Boolean

        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)

        Public Sub New()
            _Tabs = New UltraTabsCollection(Me)
            Strip.Dock = DockStyle.Top
            Strip.Height = Strip.Font.Height + 12
            Strip.TabStop = False
            Controls.Add(Strip)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return _Tabs
            End Get
        End Property

        Public Property SharedControlsPage As UltraTabSharedControlsPage

        ''' <summary>The selected tab; a hidden tab is made visible when selected.</summary>
        Public Property SelectedTab As UltraTab
            Get
                Return _SelectedTab
            End Get
            Set(value As UltraTab)
                If value IsNot Nothing AndAlso Not value.Visible Then value.Visible = True
                SelectTab(value)
            End Set
        End Property

        Private Sub SelectTab(tab As UltraTab)
            Dim Changed = tab IsNot _SelectedTab
            _SelectedTab = tab
            Filling = True
            Strip.SelectedIndex = Shown.IndexOf(tab)
            Filling = False
            ShowPage()
            If Changed Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs())
        End Sub

        ''' <summary>Rebuilds the tab headers from the visible tabs and keeps (or moves) the selection.</summary>
        Friend Sub RefreshTabs()
            Filling = True
            Shown.Clear()
            Strip.TabPages.Clear()
            For Each Tab As UltraTab In _Tabs
                If Tab.TabPage IsNot Nothing AndAlso Tab.TabPage.Parent IsNot Me Then Controls.Add(Tab.TabPage)
                If Not Tab.Visible Then Continue For
                Shown.Add(Tab)
                Strip.TabPages.Add(New TabPage(If(Tab.Text, "")))
            Next
            Filling = False
            If _SelectedTab Is Nothing OrElse Not Shown.Contains(_SelectedTab) Then
                SelectTab(If(Shown.Count > 0, Shown(0), Nothing))
            Else
                SelectTab(_SelectedTab)
            End If
        End Sub

        Private Sub ShowPage()
            Dim Area = ClientRectangle
            Area = New Rectangle(Area.X, Strip.Bottom, Area.Width, Math.Max(0, Area.Height - Strip.Bottom))
            For Each Tab As UltraTab In _Tabs
                If Tab.TabPage Is Nothing Then Continue For
                Dim IsShown = Tab Is _SelectedTab
                If IsShown Then
                    Tab.TabPage.Bounds = Area
                    Tab.TabPage.BringToFront()
                End If
                Tab.TabPage.Visible = IsShown
            Next
        End Sub

        Private Sub Strip_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Strip.SelectedIndexChanged
            If Filling OrElse Strip.SelectedIndex < 0 OrElse Strip.SelectedIndex >= Shown.Count Then Return
            SelectTab(Shown(Strip.SelectedIndex))
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ShowPage()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is UltraTabPageControl OrElse TypeOf e.Control Is UltraTabSharedControlsPage Then ShowPage()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshTabs()
        End Sub
    End Class

End Namespace
