' Stand-in for Infragistics.Win.UltraWinToolbars (Infragistics NetAdvantage for Windows Forms): UltraToolbarsManager and
' its tools, toolbars and dock areas. The tools the designer defines (keyed by string; the manager's Tools hold each
' tool's shared settings, toolbars and popup menus hold instances of them by key) become real ToolStrips: the main
' menu bar a MenuStrip, other toolbars ToolStrips in the top dock area, popup menus ContextMenuStrips shown at the
' cursor or attached to a control. Clicking a tool raises ToolClick; a tool's SharedProps (Caption, Enabled, Visible)
' apply to every item showing it. Written from the calls in 003_GarnoRa.

Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum GrabHandleStyle
        [Default]
        None
    End Enum

    Public Enum RuntimeCustomizationOptions
        [Default]
        None
    End Enum

    Public Enum ToolDisplayStyle
        [Default]
        ImageAndText
        ImageOnlyOnToolbars
        TextOnlyAlways
    End Enum

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class AppearancesHolder
        Public Property Appearance As Appearance
    End Class

    ''' <summary>The settings a tool shares with every instance of it (same key) in menus and toolbars.</summary>
    Public Class SharedProps
        Private ReadOnly Tool As ToolBase
        Private ReadOnly _AppearancesSmall As New AppearancesHolder()
        Private _Caption As String
        Private _Enabled As Boolean = True
        Private _Visible As Boolean = True

        Friend Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub

        Private Sub Changed()
            If Tool.Manager IsNot Nothing Then Tool.Manager.UpdateItems(Tool.Key)
        End Sub

        Public ReadOnly Property AppearancesSmall As AppearancesHolder
            Get
                Return _AppearancesSmall
            End Get
        End Property

        Public Property Caption As String
            Get
                If _Caption Is Nothing Then Return Tool.Key
                Return _Caption
            End Get
            Set(value As String)
                _Caption = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(value As Boolean)
                _Enabled = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                Changed()
            End Set
        End Property

        Public Property DisplayStyle As ToolDisplayStyle
        Public Property ToolTipText As String

        Friend ReadOnly Property Image As Image
            Get
                If _AppearancesSmall.Appearance Is Nothing Then Return Nothing
                Return TryCast(_AppearancesSmall.Appearance.Image, Image)
            End Get
        End Property
    End Class

    ''' <summary>Settings of one instance of a tool (its place in a menu or toolbar).</summary>
    Public Class ToolInstanceProps
        Public Property IsFirstInGroup As Boolean
    End Class

    Public MustInherit Class ToolBase
        Friend Manager As UltraToolbarsManager
        Private ReadOnly _SharedProps As SharedProps
        Private ReadOnly _InstanceProps As New ToolInstanceProps()

        Protected Sub New(key As String)
            Me.Key = key
            _SharedProps = New SharedProps(Me)
        End Sub

        Public ReadOnly Property Key As String

        ''' <summary>
        ''' Each instance has its own SharedProps here, and PropsOf and UpdateItems read those of
        ''' the tool with the same key in the manager's Tools when there is one. Settings changed on
        ''' an instance in a toolbar or menu are therefore ignored, because instances there have no
        ''' Manager to pass the change on. In Infragistics, every instance shares one SharedProps
        ''' object with that tool.
        ''' </summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Return _SharedProps
            End Get
        End Property

        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return _SharedProps
            End Get
        End Property

        Public ReadOnly Property InstanceProps As ToolInstanceProps
            Get
                Return _InstanceProps
            End Get
        End Property
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>
    ''' Shown as a plain menu item or button that raises ToolClick; this stub has no list of items,
    ''' unlike the Infragistics list tool, which shows its items in the menu.
    ''' </summary>
    Public Class ListTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Private ReadOnly _Tools As New ToolsCollection(Nothing)

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>The instances of tools shown in this menu.</summary>
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _Tools
            End Get
        End Property
    End Class

    Public Class ToolsCollection
        Implements IEnumerable
        Private ReadOnly Manager As UltraToolbarsManager
        Friend ReadOnly Items As New List(Of ToolBase)

        Friend Sub New(manager As UltraToolbarsManager)
            Me.Manager = manager
        End Sub

        Public Sub AddRange(tools As ToolBase())
            For Each t In tools
                If Manager IsNot Nothing Then t.Manager = Manager
                Items.Add(t)
            Next
            If Manager IsNot Nothing Then Manager.ToolsChanged()
        End Sub

        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim Tool = Items.Find(Function(t) t.Key = key)
                If Tool Is Nothing Then Throw New KeyNotFoundException("No tool with the key " & key)
                Return Tool
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' All these settings are stored only: toolbars here never float, re-dock or get customized,
    ''' whatever they say, unlike Infragistics.
    ''' </summary>
    Public Class ToolbarSettings
        Public Property AllowCustomize As DefaultableBoolean
        Public Property AllowDockBottom As DefaultableBoolean
        Public Property AllowDockLeft As DefaultableBoolean
        Public Property AllowDockRight As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property FillEntireRow As DefaultableBoolean
        Public Property GrabHandleStyle As GrabHandleStyle
    End Class

    Public Class UltraToolbar
        Private ReadOnly _NonInheritedTools As New ToolsCollection(Nothing)
        Private ReadOnly _Settings As New ToolbarSettings()

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String

        ''' <summary>The instances of tools shown on this toolbar.</summary>
        Public ReadOnly Property NonInheritedTools As ToolsCollection
            Get
                Return _NonInheritedTools
            End Get
        End Property

        Public ReadOnly Property Settings As ToolbarSettings
            Get
                Return _Settings
            End Get
        End Property

        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property IsMainMenuBar As Boolean
        Public Property ShowInToolbarList As Boolean = True
        Public Property Text As String
    End Class

    Public Class ToolbarsCollection
        Private ReadOnly Manager As UltraToolbarsManager
        Friend ReadOnly Items As New List(Of UltraToolbar)

        Friend Sub New(manager As UltraToolbarsManager)
            Me.Manager = manager
        End Sub

        Public Sub AddRange(toolbars As UltraToolbar())
            Items.AddRange(toolbars)
            Manager.ToolsChanged()
        End Sub

    End Class

    ''' <summary>An edge of the form where the manager's toolbars dock; the top one holds the menu bar and toolbars.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Control
        Private _DockedPosition As DockedPosition
        Private _ToolbarsManager As UltraToolbarsManager

        Public Property DockedPosition As DockedPosition
            Get
                Return _DockedPosition
            End Get
            Set(value As DockedPosition)
                _DockedPosition = value
                Select Case value
                    Case DockedPosition.Top : Dock = DockStyle.Top
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                End Select
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _ToolbarsManager
            End Get
            Set(value As UltraToolbarsManager)
                _ToolbarsManager = value
                If value IsNot Nothing Then value.AddDockArea(Me)
            End Set
        End Property

        ''' <summary>Fits the area to the strips it holds.</summary>
        Friend Sub FitToStrips()
            Dim Total = 0
            For Each c As Control In Controls
                Total += If(Dock = DockStyle.Left OrElse Dock = DockStyle.Right, c.PreferredSize.Width, c.PreferredSize.Height)
            Next
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then Width = Total Else Height = Total
        End Sub
    End Class

    ''' <summary>Builds the menus, toolbars and popup menus of a form from its tools and raises ToolClick for them.</summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _Tools As ToolsCollection
        Private ReadOnly _Toolbars As ToolbarsCollection
        Private ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)
        Private ReadOnly Strips As New List(Of ToolStrip)
        Private ReadOnly ItemsByKey As New Dictionary(Of String, List(Of ToolStripItem))
        Private Initializing As Boolean

        Public Event ToolClick As EventHandler(Of ToolClickEventArgs)

        Public Sub New()
            _Tools = New ToolsCollection(Me)
            _Toolbars = New ToolbarsCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Every tool's definition (shared settings, and a popup menu's instances), by key.</summary>
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _Tools
            End Get
        End Property

        Public ReadOnly Property Toolbars As ToolbarsCollection
            Get
                Return _Toolbars
            End Get
        End Property

        Private _DockWithinContainer As ContainerControl
        Public Property DockWithinContainer As ContainerControl
            Get
                Return _DockWithinContainer
            End Get
            Set(value As ContainerControl)
                _DockWithinContainer = value
                ToolsChanged()
            End Set
        End Property

        ''' <summary>
        ''' These and the other settings below are stored only; this stub offers no run-time
        ''' customizing or quick-customize button and always shows whole menus, while Infragistics
        ''' acts on them.
        ''' </summary>
        Public Property AlwaysShowMenusExpanded As DefaultableBoolean
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainerBaseType As Type
        Public Property RuntimeCustomizationOptions As RuntimeCustomizationOptions
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowQuickCustomizeButton As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            ToolsChanged()
        End Sub

        Friend Sub AddDockArea(area As UltraToolbarsDockArea)
            If Not DockAreas.Contains(area) Then DockAreas.Add(area)
            ToolsChanged()
        End Sub

        ''' <summary>Shows the popup menu tool with this key at the mouse pointer.</summary>
        Public Sub ShowPopup(popupMenuKey As String)
            Dim Menu = NewPopup(popupMenuKey)
            AddHandler Menu.Closed, Sub() Menu.BeginInvoke(New MethodInvoker(AddressOf Menu.Dispose))
            Menu.Show(Cursor.Position)
        End Sub

        ''' <summary>Makes the popup menu tool with this key the control's context menu.</summary>
        Public Sub SetContextMenuUltra(control As Control, popupMenuKey As String)
            control.ContextMenuStrip = NewPopup(popupMenuKey)
        End Sub

        ''' <summary>A context menu whose items are made from the popup tool each time it opens.</summary>
        Private Function NewPopup(popupMenuKey As String) As ContextMenuStrip
            Dim Menu As New ContextMenuStrip()
            AddHandler Menu.Opening, Sub(s, e)
                                         Menu.Items.Clear()
                                         Dim Popup = TryCast(RootTool(popupMenuKey), PopupMenuTool)
                                         If Popup IsNot Nothing Then AddItems(Menu.Items, Popup.Tools, True, False)
                                         e.Cancel = Menu.Items.Count = 0
                                     End Sub
            Return Menu
        End Function

        ''' <summary>The definition of a tool (from the manager's Tools), or Nothing.</summary>
        Private Function RootTool(key As String) As ToolBase
            Return _Tools.Items.Find(Function(t) t.Key = key)
        End Function

        Private Function PropsOf(tool As ToolBase) As SharedProps
            Dim Root = RootTool(tool.Key)
            Return If(Root, tool).SharedProps
        End Function

        Friend Sub ToolsChanged()
            If Initializing OrElse _DockWithinContainer Is Nothing Then Return
            BuildToolbars()
        End Sub

        ''' <summary>Puts the toolbars on the form: each a MenuStrip (main menu bar) or ToolStrip in the top dock area.</summary>
        Private Sub BuildToolbars()
            For Each s In Strips
                If s.Parent IsNot Nothing Then s.Parent.Controls.Remove(s)
                s.Dispose()
            Next
            Strips.Clear()
            For Each List In ItemsByKey.Values
                List.RemoveAll(Function(i) i.IsDisposed)
            Next
            ' Every toolbar goes to the top dock area, or to the container itself when there is
            ' none, so the bottom, left and right areas stay empty and FloatingLocation and
            ' FloatingSize are ignored, unlike Infragistics.
            Dim Host As Control = DockAreas.Find(Function(a) a.DockedPosition = DockedPosition.Top)
            If Host Is Nothing Then Host = _DockWithinContainer
            Dim Ordered = _Toolbars.Items.OrderByDescending(Function(t) t.DockedRow).ThenByDescending(Function(t) t.DockedColumn).ToList()
            For Each Bar In Ordered
                Dim Strip As ToolStrip = If(Bar.IsMainMenuBar, New MenuStrip(), New ToolStrip())
                Strip.Text = Bar.Text
                Strip.Dock = DockStyle.Top
                If Bar.Settings.GrabHandleStyle = GrabHandleStyle.None OrElse Bar.IsMainMenuBar Then Strip.GripStyle = ToolStripGripStyle.Hidden
                AddItems(Strip.Items, Bar.NonInheritedTools, Bar.IsMainMenuBar, True)
                Strips.Add(Strip)
                Host.Controls.Add(Strip)
                If Bar.IsMainMenuBar AndAlso TypeOf _DockWithinContainer Is Form Then CType(_DockWithinContainer, Form).MainMenuStrip = CType(Strip, MenuStrip)
            Next
            Dim Area = TryCast(Host, UltraToolbarsDockArea)
            If Area IsNot Nothing Then Area.FitToStrips()
        End Sub

        ''' <summary>Adds an item per tool instance: menu items in menus, buttons on toolbars, a separator before each group.</summary>
        Private Sub AddItems(items As ToolStripItemCollection, tools As ToolsCollection, asMenu As Boolean, register As Boolean)
            For Each Tool In tools.Items
                If Tool.InstanceProps.IsFirstInGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
                Dim Props = PropsOf(Tool)
                Dim Item As ToolStripItem
                Dim Popup = TryCast(If(RootTool(Tool.Key), Tool), PopupMenuTool)
                If Popup IsNot Nothing Then
                    Dim Sub1 As ToolStripDropDownItem = If(asMenu, CType(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
                    AddItems(Sub1.DropDownItems, Popup.Tools, True, register)
                    Item = Sub1
                ElseIf asMenu Then
                    Item = New ToolStripMenuItem()
                Else
                    Item = New ToolStripButton()
                End If
                Item.Name = Tool.Key
                Item.Tag = Tool
                Show(Item, Props, asMenu)
                If Popup Is Nothing Then
                    Dim Clicked = Tool
                    AddHandler Item.Click, Sub() RaiseEvent ToolClick(Me, New ToolClickEventArgs(Clicked))
                End If
                If register Then
                    Dim List As List(Of ToolStripItem) = Nothing
                    If Not ItemsByKey.TryGetValue(Tool.Key, List) Then
                        List = New List(Of ToolStripItem)
                        ItemsByKey.Add(Tool.Key, List)
                    End If
                    List.Add(Item)
                End If
                items.Add(Item)
            Next
        End Sub

        Private Shared Sub Show(item As ToolStripItem, props As SharedProps, asMenu As Boolean)
            item.Text = props.Caption
            item.Image = props.Image
            item.ToolTipText = props.ToolTipText
            item.Enabled = props.Enabled
            item.Visible = props.Visible
            If Not asMenu Then
                ' Menu items keep showing caption and image together. On toolbars, TextOnlyAlways
                ' with an image falls to the Else branch and shows the image only, whereas in
                ' Infragistics that style shows only the caption.
                If props.DisplayStyle = ToolDisplayStyle.ImageAndText OrElse props.Image Is Nothing Then
                    item.DisplayStyle = If(props.Image Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
                Else
                    item.DisplayStyle = ToolStripItemDisplayStyle.Image
                End If
            End If
        End Sub

        ''' <summary>Shows a tool's changed shared settings on every item made for it.</summary>
        Friend Sub UpdateItems(key As String)
            Dim List As List(Of ToolStripItem) = Nothing
            If Not ItemsByKey.TryGetValue(key, List) Then Return
            Dim Root = RootTool(key)
            If Root Is Nothing Then Return
            List.RemoveAll(Function(i) i.IsDisposed)
            For Each Item In List
                Show(Item, Root.SharedProps, TypeOf Item Is ToolStripMenuItem)
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each s In Strips
                    s.Dispose()
                Next
                Strips.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
