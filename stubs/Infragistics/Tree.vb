' Stand-in for Infragistics.Win.UltraWinTree (Infragistics NetAdvantage for Windows Forms): UltraTree and its nodes,
' drawn by a System.Windows.Forms.TreeView. Nodes are keyed by string and found anywhere in the tree, carry a Tag,
' check boxes, label editing, drag and drop and the appearance (image, expanded image, colour, bold, strikeout) of
' their Override. The tree's events can be switched off through its EventManager. Written from the calls in
' 003_GarnoRa.

Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTree

    Public Enum EventGroups
        AllEvents
    End Enum

    Public Enum ExpandAllType
        Always
        OnlyNodesWithChildren
    End Enum

    Public Enum NodeStyle
        [Default]
        Standard
        CheckBox
    End Enum

    Public Enum UltraTreeAction
        BeginLabelEdit
    End Enum

    Public Class NodeEventArgs
        Inherits EventArgs
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
    End Class

    Public Class CancelableNodeEventArgs
        Inherits CancelEventArgs
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
    End Class

    ''' <summary>
    ''' The arguments carry no node and no new check value in this stub, so a BeforeCheck handler
    ''' can only cancel; UltraTree's BeforeCheckEventArgs also gives the node and its new check
    ''' state.
    ''' </summary>
    Public Class BeforeCheckEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class SelectEventArgs
        Inherits EventArgs
        Public Sub New(newSelections As SelectedNodesCollection)
            Me.NewSelections = newSelections
        End Sub
        Public ReadOnly Property NewSelections As SelectedNodesCollection
    End Class

    ''' <summary>Settings of the tree or of one node; a node's settings win over the tree's.</summary>
    Public Class Override
        Private _NodeAppearance As Appearance
        Private _ExpandedNodeAppearance As Appearance
        Friend Tree As UltraTree

        Public Property LabelEdit As DefaultableBoolean
        Public Property NodeStyle As NodeStyle

        Public Property NodeAppearance As Appearance
            Get
                If _NodeAppearance Is Nothing Then _NodeAppearance = New Appearance()
                If Tree IsNot Nothing Then Tree.RequestRefresh()
                Return _NodeAppearance
            End Get
            Set(value As Appearance)
                _NodeAppearance = value
                If Tree IsNot Nothing Then Tree.RequestRefresh()
            End Set
        End Property

        Public ReadOnly Property ExpandedNodeAppearance As Appearance
            Get
                If _ExpandedNodeAppearance Is Nothing Then _ExpandedNodeAppearance = New Appearance()
                If Tree IsNot Nothing Then Tree.RequestRefresh()
                Return _ExpandedNodeAppearance
            End Get
        End Property

        Friend ReadOnly Property NodeAppearanceIfSet As Appearance
            Get
                Return _NodeAppearance
            End Get
        End Property

        Friend ReadOnly Property ExpandedNodeAppearanceIfSet As Appearance
            Get
                Return _ExpandedNodeAppearance
            End Get
        End Property

        ''' <summary>A copy for a node copied into another tree.</summary>
        Friend Function Copy() As Override
            Dim C As New Override() With {.LabelEdit = LabelEdit, .NodeStyle = NodeStyle}
            C._NodeAppearance = CopyAppearance(_NodeAppearance)
            C._ExpandedNodeAppearance = CopyAppearance(_ExpandedNodeAppearance)
            Return C
        End Function

        Private Shared Function CopyAppearance(a As Appearance) As Appearance
            If a Is Nothing Then Return Nothing
            Dim C As New Appearance() With {.Image = a.Image, .ForeColor = a.ForeColor, .BackColor = a.BackColor, .AlphaLevel = a.AlphaLevel, .ForegroundAlpha = a.ForegroundAlpha}
            C.FontData.Bold = a.FontData.Bold
            C.FontData.Strikeout = a.FontData.Strikeout
            Return C
        End Function
    End Class

    Public Class NodeEnumerator
        Inherits ItemEnumerator(Of UltraTreeNode)

        Friend Sub New(items As UltraTreeNode())
            MyBase.New(items)
        End Sub
    End Class

    ''' <summary>The child nodes of a node, or the root nodes of a tree.</summary>
    Public Class TreeNodesCollection
        Implements IEnumerable
        Private ReadOnly Tree As UltraTree
        Private ReadOnly ParentNode As UltraTreeNode

        Friend Sub New(tree As UltraTree, parentNode As UltraTreeNode)
            Me.Tree = tree
            Me.ParentNode = parentNode
        End Sub

        Friend ReadOnly Property Inner As TreeNodeCollection
            Get
                If ParentNode IsNot Nothing Then Return ParentNode.Node.Nodes
                Return Tree.View.Nodes
            End Get
        End Property

        Friend ReadOnly Property OwnerTree As UltraTree
            Get
                If ParentNode IsNot Nothing Then Return ParentNode.Tree
                Return Tree
            End Get
        End Property

        Public Function Add(key As String, text As String) As UltraTreeNode
            Dim Node As New UltraTreeNode(key, text)
            Add(Node)
            Return Node
        End Function

        Public Function Add(node As UltraTreeNode) As UltraTreeNode
            Inner.Add(node.Node)
            Attached()
            Return node
        End Function

        Public Sub AddRange(nodes As UltraTreeNode())
            For Each n In nodes
                Inner.Add(n.Node)
            Next
            Attached()
        End Sub

        Friend Sub Insert(index As Integer, node As UltraTreeNode)
            Inner.Insert(Math.Max(0, Math.Min(index, Inner.Count)), node.Node)
            Attached()
        End Sub

        Private Sub Attached()
            Dim T = OwnerTree
            If T IsNot Nothing Then T.NodesChanged()
        End Sub

        Public Sub Clear()
            Inner.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Inner.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return CType(Inner(index).Tag, UltraTreeNode)
            End Get
        End Property

        Friend Function ToArray() As UltraTreeNode()
            Dim Result(Inner.Count - 1) As UltraTreeNode
            For i = 0 To Inner.Count - 1
                Result(i) = CType(Inner(i).Tag, UltraTreeNode)
            Next
            Return Result
        End Function

        Public Function GetEnumerator() As NodeEnumerator
            Return New NodeEnumerator(ToArray())
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class SelectedNodesCollection
        Implements IEnumerable
        Private ReadOnly Items As List(Of UltraTreeNode)

        Friend Sub New(items As List(Of UltraTreeNode))
            Me.Items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return Items(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    ''' <summary>Switches the tree's own events (selection, check, label edit) off and on.</summary>
    Public Class TreeEventManager
        Private ReadOnly Disabled As New HashSet(Of EventGroups)

        Public Sub SetEnabled(groups As EventGroups, enabled As Boolean)
            If enabled Then Disabled.Remove(groups) Else Disabled.Add(groups)
        End Sub

        Public Function IsEnabled(groups As EventGroups) As Boolean
            Return Not Disabled.Contains(groups) AndAlso Not Disabled.Contains(EventGroups.AllEvents)
        End Function
    End Class

    Public Class UltraTreeNode
        Friend ReadOnly Node As New TreeNode()
        Private ReadOnly _Nodes As TreeNodesCollection
        Private _Override As Override

        Public Sub New()
            Node.Tag = Me
            _Nodes = New TreeNodesCollection(Nothing, Me)
        End Sub

        Public Sub New(key As String, text As String)
            Me.New()
            Node.Name = If(key, "")
            Node.Text = text
        End Sub

        ''' <summary>The tree the node is in; Nothing while it is in none.</summary>
        Friend ReadOnly Property Tree As UltraTree
            Get
                Dim View = TryCast(Node.TreeView, TreeViewOfTree)
                If View Is Nothing Then Return Nothing
                Return View.Owner
            End Get
        End Property

        Public ReadOnly Property Key As String
            Get
                Return Node.Name
            End Get
        End Property

        Public Property Text As String
            Get
                Return Node.Text
            End Get
            Set(value As String)
                Node.Text = value
            End Set
        End Property

        Public Property Tag As Object

        Public ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return _Nodes
            End Get
        End Property

        Public Property Override As Override
            Get
                If _Override Is Nothing Then _Override = New Override()
                _Override.Tree = Tree
                If Tree IsNot Nothing Then Tree.RequestRefresh()
                Return _Override
            End Get
            Set(value As Override)
                _Override = value
                If Tree IsNot Nothing Then Tree.RequestRefresh()
            End Set
        End Property

        Friend ReadOnly Property OverrideIfSet As Override
            Get
                Return _Override
            End Get
        End Property

        Public ReadOnly Property Parent As UltraTreeNode
            Get
                If Node.Parent Is Nothing Then Return Nothing
                Return CType(Node.Parent.Tag, UltraTreeNode)
            End Get
        End Property

        ''' <summary>The collection holding the node: its parent's nodes, or the tree's root nodes.</summary>
        Public ReadOnly Property ParentNodesCollection As TreeNodesCollection
            Get
                If Parent IsNot Nothing Then Return Parent.Nodes
                If Tree IsNot Nothing Then Return Tree.Nodes
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Return Node.Level
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Node.Index
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return Node.TreeView IsNot Nothing AndAlso Node.TreeView.SelectedNode Is Node
            End Get
            Set(value As Boolean)
                If Node.TreeView Is Nothing Then Return
                If value Then
                    Node.TreeView.SelectedNode = Node
                ElseIf Node.TreeView.SelectedNode Is Node Then
                    Node.TreeView.SelectedNode = Nothing
                End If
            End Set
        End Property

        ''' <summary>
        ''' Indeterminate is stored and read back as Checked in this stub, because the TreeView
        ''' check box has only two states; UltraTree keeps the indeterminate state for tri-state
        ''' check boxes.
        ''' </summary>
        Public Property CheckedState As CheckState
            Get
                Return If(Node.Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Node.Checked = value <> CheckState.Unchecked
            End Set
        End Property

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return Node.IsEditing
            End Get
        End Property

        Public Sub BringIntoView()
            If Node.TreeView IsNot Nothing Then Node.EnsureVisible()
        End Sub

        Public Sub Remove()
            Node.Remove()
        End Sub

        ''' <summary>Moves the node (with its children) to the end of another collection.</summary>
        Public Sub Reposition(nodes As TreeNodesCollection)
            Reposition(nodes, Integer.MaxValue)
        End Sub

        ''' <summary>Moves the node (with its children) to a position in a collection, its own or another.</summary>
        Public Sub Reposition(nodes As TreeNodesCollection, index As Integer)
            Node.Remove()
            nodes.Insert(index, Me)
        End Sub

        ''' <summary>A copy of the node and its children (key, text, tag, check state, settings) for another tree.</summary>
        Friend Function Copy() As UltraTreeNode
            Dim C As New UltraTreeNode(Key, Text)
            C.Tag = Tag
            C.Node.Checked = Node.Checked
            If _Override IsNot Nothing Then C._Override = _Override.Copy()
            For Each Child In _Nodes.ToArray()
                C.Node.Nodes.Add(Child.Copy().Node)
            Next
            Return C
        End Function
    End Class

    ''' <summary>The TreeView that draws an UltraTree.</summary>
    Friend Class TreeViewOfTree
        Inherits TreeView
        Friend ReadOnly Owner As UltraTree
        Friend Sub New(owner As UltraTree)
            Me.Owner = owner
        End Sub
    End Class

    Public Class UltraTree
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly View As TreeViewOfTree
        Private ReadOnly _Nodes As TreeNodesCollection
        Private ReadOnly _EventManager As New TreeEventManager()
        Private _Override As New Override()
        Private RefreshQueued As Boolean
        Private Images As ImageList
        Private ReadOnly ImageKeys As New Dictionary(Of Image, String)
        Private ReadOnly NodeFonts As New Dictionary(Of FontStyle, Font)

        Public Event AfterSelect As EventHandler(Of SelectEventArgs)
        Public Event BeforeCheck As EventHandler(Of BeforeCheckEventArgs)
        Public Event AfterCheck As EventHandler(Of NodeEventArgs)
        Public Event BeforeLabelEdit As EventHandler(Of CancelableNodeEventArgs)
        Public Event AfterLabelEdit As EventHandler(Of NodeEventArgs)

        Public Sub New()
            View = New TreeViewOfTree(Me)
            View.Dock = DockStyle.Fill
            View.LabelEdit = True
            View.HideSelection = False
            Controls.Add(View)
            _Nodes = New TreeNodesCollection(Me, Nothing)
            _Override.Tree = Me
            AddHandler View.AfterSelect, AddressOf View_AfterSelect
            AddHandler View.BeforeCheck, AddressOf View_BeforeCheck
            AddHandler View.AfterCheck, AddressOf View_AfterCheck
            AddHandler View.BeforeLabelEdit, AddressOf View_BeforeLabelEdit
            AddHandler View.AfterLabelEdit, AddressOf View_AfterLabelEdit
            AddHandler View.AfterExpand, Sub(s, e) RequestRefresh()
            AddHandler View.AfterCollapse, Sub(s, e) RequestRefresh()
            AddHandler View.MouseDown, AddressOf View_MouseDown
            AddHandler View.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler View.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler View.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler View.Click, Sub(s, e) OnClick(e)
            AddHandler View.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler View.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler View.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler View.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler View.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler View.DragLeave, Sub(s, e) OnDragLeave(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RequestRefresh()
        End Sub

        ''' <summary>The root nodes. Setting it puts copies of another tree's nodes in place of this tree's.</summary>
        Public Property Nodes As TreeNodesCollection
            Get
                Return _Nodes
            End Get
            Set(value As TreeNodesCollection)
                If value Is _Nodes Then Return
                View.Nodes.Clear()
                If value Is Nothing Then Return
                For Each n In value.ToArray()
                    View.Nodes.Add(n.Copy().Node)
                Next
                NodesChanged()
            End Set
        End Property

        Public Property Override As Override
            Get
                RequestRefresh()
                Return _Override
            End Get
            Set(value As Override)
                _Override = If(value, New Override())
                _Override.Tree = Me
                RequestRefresh()
            End Set
        End Property

        Public ReadOnly Property EventManager As TreeEventManager
            Get
                Return _EventManager
            End Get
        End Property

        Private ReadOnly Property EventsOn As Boolean
            Get
                Return _EventManager.IsEnabled(EventGroups.AllEvents)
            End Get
        End Property

        Public Property ActiveNode As UltraTreeNode
            Get
                If View.SelectedNode Is Nothing Then Return Nothing
                Return CType(View.SelectedNode.Tag, UltraTreeNode)
            End Get
            Set(value As UltraTreeNode)
                View.SelectedNode = If(value Is Nothing, Nothing, value.Node)
            End Set
        End Property

        ''' <summary>
        ''' The selection here is only the active node, so SelectedNodes holds at most one node;
        ''' UltraTree keeps the active node apart from the selection and can select several nodes.
        ''' </summary>
        Public ReadOnly Property SelectedNodes As SelectedNodesCollection
            Get
                Dim List As New List(Of UltraTreeNode)
                If ActiveNode IsNot Nothing Then List.Add(ActiveNode)
                Return New SelectedNodesCollection(List)
            End Get
        End Property

        Public Property FullRowSelect As Boolean
            Get
                Return View.FullRowSelect
            End Get
            Set(value As Boolean)
                View.FullRowSelect = value
            End Set
        End Property

        Public Property HideSelection As Boolean
            Get
                Return View.HideSelection
            End Get
            Set(value As Boolean)
                View.HideSelection = value
            End Set
        End Property

        Public Property ShowRootLines As Boolean
            Get
                Return View.ShowRootLines
            End Get
            Set(value As Boolean)
                View.ShowRootLines = value
            End Set
        End Property

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                View.AllowDrop = value
            End Set
        End Property

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            View.ContextMenuStrip = ContextMenuStrip
        End Sub

        ''' <summary>
        ''' These four settings are only stored in this stub and change nothing on screen; UltraTree
        ''' uses them when it draws.
        ''' </summary>
        Public Property DrawsFocusRect As DefaultableBoolean
        Public Property ImageTransparentColor As Color
        Public Property NodeConnectorColor As Color
        Public Property TextRenderingMode As TextRenderingMode

        ''' <summary>The node with this key anywhere in the tree; Nothing if none.</summary>
        Public Function GetNodeByKey(key As String) As UltraTreeNode
            If String.IsNullOrEmpty(key) Then Return Nothing
            Return FindByKey(View.Nodes, key)
        End Function

        Private Shared Function FindByKey(nodes As TreeNodeCollection, key As String) As UltraTreeNode
            For Each n As TreeNode In nodes
                If n.Name = key Then Return CType(n.Tag, UltraTreeNode)
                Dim Found = FindByKey(n.Nodes, key)
                If Found IsNot Nothing Then Return Found
            Next
            Return Nothing
        End Function

        Public Function GetNodeCount(includeSubTrees As Boolean) As Integer
            Return View.GetNodeCount(includeSubTrees)
        End Function

        Public Function GetNodeFromPoint(x As Integer, y As Integer) As UltraTreeNode
            Dim N = View.GetNodeAt(x, y)
            If N Is Nothing Then Return Nothing
            Return CType(N.Tag, UltraTreeNode)
        End Function

        Public Function GetNodeFromPoint(point As Point) As UltraTreeNode
            Return GetNodeFromPoint(point.X, point.Y)
        End Function

        ''' <summary>
        ''' The expandType argument is ignored in this stub, and the TreeView expands every node;
        ''' UltraTree uses it to decide whether nodes without children are expanded too.
        ''' </summary>
        Public Sub ExpandAll(expandType As ExpandAllType)
            View.ExpandAll()
        End Sub

        ''' <summary>
        ''' Only BeginLabelEdit is handled in this stub, and the shift and control arguments are
        ''' ignored; UltraTree carries out many more actions through PerformAction.
        ''' </summary>
        Public Function PerformAction(actionCode As UltraTreeAction, shift As Boolean, control As Boolean) As Boolean
            Select Case actionCode
                Case UltraTreeAction.BeginLabelEdit
                    Dim N = ActiveNode
                    If N Is Nothing OrElse Not LabelEditAllowed(N) Then Return False
                    N.Node.BeginEdit()
                    Return True
            End Select
            Return False
        End Function

        Private Function LabelEditAllowed(node As UltraTreeNode) As Boolean
            Dim Own = If(node.OverrideIfSet Is Nothing, DefaultableBoolean.Default, node.OverrideIfSet.LabelEdit)
            If Own = DefaultableBoolean.Default Then Own = _Override.LabelEdit
            Return Own = DefaultableBoolean.True
        End Function

#Region "Events of the view"
        Private Sub View_MouseDown(sender As Object, e As MouseEventArgs)
            ' A left press selects the node under it at once (so a drag started from it moves that node).
            If e.Button = MouseButtons.Left Then
                Dim N = View.GetNodeAt(e.X, e.Y)
                If N IsNot Nothing AndAlso View.SelectedNode IsNot N Then View.SelectedNode = N
            End If
            OnMouseDown(e)
        End Sub

        Private Sub View_AfterSelect(sender As Object, e As TreeViewEventArgs)
            If Not EventsOn OrElse e.Node Is Nothing Then Return
            RaiseEvent AfterSelect(Me, New SelectEventArgs(SelectedNodes))
        End Sub

        Private Sub View_BeforeCheck(sender As Object, e As TreeViewCancelEventArgs)
            If Not EventsOn Then Return
            Dim Args As New BeforeCheckEventArgs
            RaiseEvent BeforeCheck(Me, Args)
            e.Cancel = Args.Cancel
        End Sub

        Private Sub View_AfterCheck(sender As Object, e As TreeViewEventArgs)
            If Not EventsOn Then Return
            RaiseEvent AfterCheck(Me, New NodeEventArgs(CType(e.Node.Tag, UltraTreeNode)))
        End Sub

        Private Sub View_BeforeLabelEdit(sender As Object, e As NodeLabelEditEventArgs)
            Dim Node = CType(e.Node.Tag, UltraTreeNode)
            If Not LabelEditAllowed(Node) Then
                e.CancelEdit = True
                Return
            End If
            If Not EventsOn Then Return
            Dim Args As New CancelableNodeEventArgs(Node)
            RaiseEvent BeforeLabelEdit(Me, Args)
            e.CancelEdit = Args.Cancel
        End Sub

        Private Sub View_AfterLabelEdit(sender As Object, e As NodeLabelEditEventArgs)
            Dim Node = CType(e.Node.Tag, UltraTreeNode)
            ' The node takes the new text before AfterLabelEdit, which may then set it back.
            If e.Label IsNot Nothing Then
                e.CancelEdit = True
                Node.Text = e.Label
            End If
            If EventsOn Then RaiseEvent AfterLabelEdit(Me, New NodeEventArgs(Node))
        End Sub
#End Region

#Region "Appearance"
        Friend Sub NodesChanged()
            UpdateCheckBoxes()
            RequestRefresh()
        End Sub

        ''' <summary>Applies the nodes' appearances once the current message is handled (they are set after they are got).</summary>
        Friend Sub RequestRefresh()
            If RefreshQueued Then Return
            If Not IsHandleCreated Then Return
            RefreshQueued = True
            BeginInvoke(New MethodInvoker(AddressOf ApplyAppearances))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyAppearances()
        End Sub

        Private Function AllNodes() As List(Of UltraTreeNode)
            Dim Result As New List(Of UltraTreeNode)
            Dim Pending As New Stack(Of TreeNodeCollection)
            Pending.Push(View.Nodes)
            While Pending.Count > 0
                For Each n As TreeNode In Pending.Pop()
                    Result.Add(CType(n.Tag, UltraTreeNode))
                    If n.Nodes.Count > 0 Then Pending.Push(n.Nodes)
                Next
            End While
            Return Result
        End Function

        Private Sub UpdateCheckBoxes()
            Dim Any = _Override.NodeStyle = NodeStyle.CheckBox
            If Not Any Then
                For Each n In AllNodes()
                    If n.OverrideIfSet IsNot Nothing AndAlso n.OverrideIfSet.NodeStyle = NodeStyle.CheckBox Then
                        Any = True
                        Exit For
                    End If
                Next
            End If
            If View.CheckBoxes <> Any Then View.CheckBoxes = Any
        End Sub

        Private Sub ApplyAppearances()
            RefreshQueued = False
            If IsDisposed Then Return
            UpdateCheckBoxes()
            Dim TreeLook = _Override.NodeAppearanceIfSet
            For Each n In AllNodes()
                Dim Own = If(n.OverrideIfSet Is Nothing, Nothing, n.OverrideIfSet.NodeAppearanceIfSet)
                Dim Img = TryCast(If(Own IsNot Nothing AndAlso Own.Image IsNot Nothing, Own.Image, If(TreeLook Is Nothing, Nothing, TreeLook.Image)), Image)
                If n.Node.IsExpanded AndAlso n.OverrideIfSet IsNot Nothing AndAlso n.OverrideIfSet.ExpandedNodeAppearanceIfSet IsNot Nothing Then
                    Dim Open = TryCast(n.OverrideIfSet.ExpandedNodeAppearanceIfSet.Image, Image)
                    If Open IsNot Nothing Then Img = Open
                End If
                Dim Key = If(Img Is Nothing, If(Images Is Nothing, "", "-"), ImageKeyOf(Img))
                If n.Node.ImageKey <> Key Then
                    n.Node.ImageKey = Key
                    n.Node.SelectedImageKey = Key
                End If
                Dim Fore = If(Own Is Nothing, Color.Empty, Own.ForeColor)
                If Fore.IsEmpty AndAlso TreeLook IsNot Nothing Then Fore = TreeLook.ForeColor
                If n.Node.ForeColor <> Fore Then n.Node.ForeColor = Fore
                Dim Style = FontStyle.Regular
                If Own IsNot Nothing AndAlso Own.FontData.Bold = DefaultableBoolean.True Then Style = Style Or FontStyle.Bold
                If Own IsNot Nothing AndAlso Own.FontData.Strikeout = DefaultableBoolean.True Then Style = Style Or FontStyle.Strikeout
                Dim F As Font = Nothing
                If Style <> FontStyle.Regular AndAlso Not NodeFonts.TryGetValue(Style, F) Then
                    F = New Font(View.Font, Style)
                    NodeFonts(Style) = F
                End If
                If n.Node.NodeFont IsNot F Then n.Node.NodeFont = F
            Next
        End Sub

        Private Function ImageKeyOf(img As Image) As String
            If Images Is Nothing Then
                Images = New ImageList() With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(16, 16)}
                Images.Images.Add("-", New Bitmap(16, 16))
                View.ImageList = Images
                View.ImageKey = "-"
                View.SelectedImageKey = "-"
            End If
            Dim Key As String = Nothing
            If Not ImageKeys.TryGetValue(img, Key) Then
                Key = "i" & ImageKeys.Count
                Images.Images.Add(Key, img)
                ImageKeys.Add(img, Key)
            End If
            Return Key
        End Function
#End Region

    End Class

End Namespace
