' Stand-in for Infragistics.Win.UltraWinStatusBar (Infragistics NetAdvantage for Windows Forms): a StatusStrip
' whose panels are looked up by key; a Text panel is a label, a Progress panel a progress bar, a Time panel a
' clock. SetStatusBarText shows a control's help text in the first text panel while the mouse is over it.

Namespace Infragistics.Win.UltraWinStatusBar

    Public Enum PanelSizingMode
        [Default]
        Spring
    End Enum

    Public Enum PanelStyle
        Text
        Progress
        Time
    End Enum

    Public Enum ViewStyle
        [Default]
        Office2007
    End Enum

    Public Class UltraStatusPanel
        Private _Text As String = ""
        Private _Style As PanelStyle
        Private _SizingMode As PanelSizingMode
        Friend Item As ToolStripItem

        Public Property Key As String
        ''' <summary>
        ''' Stored only: nothing here applies the appearance to the strip item, whereas Infragistics
        ''' draws the panel with it.
        ''' </summary>
        Public Property Appearance As Appearance

        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(value As String)
                _Text = If(value, "")
                If Item IsNot Nothing AndAlso _Style = PanelStyle.Text Then Item.Text = _Text
            End Set
        End Property

        Public Property Style As PanelStyle
            Get
                Return _Style
            End Get
            Set(value As PanelStyle)
                ' Only the stored value changes; a panel already added keeps the strip item made
                ' for its old style, while in Infragistics the panel takes on the new style.
                _Style = value
            End Set
        End Property

        Public Property SizingMode As PanelSizingMode
            Get
                Return _SizingMode
            End Get
            Set(value As PanelSizingMode)
                _SizingMode = value
                If TypeOf Item Is ToolStripStatusLabel Then CType(Item, ToolStripStatusLabel).Spring = (value = PanelSizingMode.Spring)
            End Set
        End Property

        ''' <summary>Makes the strip item for the panel's style.</summary>
        Friend Function CreateItem() As ToolStripItem
            Select Case _Style
                Case PanelStyle.Progress
                    Item = New ToolStripProgressBar()
                Case PanelStyle.Time
                    Item = New ToolStripStatusLabel(Date.Now.ToShortTimeString())
                Case Else
                    Item = New ToolStripStatusLabel(_Text) With {.Spring = (_SizingMode = PanelSizingMode.Spring), .TextAlign = ContentAlignment.MiddleLeft}
            End Select
            Return Item
        End Function
    End Class

    Public Class StatusPanelsCollection
        Implements IEnumerable

        Private ReadOnly Owner As UltraStatusBar
        Private ReadOnly Panels As New List(Of UltraStatusPanel)

        Friend Sub New(owner As UltraStatusBar)
            Me.Owner = owner
        End Sub

        Public Sub Add(panel As UltraStatusPanel)
            Panels.Add(panel)
            Owner.Items.Add(panel.CreateItem())
        End Sub

        Public Sub AddRange(panels As UltraStatusPanel())
            For Each Panel In panels
                Add(Panel)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Panels.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraStatusPanel
            Get
                For Each Panel In Panels
                    If String.Equals(Panel.Key, key, StringComparison.OrdinalIgnoreCase) Then Return Panel
                Next
                Throw New KeyNotFoundException("No status panel with key '" & key & "'.")
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraStatusPanel
            Get
                Return Panels(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Panels.GetEnumerator()
        End Function
    End Class

    Public Class UltraStatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Private ReadOnly _Panels As StatusPanelsCollection
        Private WithEvents Clock As New Timer() With {.Interval = 1000}

        Public Sub New()
            _Panels = New StatusPanelsCollection(Me)
        End Sub

        Public ReadOnly Property Panels As StatusPanelsCollection
            Get
                Return _Panels
            End Get
        End Property

        ''' <summary>
        ''' These three are stored only; the strip keeps the plain StatusStrip look, unlike
        ''' Infragistics, which draws its borders and view style from them.
        ''' </summary>
        Public Property BorderStyle As UIElementBorderStyle
        Public Property BorderStylePanel As UIElementBorderStyle
        Public Property ViewStyle As ViewStyle

        Public Property SizeGripVisible As DefaultableBoolean
            Get
                Return If(SizingGrip, DefaultableBoolean.True, DefaultableBoolean.False)
            End Get
            Set(value As DefaultableBoolean)
                SizingGrip = (value <> DefaultableBoolean.False)
            End Set
        End Property

        ''' <summary>Shows text in the first text panel while the mouse is over the control.</summary>
        Public Sub SetStatusBarText(control As Control, text As String)
            Dim Saved As String = Nothing
            AddHandler control.MouseEnter, Sub()
                                               Dim Panel = TextPanel()
                                               If Panel Is Nothing Then Return
                                               Saved = Panel.Text
                                               Panel.Text = text
                                           End Sub
            AddHandler control.MouseLeave, Sub()
                                               Dim Panel = TextPanel()
                                               If Panel IsNot Nothing AndAlso Saved IsNot Nothing Then Panel.Text = Saved
                                               Saved = Nothing
                                           End Sub
        End Sub

        Private Function TextPanel() As UltraStatusPanel
            For Each Panel As UltraStatusPanel In _Panels
                If Panel.Style = PanelStyle.Text Then Return Panel
            Next
            Return Nothing
        End Function

        Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
            For Each Panel As UltraStatusPanel In _Panels
                If Panel.Style = PanelStyle.Time AndAlso Panel.Item IsNot Nothing Then Panel.Item.Text = Date.Now.ToShortTimeString()
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Clock.Start()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
