' Stand-in for Infragistics.Win (Infragistics NetAdvantage for Windows Forms): the shared types that the
' editors, grids, trees and toolbars use (appearances, fonts, value lists, UI elements and the common enums).
' Written from the calls in 002_FenriLix and 003_GarnoRa; appearances are kept but not drawn.

Namespace Infragistics.Win

    Public Enum Alpha
        [Default]
        UseDefault
        Opaque
        Transparent
        UseAlphaLevel
        Disabled
    End Enum

    Public Enum AutoCompleteMode
        [Default]
        None
        Append
        Suggest
        SuggestAppend
    End Enum

    Public Enum ButtonDisplayStyle
        Always
        OnMouseEnter
        Never
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum DropDownStyle
        [Default]
        DropDown
        DropDownList
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default]
        Top
        Middle
        Bottom
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
        XPThemed
    End Enum

    Public Enum TextRenderingMode
        [Default]
        GDI
        GDIPlus
    End Enum

    Public Enum TextTrimming
        [Default]
        None
        EllipsisCharacter
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        ButtonSoft
    End Enum

    Public Enum ValueListSortStyle
        None
        Ascending
        Descending
    End Enum

    ''' <summary>Font settings of an appearance.</summary>
    Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property Strikeout As DefaultableBoolean
        Public Property SizeInPoints As Single

        Public Property BoldAsString As String
            Get
                Return Bold.ToString()
            End Get
            Set(value As String)
                Bold = CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean)
            End Set
        End Property
    End Class

    ''' <summary>Colours, image, alignment and alpha settings of an element; kept, not drawn.</summary>
    Public Class Appearance
        Private ReadOnly _FontData As New FontData()

        Public Property AlphaLevel As Integer
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorAlpha As Alpha
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderAlpha As Alpha
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property ForegroundAlpha As Alpha
        Public Property ThemedElementAlpha As Alpha
        ''' <summary>An Image, or Nothing (a missing resource gives Nothing).</summary>
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property TextTrimming As TextTrimming

        Public ReadOnly Property FontData As FontData
            Get
                Return _FontData
            End Get
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property

        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign)
            End Set
        End Property
    End Class

    ''' <summary>A list of items, each a data value with its display text: ValueList and UltraDropDown.</summary>
    Public Interface IValueList
        ''' <summary>The items in list order.</summary>
        Function GetValueListItems() As IList(Of ValueListItem)
        ''' <summary>The display text of the item whose DataValue equals dataValue; Nothing if none.</summary>
        Function GetText(dataValue As Object) As String
        ''' <summary>The DataValue of the first item whose display text is text; Nothing if none.</summary>
        Function GetValue(text As String) As Object
    End Interface

    Public Class ValueListItem
        Private _DisplayText As String
        Private _Appearance As Appearance

        Public Sub New()
        End Sub

        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            _DisplayText = displayText
        End Sub

        Public Property DataValue As Object

        ''' <summary>The text shown; the data value's text when none was given.</summary>
        Public Property DisplayText As String
            Get
                If _DisplayText Is Nothing Then
                    If DataValue Is Nothing OrElse TypeOf DataValue Is DBNull Then Return ""
                    Return DataValue.ToString()
                End If
                Return _DisplayText
            End Get
            Set(value As String)
                _DisplayText = value
            End Set
        End Property

        Public Property Appearance As Appearance
            Get
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Return _Appearance
            End Get
            Set(value As Appearance)
                _Appearance = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function

        ''' <summary>True when v equals this item's DataValue (numbers compared by value, text as text).</summary>
        Friend Function HasValue(v As Object) As Boolean
            Return ValuesEqual(DataValue, v)
        End Function

        Friend Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            Dim aNull = a Is Nothing OrElse TypeOf a Is DBNull
            Dim bNull = b Is Nothing OrElse TypeOf b Is DBNull
            If aNull OrElse bNull Then Return aNull AndAlso bNull
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Return CDec(a) = CDec(b)
            End If
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.Ordinal)
        End Function
    End Class

    ''' <summary>Walks a copy of a list of items, typed, as the lists' enumerators do.</summary>
    Public Class ItemEnumerator(Of T)
        Implements IEnumerator

        Private ReadOnly Items As T()
        Private Position As Integer = -1

        Friend Sub New(items As IEnumerable(Of T))
            Me.Items = items.ToArray()
        End Sub

        Public ReadOnly Property Current As T
            Get
                Return Items(Position)
            End Get
        End Property

        Private ReadOnly Property CurrentObject As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            Position += 1
            Return Position < Items.Length
        End Function

        Public Sub Reset() Implements IEnumerator.Reset
            Position = -1
        End Sub
    End Class

    Public Class ValueListItemEnumerator
        Inherits ItemEnumerator(Of ValueListItem)

        Friend Sub New(items As List(Of ValueListItem))
            MyBase.New(items)
        End Sub
    End Class

    Public Class ValueListItemsCollection
        Implements IEnumerable

        Private ReadOnly Items As New List(Of ValueListItem)

        ''' <summary>Raised after items are added or removed (the owning control refreshes its list).</summary>
        Public Event Changed As EventHandler

        Public Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim Item As New ValueListItem(dataValue, displayText)
            Add(Item)
            Return Item
        End Function


        Public Function Add(item As ValueListItem) As ValueListItem
            Items.Add(item)
            RaiseEvent Changed(Me, EventArgs.Empty)
            Return item
        End Function

        Public Sub AddRange(items As ValueListItem())
            If items Is Nothing Then Return
            Me.Items.AddRange(items)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub Clear()
            Items.Clear()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ValueListItem
            Get
                Return Items(index)
            End Get
        End Property

        Public Function IndexOf(item As ValueListItem) As Integer
            Return Items.IndexOf(item)
        End Function

        ''' <summary>The index of the first item whose DataValue equals dataValue, or -1.</summary>
        Public Function IndexOfValue(dataValue As Object) As Integer
            For i = 0 To Items.Count - 1
                If Items(i).HasValue(dataValue) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The index of the first item whose display text is text (case-insensitive), or -1.</summary>
        Public Function IndexOfText(text As String) As Integer
            For i = 0 To Items.Count - 1
                If String.Equals(Items(i).DisplayText, text, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Public Function ToList() As IList(Of ValueListItem)
            Return Items.AsReadOnly()
        End Function

        Public Function GetEnumerator() As ValueListItemEnumerator
            Return New ValueListItemEnumerator(Items)
        End Function

        Private Function GetObjectEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class ValueList
        Implements IValueList

        Private ReadOnly _ValueListItems As New ValueListItemsCollection()

        Public Sub New()
        End Sub

        Public Sub New(id As Integer)
            Me.Id = id
        End Sub

        Public ReadOnly Property Id As Integer
        Public Property Key As String

        Public ReadOnly Property ValueListItems As ValueListItemsCollection
            Get
                Return _ValueListItems
            End Get
        End Property

        Public Function GetValueListItems() As IList(Of ValueListItem) Implements IValueList.GetValueListItems
            Return _ValueListItems.ToList()
        End Function

        Public Function GetText(dataValue As Object) As String Implements IValueList.GetText
            Dim i = _ValueListItems.IndexOfValue(dataValue)
            If i < 0 Then Return Nothing
            Return _ValueListItems(i).DisplayText
        End Function

        Public Function GetValue(text As String) As Object Implements IValueList.GetValue
            Dim i = _ValueListItems.IndexOfText(text)
            If i < 0 Then Return Nothing
            Return _ValueListItems(i).DataValue
        End Function
    End Class

    Public Class InitializeDataItemEventArgs
        Inherits EventArgs

        Public Sub New(item As ValueListItem)
            ValueListItem = item
        End Sub

        Public ReadOnly Property ValueListItem As ValueListItem
    End Class

    ''' <summary>
    ''' A rectangle of a control's surface with the object it shows (its context: a cell, a row, a header ...).
    ''' Controls build a tree of these; ElementFromPoint finds the innermost element at a point and GetContext
    ''' the nearest context of a type. A creation filter may add its own elements (subclasses that draw
    ''' themselves and take clicks).
    ''' </summary>
    Public Class UIElement
        Private ReadOnly _ChildElements As New List(Of UIElement)

        Public Sub New(parent As UIElement, rect As Rectangle, context As Object)
            Me.Parent = parent
            Me.Rect = rect
            Me.Context = context
            If parent IsNot Nothing Then Control = parent.Control
        End Sub

        Public Sub New(control As Control)
            Me.Control = control
            If control IsNot Nothing Then Rect = control.ClientRectangle
            Context = control
        End Sub

        Public Property Parent As UIElement
        Public Property Rect As Rectangle
        Public Property Context As Object
        Public Property Control As Control

        Public ReadOnly Property ChildElements As List(Of UIElement)
            Get
                Return _ChildElements
            End Get
        End Property

        ''' <summary>The innermost element containing point (client coordinates of the control), or Nothing.</summary>
        Public Overridable Function ElementFromPoint(point As Point) As UIElement
            If Not Rect.Contains(point) Then Return Nothing
            For i = _ChildElements.Count - 1 To 0 Step -1
                Dim Found = _ChildElements(i).ElementFromPoint(point)
                If Found IsNot Nothing Then Return Found
            Next
            Return Me
        End Function

        ''' <summary>The context of this element or of its nearest ancestor that is of the given type; Nothing if none.</summary>
        Public Overridable Function GetContext(type As Type) As Object
            Dim Element = Me
            While Element IsNot Nothing
                If Element.Context IsNot Nothing AndAlso (type Is Nothing OrElse type.IsInstanceOfType(Element.Context)) Then Return Element.Context
                Element = Element.Parent
            End While
            Return Nothing
        End Function

        ''' <summary>Draws the element and its children; the base draws only the children.</summary>
        Public Overridable Sub DrawElement(g As Graphics)
            For Each Child In _ChildElements
                Child.DrawElement(g)
            Next
        End Sub

        ''' <summary>A mouse click on the element; True when handled (the control then does nothing more).</summary>
        Public Overridable Function OnClick(e As MouseEventArgs) As Boolean
            Return False
        End Function

        ''' <summary>Asks the owning control to repaint this element's rectangle.</summary>
        Public Sub Invalidate()
            If Control IsNot Nothing Then Control.Invalidate(Rect)
        End Sub
    End Class

    ''' <summary>
    ''' Plug-in point for a control's element tree: once the control has built an element's child elements (for a
    ''' grid: its column headers, rows and cells) it hands the element to the filter, which may add, remove or
    ''' replace children (for example a check box element drawn on a column header that takes its clicks).
    ''' </summary>
    Public Interface IUIElementCreationFilter
        Sub ChildElementsCreated(parent As UIElement)
    End Interface

End Namespace
