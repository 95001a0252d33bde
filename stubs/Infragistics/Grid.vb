' Stand-in for Infragistics.Win.UltraWinGrid (Infragistics NetAdvantage for Windows Forms): the grid's data model
' (layout, bands, columns, headers, overrides, rows, cells, selections, event arguments and enums) and the
' binding engine shared by UltraGrid, UltraCombo and UltraDropDown. Written from the calls in 002_FenriLix and
' 003_GarnoRa. Rows come from the DataSource's list (a BindingSource, DataView, DataTable or DataSet with
' DataMember), cells read and write the bound items through their property descriptors, and child bands follow
' the list's relations (DataSet relations). GridView.vb draws the grid over a DataGridView.

Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

#Region "Enums"
    Public Enum Activation
        AllowEdit
        ActivateOnly
        NoEdit
        Disabled
    End Enum

    Public Enum AllowAddNew
        [Default]
        No
        Yes
        TemplateOnBottom
        FixedAddRowOnTop
        FixedAddRowOnBottom
    End Enum

    Public Enum AllowColSizing
        [Default]
        None
        Free
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
        ExtendLastColumn
    End Enum

    Public Enum ButtonDisplayStyle
        OnMouseEnter
        Always
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum CellDisplayStyle
        [Default]
        FullEditorDisplay
        PlainText
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        None
        AllRowsInBand
    End Enum

    Public Enum ColumnSizingArea
        [Default]
        HeadersOnly
        EntireColumn
    End Enum

    Public Enum ColumnStyle
        [Default]
        Edit
        Button
        EditButton
        DropDown
        DropDownList
        CheckBox
        IntegerNonNegativeWithSpin
        IntegerPositive
    End Enum

    Public Enum FilterUIType
        [Default]
        FilterRow
    End Enum

    Public Enum HeaderClickAction
        [Default]
        [Select]
        SortSingle
        SortMulti
    End Enum

    Public Enum NewColumnLoadStyle
        Show
        Hide
    End Enum

    Public Enum Nullable
        Automatic
        [Nothing]
        Null
        EmptyString
    End Enum

    Public Enum RowLayoutStyle
        None
        ColumnLayout
    End Enum

    Public Enum RowSizing
        [Default]
        Fixed
        Free
    End Enum

    Public Enum RowSizingArea
        [Default]
        RowSelectorsOnly
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
        Extended
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum TabNavigation
        NextCell
        NextControl
    End Enum

    Public Enum TipStyle
        [Default]
        Hide
    End Enum

    Public Enum ViewStyle
        SingleBand
        MultiBand
    End Enum

    Public Enum ViewStyleBand
        Vertical
        OutlookGroupBy
    End Enum
#End Region

#Region "Event arguments"
    Public Class CellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class DoubleClickCellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class BeforeCellUpdateEventArgs
        Inherits CancelEventArgs
        Public Sub New(cell As UltraGridCell, newValue As Object)
            Me.Cell = cell
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
        Public ReadOnly Property NewValue As Object
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public Sub New(rows As UltraGridRow(), displayPromptMsg As Boolean)
            Me.Rows = rows
            Me.DisplayPromptMsg = displayPromptMsg
        End Sub
        Public ReadOnly Property Rows As UltraGridRow()
        Public Property DisplayPromptMsg As Boolean
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class InitializeTemplateAddRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            TemplateAddRow = row
        End Sub
        Public ReadOnly Property TemplateAddRow As UltraGridRow
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterRowFilterChangedEventArgs
        Inherits EventArgs
        Public Sub New(column As UltraGridColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As UltraGridColumn
    End Class
#End Region

#Region "Layout, bands, columns"
    ''' <summary>Appearance and behaviour defaults of the layout or of one band; Default values defer to the layout.</summary>
    Public Class UltraGridOverride
        Friend Owner As UltraGridLayout
        Private _AllowAddNew As AllowAddNew
        Private _AllowDelete As DefaultableBoolean
        Private _AllowUpdate As DefaultableBoolean
        Private _RowSelectors As DefaultableBoolean
        Private _CellClickAction As CellClickAction

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.LayoutChanged()
        End Sub

        Public Property AllowAddNew As AllowAddNew
            Get
                Return _AllowAddNew
            End Get
            Set(value As AllowAddNew)
                _AllowAddNew = value
                Changed()
            End Set
        End Property

        Public Property AllowDelete As DefaultableBoolean
            Get
                Return _AllowDelete
            End Get
            Set(value As DefaultableBoolean)
                _AllowDelete = value
                Changed()
            End Set
        End Property

        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _AllowUpdate
            End Get
            Set(value As DefaultableBoolean)
                _AllowUpdate = value
                Changed()
            End Set
        End Property

        Public Property RowSelectors As DefaultableBoolean
            Get
                Return _RowSelectors
            End Get
            Set(value As DefaultableBoolean)
                _RowSelectors = value
                Changed()
            End Set
        End Property

        Public Property CellClickAction As CellClickAction
            Get
                Return _CellClickAction
            End Get
            Set(value As CellClickAction)
                _CellClickAction = value
                Changed()
            End Set
        End Property

        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property CellPadding As Integer
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property ColumnSizingArea As ColumnSizingArea
        Public Property FilterUIType As FilterUIType
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As Appearance
        Public Property RowSizing As RowSizing
        Public Property RowSizingArea As RowSizingArea
        Public Property RowSpacingAfter As Integer
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SelectedCellAppearance As Appearance
        Public Property SelectedRowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
        Public Property TipStyleScroll As TipStyle
    End Class

    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Appearance
    End Class

    Public Class RowLayoutColumnInfo
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property PreferredCellSize As Size
        Public Property SpanX As Integer
        Public Property SpanY As Integer
    End Class

    ''' <summary>The layout of a grid: its bands, value lists and the defaults of every band.</summary>
    Public Class UltraGridLayout
        Friend Grid As UltraGridBase
        Friend ReadOnly DesignerBands As New List(Of UltraGridBand)
        Private ReadOnly _Bands As BandsCollection
        Private ReadOnly _BandsSerializer As BandsSerializer
        Private ReadOnly _Override As New UltraGridOverride()
        Private ReadOnly _ValueLists As New ValueListsCollection()
        Private ReadOnly _RowScrollRegions As RowScrollRegionsCollection
        Private ReadOnly _GroupByBox As New GroupByBox()

        Friend Sub New(grid As UltraGridBase)
            Me.Grid = grid
            _Bands = New BandsCollection(Me)
            _BandsSerializer = New BandsSerializer(Me)
            _RowScrollRegions = New RowScrollRegionsCollection(grid)
            _Override.Owner = Me
        End Sub

        Friend Sub LayoutChanged()
            If Grid IsNot Nothing Then Grid.OnLayoutChanged()
        End Sub

        Public ReadOnly Property Bands As BandsCollection
            Get
                If Grid IsNot Nothing Then Grid.EnsureBound()
                Return _Bands
            End Get
        End Property

        Friend ReadOnly Property BandList As BandsCollection
            Get
                Return _Bands
            End Get
        End Property

        Public ReadOnly Property BandsSerializer As BandsSerializer
            Get
                Return _BandsSerializer
            End Get
        End Property

        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return _Override
            End Get
        End Property

        Public ReadOnly Property ValueLists As ValueListsCollection
            Get
                Return _ValueLists
            End Get
        End Property

        Public ReadOnly Property RowScrollRegions As RowScrollRegionsCollection
            Get
                Return _RowScrollRegions
            End Get
        End Property

        Public ReadOnly Property GroupByBox As GroupByBox
            Get
                Return _GroupByBox
            End Get
        End Property

        ''' <summary>The grid's element tree (headers, rows, cells) as last drawn; for hit testing.</summary>
        Public ReadOnly Property UIElement As UIElement
            Get
                Return Grid.GetUIElement()
            End Get
        End Property

        Public Property Appearance As Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property NewColumnLoadStyle As NewColumnLoadStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property SplitterBarHorizontalAppearance As Appearance
        Public Property SplitterBarVerticalAppearance As Appearance
        Public Property TabNavigation As TabNavigation
        Public Property UseFixedHeaders As Boolean
        Public Property ViewStyle As ViewStyle
        Public Property ViewStyleBand As ViewStyleBand
    End Class

    ''' <summary>Takes the bands a designer lays out; they are matched to the bound lists by key.</summary>
    Public Class BandsSerializer
        Private ReadOnly Layout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public Sub Add(band As UltraGridBand)
            band.Layout = Layout
            band.Override.Owner = Layout
            Layout.DesignerBands.Add(band)
            Layout.BandList.Items.Add(band)
        End Sub
    End Class

    Public Class BandsCollection
        Implements IEnumerable
        Private ReadOnly Layout As UltraGridLayout
        Friend ReadOnly Items As New List(Of UltraGridBand)
        Friend Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return Items(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class ValueListsCollection
        Implements IEnumerable
        Friend ReadOnly Items As New List(Of ValueList)
        Public Sub AddRange(valueLists As ValueList())
            Items.AddRange(valueLists)
        End Sub
        Friend Function FindById(id As Integer) As ValueList
            Return Items.Find(Function(v) v.Id = id)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    ''' <summary>One level of the data: band 0 is the bound list, child bands follow its relations.</summary>
    Public Class UltraGridBand
        Friend Layout As UltraGridLayout
        Friend ParentIndex As Integer
        Friend ParentBand As UltraGridBand
        ''' <summary>The child-list property of the parent band's items (a relation); Nothing for band 0.</summary>
        Friend ListProperty As PropertyDescriptor
        Friend ReadOnly DesignerColumns As New List(Of UltraGridColumn)
        Private ReadOnly _Columns As ColumnsCollection
        Private ReadOnly _Override As New UltraGridOverride()
        Private ReadOnly _SortedColumns As SortedColumnsCollection

        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            Me.ParentIndex = parentIndex
            _Columns = New ColumnsCollection(Me)
            _SortedColumns = New SortedColumnsCollection(Me)
        End Sub

        Public ReadOnly Property Key As String

        Public ReadOnly Property Columns As ColumnsCollection
            Get
                Return _Columns
            End Get
        End Property

        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return _Override
            End Get
        End Property

        Public ReadOnly Property SortedColumns As SortedColumnsCollection
            Get
                Return _SortedColumns
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                If Layout Is Nothing Then Return 0
                Return Layout.BandList.Items.IndexOf(Me)
            End Get
        End Property

        Private _ColHeadersVisible As Boolean = True
        Public Property ColHeadersVisible As Boolean
            Get
                Return _ColHeadersVisible
            End Get
            Set(value As Boolean)
                _ColHeadersVisible = value
                Changed()
            End Set
        End Property

        Public Property RowLayoutStyle As RowLayoutStyle
        Public Property UseRowLayout As Boolean

        Friend Sub Changed()
            If Layout IsNot Nothing Then Layout.LayoutChanged()
        End Sub

        Friend ReadOnly Property Grid As UltraGridBase
            Get
                If Layout Is Nothing Then Return Nothing
                Return Layout.Grid
            End Get
        End Property

        ' Effective settings: the band's override, then the layout's.
        Friend Function EffectiveAllowAddNew() As AllowAddNew
            If _Override.AllowAddNew <> AllowAddNew.Default OrElse Layout Is Nothing Then Return _Override.AllowAddNew
            Return Layout.Override.AllowAddNew
        End Function

        Friend Function EffectiveBoolean(band As DefaultableBoolean, layout As DefaultableBoolean, dflt As Boolean) As Boolean
            If band = DefaultableBoolean.Default Then band = layout
            If band = DefaultableBoolean.Default Then Return dflt
            Return band = DefaultableBoolean.True
        End Function

        Friend Function AllowUpdate() As Boolean
            Return EffectiveBoolean(_Override.AllowUpdate, If(Layout Is Nothing, DefaultableBoolean.Default, Layout.Override.AllowUpdate), True)
        End Function

        Friend Function AllowDelete() As Boolean
            Return EffectiveBoolean(_Override.AllowDelete, If(Layout Is Nothing, DefaultableBoolean.Default, Layout.Override.AllowDelete), True)
        End Function

        Friend Function RowSelectorsVisible() As Boolean
            Return EffectiveBoolean(_Override.RowSelectors, If(Layout Is Nothing, DefaultableBoolean.Default, Layout.Override.RowSelectors), True)
        End Function

        Friend Function AllowRowFiltering() As Boolean
            Return EffectiveBoolean(_Override.AllowRowFiltering, If(Layout Is Nothing, DefaultableBoolean.Default, Layout.Override.AllowRowFiltering), False)
        End Function

        Friend Function CellClickAction() As CellClickAction
            If _Override.CellClickAction <> UltraWinGrid.CellClickAction.Default OrElse Layout Is Nothing Then Return _Override.CellClickAction
            Return Layout.Override.CellClickAction
        End Function

        Friend Function HeaderClickAction() As HeaderClickAction
            If _Override.HeaderClickAction <> UltraWinGrid.HeaderClickAction.Default OrElse Layout Is Nothing Then Return _Override.HeaderClickAction
            Return Layout.Override.HeaderClickAction
        End Function

        Friend Function SelectTypeRow() As SelectType
            If _Override.SelectTypeRow <> SelectType.Default OrElse Layout Is Nothing Then Return _Override.SelectTypeRow
            Return Layout.Override.SelectTypeRow
        End Function

        Friend Function SelectTypeCol() As SelectType
            If _Override.SelectTypeCol <> SelectType.Default OrElse Layout Is Nothing Then Return _Override.SelectTypeCol
            Return Layout.Override.SelectTypeCol
        End Function

        Friend Function CellAppearance() As Appearance
            If _Override.CellAppearance IsNot Nothing OrElse Layout Is Nothing Then Return _Override.CellAppearance
            Return Layout.Override.CellAppearance
        End Function

        Friend ReadOnly Property ChildBands As List(Of UltraGridBand)
            Get
                Dim Result As New List(Of UltraGridBand)
                If Layout Is Nothing Then Return Result
                For Each b In Layout.BandList.Items
                    If b.ParentBand Is Me Then Result.Add(b)
                Next
                Return Result
            End Get
        End Property
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)
        Private ReadOnly Band As UltraGridBand
        Friend ReadOnly Items As New List(Of UltraGridColumn)

        Friend Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub

        ''' <summary>Adds the designer's columns (bound ones by key, unbound ones with their unbound index).</summary>
        Public Sub AddRange(columns As Object())
            For Each c As UltraGridColumn In columns
                c.Band = Band
                Band.DesignerColumns.Add(c)
                If Not Items.Contains(c) Then Items.Add(c)
            Next
        End Sub

        Public Function Contains(key As String) As Boolean
            Return IndexOf(key) >= 0
        End Function

        Friend Function IndexOf(key As String) As Integer
            Return Items.FindIndex(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim i = IndexOf(key)
                If i < 0 Then Throw New ArgumentException("Key not found: " & key, NameOf(key))
                Return Items(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return Items(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return New List(Of UltraGridColumn)(Items).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The header of a column: caption, position and the column it heads.</summary>
    Public Class ColumnHeader
        Private _Caption As String
        Private _VisiblePosition As Integer
        Private _Fixed As Boolean
        Private _Appearance As Appearance

        Friend Sub New(column As UltraGridColumn)
            Me.Column = column
        End Sub

        Public ReadOnly Property Column As UltraGridColumn

        Public Property Caption As String
            Get
                If _Caption Is Nothing Then Return Column.Key
                Return _Caption
            End Get
            Set(value As String)
                _Caption = value
                Column.Changed()
            End Set
        End Property

        Public Property VisiblePosition As Integer
            Get
                Return _VisiblePosition
            End Get
            Set(value As Integer)
                _VisiblePosition = value
                Column.Changed()
            End Set
        End Property

        Public Property Fixed As Boolean
            Get
                Return _Fixed
            End Get
            Set(value As Boolean)
                _Fixed = value
                Column.Changed()
            End Set
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Column.Repaint()
                Return _Appearance
            End Get
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _Appearance
            End Get
        End Property
    End Class

    Public Class UltraGridColumn
        Friend Band As UltraGridBand
        ''' <summary>The bound property of the band's items; Nothing for an unbound column.</summary>
        Friend PropertyDescriptor As PropertyDescriptor
        Friend ReadOnly IsUnbound As Boolean
        Friend ValueListId As Integer
        Friend FilterText As String = ""
        Private ReadOnly _Header As ColumnHeader
        Private ReadOnly _RowLayoutColumnInfo As New RowLayoutColumnInfo()
        Private _Hidden As Boolean
        Private _Width As Integer
        Private _Style As ColumnStyle
        Private _ValueList As IValueList
        Private _CellActivation As Activation
        Private _DataType As Type

        Public Sub New(key As String)
            Me.Key = key
            _Header = New ColumnHeader(Me)
        End Sub

        Public Sub New(key As String, unboundIndex As Integer)
            Me.New(key)
            IsUnbound = True
        End Sub

        Public Sub New(key As String, unboundIndex As Integer, valueListId As Integer)
            Me.New(key, unboundIndex)
            Me.ValueListId = valueListId
        End Sub

        Public Sub New(key As String, unboundIndex As Integer, valueList As Object, sortIndex As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.New(key, unboundIndex)
            If TypeOf valueList Is IValueList Then _ValueList = CType(valueList, IValueList)
            _Hidden = hidden
        End Sub

        Friend Sub Changed()
            If Band IsNot Nothing Then Band.Changed()
        End Sub

        Friend Sub Repaint()
            If Band IsNot Nothing AndAlso Band.Grid IsNot Nothing Then Band.Grid.Repaint()
        End Sub

        Public ReadOnly Property Key As String

        Public ReadOnly Property Header As ColumnHeader
            Get
                Return _Header
            End Get
        End Property

        Public ReadOnly Property RowLayoutColumnInfo As RowLayoutColumnInfo
            Get
                Return _RowLayoutColumnInfo
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                If Band Is Nothing Then Return -1
                Return Band.Columns.Items.IndexOf(Me)
            End Get
        End Property

        ''' <summary>The nesting level of the column within its row layout; always 0 here.</summary>
        Public ReadOnly Property Level As Integer
            Get
                Return 0
            End Get
        End Property

        Public Property Hidden As Boolean
            Get
                Return _Hidden
            End Get
            Set(value As Boolean)
                _Hidden = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                If _Width <= 0 Then Return 100
                Return _Width
            End Get
            Set(value As Integer)
                _Width = value
                Changed()
            End Set
        End Property

        Public Property Style As ColumnStyle
            Get
                Return _Style
            End Get
            Set(value As ColumnStyle)
                _Style = value
                Changed()
            End Set
        End Property

        ''' <summary>A ValueList or an UltraDropDown whose items the column's cells pick from.</summary>
        Public Property ValueList As IValueList
            Get
                If _ValueList Is Nothing AndAlso ValueListId <> 0 AndAlso Band IsNot Nothing AndAlso Band.Layout IsNot Nothing Then
                    Return Band.Layout.ValueLists.FindById(ValueListId)
                End If
                Return _ValueList
            End Get
            Set(value As IValueList)
                _ValueList = value
                Changed()
            End Set
        End Property

        Public Property CellActivation As Activation
            Get
                Return _CellActivation
            End Get
            Set(value As Activation)
                _CellActivation = value
                Repaint()
            End Set
        End Property

        Public Property DataType As Type
            Get
                If _DataType Is Nothing AndAlso PropertyDescriptor IsNot Nothing Then Return PropertyDescriptor.PropertyType
                If _DataType Is Nothing Then Return GetType(String)
                Return _DataType
            End Get
            Set(value As Type)
                _DataType = value
                Changed()
            End Set
        End Property

        ''' <summary>An editor whose items the cells pick from (an UltraCombo or UltraComboEditor).</summary>
        Public Property EditorControl As Control
            Get
                Return TryCast(EditorComponent, Control)
            End Get
            Set(value As Control)
                EditorComponent = value
            End Set
        End Property

        ''' <summary>An editor used for the cells: a list control (its items are picked from) or a progress bar (drawn).</summary>
        Public Property EditorComponent As Object

        Public Property AutoCompleteMode As AutoCompleteMode
        Public Property AutoSizeEdit As DefaultableBoolean
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property CellAppearance As Appearance
        Public Property CellButtonAppearance As Appearance
        Public Property CellDisplayStyle As CellDisplayStyle
        Public Property CellMultiLine As DefaultableBoolean
        Public Property DefaultCellValue As Object
        Public Property LockedWidth As Boolean
        Public Property MaxValue As Object
        Public Property MaxWidth As Integer
        Public Property MinValue As Object
        Public Property MinWidth As Integer
        Public Property NullText As String
        Public Property Nullable As Nullable
        Public Property PromptChar As Char

        Friend ReadOnly Property IsChaptered As Boolean
            Get
                Return PropertyDescriptor IsNot Nothing AndAlso GetType(IList).IsAssignableFrom(PropertyDescriptor.PropertyType)
            End Get
        End Property
    End Class

    Public Class SortedColumnsCollection
        Private ReadOnly Band As UltraGridBand
        Friend ReadOnly Items As New List(Of KeyValuePair(Of String, Boolean))

        Friend Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub

        ''' <summary>Sorts the band's rows by the column (after the columns already sorted by); returns its position.</summary>
        Public Function Add(key As String, descending As Boolean) As Integer
            Items.RemoveAll(Function(p) String.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase))
            Items.Add(New KeyValuePair(Of String, Boolean)(key, descending))
            If Band.Grid IsNot Nothing Then Band.Grid.ApplySort(Band)
            Return Items.Count - 1
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class
#End Region

#Region "Rows and cells"
    Public Class RowEnumerator
        Inherits ItemEnumerator(Of UltraGridRow)

        Friend Sub New(items As UltraGridRow())
            MyBase.New(items)
        End Sub
    End Class

    ''' <summary>The rows of one band under one parent (band 0: the grid's rows), in display order.</summary>
    Public Class RowsCollection
        Implements IEnumerable
        Friend ReadOnly Grid As UltraGridBase
        Friend Band As UltraGridBand
        Friend ReadOnly ParentRow As UltraGridRow
        Friend List As IList
        Friend ReadOnly Items As New List(Of UltraGridRow)
        Friend TemplateAddRow As UltraGridRow

        Friend Sub New(grid As UltraGridBase, band As UltraGridBand, parentRow As UltraGridRow)
            Me.Grid = grid
            Me.Band = band
            Me.ParentRow = parentRow
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return Items(index)
            End Get
        End Property

        ''' <summary>The rows neither hidden nor filtered out.</summary>
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return Items.FindAll(Function(r) Not r.IsHiddenOrFiltered).Count
            End Get
        End Property

        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(Items.ToArray())
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ''' <summary>Moves a row to a new position in this collection (the data itself is not reordered).</summary>
        Public Sub Move(row As UltraGridRow, newIndex As Integer)
            If Not Items.Remove(row) Then Return
            Items.Insert(Math.Max(0, Math.Min(newIndex, Items.Count)), row)
            Grid.OnRowsChanged(Me)
        End Sub

        Friend Shared Function KeyOf(item As Object) As Object
            Dim View = TryCast(item, DataRowView)
            If View IsNot Nothing Then Return View.Row
            Return item
        End Function

        ''' <summary>
        ''' Brings the rows in line with the list: rows of items that left the list go, items new to the list get
        ''' rows. fullOrder takes the list's order; otherwise the rows keep their order and new ones follow the row
        ''' of the item before them. Returns the new rows.
        ''' </summary>
        Friend Function Reconcile(fullOrder As Boolean) As List(Of UltraGridRow)
            Dim Created As New List(Of UltraGridRow)
            Dim Existing As New Dictionary(Of Object, UltraGridRow)
            For Each r In Items
                If r.Key IsNot Nothing AndAlso Not Existing.ContainsKey(r.Key) Then Existing.Add(r.Key, r)
            Next
            Dim ListRows As New List(Of UltraGridRow)
            Dim InList As New HashSet(Of UltraGridRow)
            If List IsNot Nothing Then
                For i = 0 To List.Count - 1
                    Dim Item = List(i)
                    Dim Key = KeyOf(Item)
                    Dim Row As UltraGridRow = Nothing
                    If Key Is Nothing OrElse Not Existing.TryGetValue(Key, Row) OrElse InList.Contains(Row) Then
                        Row = New UltraGridRow(Me, Item)
                        Created.Add(Row)
                    Else
                        Row.ListObject = Item
                    End If
                    ListRows.Add(Row)
                    InList.Add(Row)
                Next
            End If
            For Each r In Items
                If Not InList.Contains(r) Then Grid.OnRowRemoved(r)
            Next
            If fullOrder Then
                Items.Clear()
                Items.AddRange(ListRows)
            Else
                Items.RemoveAll(Function(r) Not InList.Contains(r))
                For i = 0 To ListRows.Count - 1
                    Dim Row = ListRows(i)
                    If Created.Contains(Row) Then
                        Dim At = If(i = 0, 0, Items.IndexOf(ListRows(i - 1)) + 1)
                        Items.Insert(Math.Max(0, Math.Min(At, Items.Count)), Row)
                    End If
                Next
            End If
            Return Created
        End Function

        Friend Function FindByItem(item As Object) As UltraGridRow
            Dim Key = KeyOf(item)
            Return Items.Find(Function(r) r.Key Is Key OrElse (r.Key IsNot Nothing AndAlso r.Key.Equals(Key)))
        End Function
    End Class

    Public Class ChildBandsCollection
        Private ReadOnly Row As UltraGridRow
        Friend ReadOnly Items As New List(Of UltraGridChildBand)

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
            For Each b In row.Band.ChildBands
                Items.Add(New UltraGridChildBand(row, b))
            Next
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridChildBand
            Get
                Return Items(index)
            End Get
        End Property
    End Class

    ''' <summary>The child rows of one row in one child band (the related rows of a DataSet relation).</summary>
    Public Class UltraGridChildBand
        Private ReadOnly ParentRow As UltraGridRow
        Private _Rows As RowsCollection

        Friend Sub New(parentRow As UltraGridRow, band As UltraGridBand)
            Me.ParentRow = parentRow
            Me.Band = band
        End Sub

        Public ReadOnly Property Band As UltraGridBand

        Public ReadOnly Property Rows As RowsCollection
            Get
                If _Rows Is Nothing Then
                    _Rows = New RowsCollection(ParentRow.Grid, Band, ParentRow)
                    If ParentRow.ListObject IsNot Nothing AndAlso Band.ListProperty IsNot Nothing Then
                        _Rows.List = TryCast(Band.ListProperty.GetValue(ParentRow.ListObject), IList)
                    End If
                    ParentRow.Grid.AttachRows(_Rows)
                End If
                Return _Rows
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Owner As RowsCollection
        Friend Key As Object
        Private _ListObject As Object
        Friend ReadOnly UnboundValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly CellObjects As New Dictionary(Of UltraGridColumn, UltraGridCell)
        Private _Cells As CellsCollection
        Private _ChildBands As ChildBandsCollection
        Private _Appearance As Appearance
        Private _Activation As Activation
        Private _Hidden As Boolean
        Private _Fixed As Boolean
        Private _Height As Integer
        Friend IsTemplate As Boolean
        Friend IsFilterRow As Boolean
        Friend Removed As Boolean
        Friend FilteredOut As Boolean
        Friend InInitializeRow As Boolean
        Friend AddPending As Boolean

        Friend Sub New(owner As RowsCollection, item As Object)
            Me.Owner = owner
            ListObject = item
        End Sub

        Friend ReadOnly Property Grid As UltraGridBase
            Get
                Return Owner.Grid
            End Get
        End Property

        ''' <summary>The bound item of the row (a DataRowView for DataTable/DataView sources).</summary>
        Public Property ListObject As Object
            Get
                Return _ListObject
            End Get
            Friend Set(value As Object)
                _ListObject = value
                Key = RowsCollection.KeyOf(value)
            End Set
        End Property

        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Owner.Band
            End Get
        End Property

        Public ReadOnly Property ParentCollection As RowsCollection
            Get
                Return Owner
            End Get
        End Property

        ''' <summary>Position in the parent collection; -1 for the add-row template or a removed row.</summary>
        Public ReadOnly Property Index As Integer
            Get
                If IsTemplate OrElse IsFilterRow OrElse Removed Then Return -1
                Return Owner.Items.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property Cells As CellsCollection
            Get
                If _Cells Is Nothing Then _Cells = New CellsCollection(Me)
                Return _Cells
            End Get
        End Property

        Public ReadOnly Property ChildBands As ChildBandsCollection
            Get
                If _ChildBands Is Nothing Then _ChildBands = New ChildBandsCollection(Me)
                Return _ChildBands
            End Get
        End Property

        ''' <summary>Forgets the child rows (after the grid binds afresh).</summary>
        Friend Sub ResetChildBands()
            _ChildBands = Nothing
        End Sub

        Friend Function GetCell(column As UltraGridColumn) As UltraGridCell
            Dim Cell As UltraGridCell = Nothing
            If Not CellObjects.TryGetValue(column, Cell) Then
                Cell = New UltraGridCell(Me, column)
                CellObjects.Add(column, Cell)
            End If
            Return Cell
        End Function

        Public ReadOnly Property Appearance As Appearance
            Get
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Grid.Repaint()
                Return _Appearance
            End Get
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _Appearance
            End Get
        End Property

        Public Property Activation As Activation
            Get
                Return _Activation
            End Get
            Set(value As Activation)
                _Activation = value
                Grid.Repaint()
            End Set
        End Property

        Public Property Hidden As Boolean
            Get
                Return _Hidden
            End Get
            Set(value As Boolean)
                If _Hidden = value Then Return
                _Hidden = value
                Grid.OnRowsChanged(Owner)
            End Set
        End Property

        ''' <summary>A fixed row stays at the top of the rows while they scroll.</summary>
        Public Property Fixed As Boolean
            Get
                Return _Fixed
            End Get
            Set(value As Boolean)
                If _Fixed = value Then Return
                _Fixed = value
                Grid.OnRowsChanged(Owner)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _Height
            End Get
            Set(value As Integer)
                _Height = value
                Grid.OnRowsChanged(Owner)
            End Set
        End Property

        Public Property ToolTipText As String

        Public Property Selected As Boolean
            Get
                Return Grid.SelectedRowList.Contains(Me)
            End Get
            Set(value As Boolean)
                If value Then
                    Grid.Selected.Rows.Add(Me)
                Else
                    Grid.Selected.Rows.Remove(Me)
                End If
            End Set
        End Property

        Friend ReadOnly Property IsHiddenOrFiltered As Boolean
            Get
                Return _Hidden OrElse FilteredOut
            End Get
        End Property

        ''' <summary>Makes this the active row; False when it cannot be activated.</summary>
        Public Function Activate() As Boolean
            Return Grid.ActivateRow(Me, Nothing)
        End Function

        ''' <summary>Deletes the row from the data after BeforeRowsDeleted (and its prompt).</summary>
        Public Function Delete() As Boolean
            Return Delete(True)
        End Function

        Public Function Delete(displayPrompt As Boolean) As Boolean
            Return Grid.DeleteRows(New UltraGridRow() {Me}, displayPrompt)
        End Function

        ''' <summary>Commits the row's pending edits to its item.</summary>
        Public Function Update() As Boolean
            Return Grid.CommitRow(Me)
        End Function
    End Class

    Public Class CellsCollection
        Implements IEnumerable(Of UltraGridCell)
        Private ReadOnly Row As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return Row.GetCell(Row.Band.Columns(key))
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Row.GetCell(Row.Band.Columns(index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Row.Band.Columns.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraGridCell) Implements IEnumerable(Of UltraGridCell).GetEnumerator
            Dim List As New List(Of UltraGridCell)
            For Each c In Row.Band.Columns.Items
                List.Add(Row.GetCell(c))
            Next
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraGridCell
        Private _Appearance As Appearance
        Private _ButtonAppearance As Appearance
        Private _Activation As Activation
        Private _Style As ColumnStyle
        Private _ValueList As IValueList
        Private _ValueListSet As Boolean
        Private _EditorControl As Control
        Private _EditorSet As Boolean
        Private _ToolTipText As String

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        Private ReadOnly Property Grid As UltraGridBase
            Get
                Return Row.Grid
            End Get
        End Property

        ''' <summary>The cell's value: the bound item's property, or the value kept for an unbound column.</summary>
        Public Property Value As Object
            Get
                Return GetStoredValue()
            End Get
            Set(value As Object)
                SetValue(value, False)
            End Set
        End Property

        Friend Function GetStoredValue() As Object
            If Column.PropertyDescriptor IsNot Nothing AndAlso Not Column.IsUnbound AndAlso Not Row.IsTemplate AndAlso Not Row.IsFilterRow AndAlso Row.ListObject IsNot Nothing Then
                Return Column.PropertyDescriptor.GetValue(Row.ListObject)
            End If
            Dim V As Object = Nothing
            If Row.UnboundValues.TryGetValue(Column.Key, V) Then Return V
            If Row.IsTemplate AndAlso Column.DefaultCellValue IsNot Nothing Then Return Column.DefaultCellValue
            Return Nothing
        End Function

        ''' <summary>Stores a value after BeforeCellUpdate and raises AfterCellUpdate; nothing happens when it is unchanged.</summary>
        Friend Function SetValue(v As Object, fromUser As Boolean) As Boolean
            v = ConvertValue(v)
            Dim Old = GetStoredValue()
            If SameValue(Old, v) Then Return True
            If Not Row.IsTemplate AndAlso Not Row.IsFilterRow Then
                Dim Before As New BeforeCellUpdateEventArgs(Me, v)
                Grid.RaiseBeforeCellUpdate(Before)
                If Before.Cancel Then
                    Grid.Repaint()
                    Return False
                End If
            End If
            If Column.PropertyDescriptor IsNot Nothing AndAlso Not Column.IsUnbound AndAlso Not Row.IsTemplate AndAlso Row.ListObject IsNot Nothing Then
                Dim Stored = v
                If Stored Is Nothing AndAlso TypeOf Row.ListObject Is DataRowView Then Stored = DBNull.Value
                Column.PropertyDescriptor.SetValue(Row.ListObject, Stored)
            Else
                Row.UnboundValues(Column.Key) = v
            End If
            Grid.Repaint()
            If Not Row.IsTemplate AndAlso Not Row.IsFilterRow Then Grid.RaiseAfterCellUpdate(Me)
            Return True
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If TypeOf a Is Image OrElse TypeOf b Is Image Then Return a Is b
            Return ValueListItem.ValuesEqual(a, b)
        End Function

        ''' <summary>Turns a value into the column's data type where it converts; other values are kept as they are.</summary>
        Friend Function ConvertValue(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return v
            Dim T = Column.DataType
            If T Is Nothing OrElse T Is GetType(Object) OrElse T.IsInstanceOfType(v) Then Return v
            Dim U = System.Nullable.GetUnderlyingType(T)
            If U IsNot Nothing Then T = U
            If TypeOf v Is String AndAlso CStr(v) = "" AndAlso T IsNot GetType(String) Then Return DBNull.Value
            Try
                If T.IsEnum Then Return [Enum].ToObject(T, v)
                If TypeOf v Is IConvertible AndAlso GetType(IConvertible).IsAssignableFrom(T) Then Return Convert.ChangeType(v, T, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception
            End Try
            Return v
        End Function

        ''' <summary>The text shown: the value's item text when the cell has a value list, otherwise the value as text.
        ''' While the cell is being edited it is the editor's text.</summary>
        Public ReadOnly Property Text As String
            Get
                Dim Pending As String = Nothing
                If Grid.TryGetPendingText(Me, Pending) Then Return Pending
                Return DisplayText(GetStoredValue())
            End Get
        End Property

        Friend Function DisplayText(v As Object) As String
            Dim List = EffectiveValueList
            If List IsNot Nothing AndAlso v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then
                Dim T = List.GetText(v)
                If T IsNot Nothing Then Return T
            End If
            If v Is Nothing OrElse TypeOf v Is DBNull Then
                If Column.DataType Is GetType(Boolean) Then Return "False"
                Return If(Column.NullText, "")
            End If
            If TypeOf v Is Image OrElse TypeOf v Is Byte() Then Return ""
            Return v.ToString()
        End Function

        ''' <summary>The list the cell picks from: its own, the column's, or the column's list editor.</summary>
        Friend ReadOnly Property EffectiveValueList As IValueList
            Get
                If _ValueListSet Then Return _ValueList
                If _EditorSet Then Return AsValueList(_EditorControl)
                Dim L = Column.ValueList
                If L IsNot Nothing Then Return L
                Return AsValueList(Column.EditorComponent)
            End Get
        End Property

        Friend Shared Function AsValueList(editor As Object) As IValueList
            If editor Is Nothing Then Return Nothing
            If TypeOf editor Is IValueList Then Return CType(editor, IValueList)
            Dim Items = TryCast(editor.GetType().GetProperty("Items")?.GetValue(editor, Nothing), ValueListItemsCollection)
            If Items Is Nothing Then Return Nothing
            Return New ItemsValueList(Items)
        End Function

        Public Property ValueList As IValueList
            Get
                Return EffectiveValueList
            End Get
            Set(value As IValueList)
                _ValueList = value
                _ValueListSet = True
                Grid.Repaint()
            End Set
        End Property

        Public Property EditorControl As Control
            Get
                Return _EditorControl
            End Get
            Set(value As Control)
                _EditorControl = value
                _EditorSet = True
                Grid.Repaint()
            End Set
        End Property

        Public Property Style As ColumnStyle
            Get
                If _Style = ColumnStyle.Default Then Return Column.Style
                Return _Style
            End Get
            Set(value As ColumnStyle)
                _Style = value
                Grid.Repaint()
            End Set
        End Property

        Public Property Activation As Activation
            Get
                Return _Activation
            End Get
            Set(value As Activation)
                _Activation = value
                Grid.Repaint()
            End Set
        End Property

        ''' <summary>The most restrictive of the cell's, the row's and the column's activation.</summary>
        Friend ReadOnly Property EffectiveActivation As Activation
            Get
                If Row.IsFilterRow Then Return Activation.AllowEdit
                Return CType(Math.Max(Math.Max(CInt(_Activation), CInt(Row.Activation)), CInt(Column.CellActivation)), Activation)
            End Get
        End Property

        Public Property ToolTipText As String
            Get
                Return _ToolTipText
            End Get
            Set(value As String)
                _ToolTipText = value
                Grid.Repaint()
            End Set
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                If _Appearance Is Nothing Then _Appearance = New Appearance()
                Grid.Repaint()
                Return _Appearance
            End Get
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _Appearance
            End Get
        End Property

        Public ReadOnly Property ButtonAppearance As Appearance
            Get
                If _ButtonAppearance Is Nothing Then _ButtonAppearance = New Appearance()
                Grid.Repaint()
                Return _ButtonAppearance
            End Get
        End Property

        Friend ReadOnly Property ButtonAppearanceIfSet As Appearance
            Get
                If _ButtonAppearance IsNot Nothing Then Return _ButtonAppearance
                Return Column.CellButtonAppearance
            End Get
        End Property

        ''' <summary>Makes this the active cell; False when it cannot be activated.</summary>
        Public Function Activate() As Boolean
            Return Grid.ActivateRow(Row, Me)
        End Function
    End Class

    ''' <summary>An editor's items seen as a value list.</summary>
    Friend Class ItemsValueList
        Implements IValueList
        Private ReadOnly Items As ValueListItemsCollection
        Friend Sub New(items As ValueListItemsCollection)
            Me.Items = items
        End Sub
        Public Function GetValueListItems() As IList(Of ValueListItem) Implements IValueList.GetValueListItems
            Return Items.ToList()
        End Function
        Public Function GetText(dataValue As Object) As String Implements IValueList.GetText
            Dim i = Items.IndexOfValue(dataValue)
            If i < 0 Then Return Nothing
            Return Items(i).DisplayText
        End Function
        Public Function GetValue(text As String) As Object Implements IValueList.GetValue
            Dim i = Items.IndexOfText(text)
            If i < 0 Then Return Nothing
            Return Items(i).DataValue
        End Function
    End Class
#End Region

#Region "Selection and scrolling"
    Public Class Selected
        Private ReadOnly _Rows As SelectedRowsCollection
        Private ReadOnly _Columns As SelectedColsCollection

        Friend Sub New(grid As UltraGridBase)
            _Rows = New SelectedRowsCollection(grid)
            _Columns = New SelectedColsCollection(grid)
        End Sub

        Public ReadOnly Property Rows As SelectedRowsCollection
            Get
                Return _Rows
            End Get
        End Property

        Public ReadOnly Property Columns As SelectedColsCollection
            Get
                Return _Columns
            End Get
        End Property
    End Class

    Public Class SelectedRowsCollection
        Implements IEnumerable
        Private ReadOnly Grid As UltraGridBase

        Friend Sub New(grid As UltraGridBase)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Grid.SelectedRowList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return Grid.SelectedRowList(index)
            End Get
        End Property

        Public Sub Add(row As UltraGridRow)
            If row Is Nothing OrElse Grid.SelectedRowList.Contains(row) Then Return
            Grid.SelectedRowList.Add(row)
            Grid.OnSelectionChanged()
        End Sub

        Public Sub Remove(row As UltraGridRow)
            If Grid.SelectedRowList.Remove(row) Then Grid.OnSelectionChanged()
        End Sub

        Public Sub Clear()
            If Grid.SelectedRowList.Count = 0 Then Return
            Grid.SelectedRowList.Clear()
            Grid.OnSelectionChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Grid.SelectedRowList.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class SelectedColsCollection
        Implements IEnumerable
        Private ReadOnly Grid As UltraGridBase

        Friend Sub New(grid As UltraGridBase)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Grid.SelectedColumnList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ColumnHeader
            Get
                Return Grid.SelectedColumnList(index).Header
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Grid.SelectedColumnList.ConvertAll(Function(c) c.Header).GetEnumerator()
        End Function
    End Class

    Public Class RowScrollRegion
        Private ReadOnly Grid As UltraGridBase
        Friend Sub New(grid As UltraGridBase)
            Me.Grid = grid
        End Sub
        Public Sub ScrollRowIntoView(row As UltraGridRow)
            Grid.ScrollRowIntoView(row)
        End Sub
    End Class

    Public Class RowScrollRegionsCollection
        Private ReadOnly Region As RowScrollRegion
        Friend Sub New(grid As UltraGridBase)
            Region = New RowScrollRegion(grid)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As RowScrollRegion
            Get
                ' Only region 0 exists in this stub, so any other index throws. UltraGrid can hold
                ' more than one row scroll region once the grid is split.
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return Region
            End Get
        End Property
    End Class
#End Region

#Region "Binding engine"
    ''' <summary>
    ''' What UltraGrid, UltraCombo and UltraDropDown share: the layout, the DataSource binding and the rows. The list
    ''' is taken from the control's BindingContext once it has one (so a BindingSource, DataTable or DataSet member is
    ''' the same list other controls bind to), and its ListChanged events keep the rows in step; InitializeRow is raised
    ''' for each row when it is created and again when its item changes.
    ''' </summary>
    Public MustInherit Class UltraGridBase
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _Layout As UltraGridLayout
        Private ReadOnly _Selected As Selected
        Private _DataSource As Object
        Private _DataMember As String = ""
        Private _Rows As RowsCollection
        Private BindPending As Boolean
        Private Initializing As Boolean
        Private IsBinding As Boolean
        Private RootList As IList
        Private ReadOnly AttachedLists As New Dictionary(Of IBindingList, List(Of RowsCollection))
        Friend ReadOnly SelectedRowList As New List(Of UltraGridRow)
        Friend ReadOnly SelectedColumnList As New List(Of UltraGridColumn)

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)

        Private ReadOnly UIThread As Threading.Thread = Threading.Thread.CurrentThread
        Private ReadOnly UIContext As Threading.SynchronizationContext

        Protected Sub New()
            _Layout = New UltraGridLayout(Me)
            _Selected = New Selected(Me)
            UIContext = Threading.SynchronizationContext.Current
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _Layout
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(value As Object)
                _DataSource = value
                RequestBind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _DataMember
            End Get
            Set(value As String)
                _DataMember = If(value, "")
                RequestBind()
            End Set
        End Property

        ''' <summary>The rows of band 0.</summary>
        Public ReadOnly Property Rows As RowsCollection
            Get
                EnsureBound()
                If _Rows Is Nothing Then _Rows = New RowsCollection(Me, RootBand(), Nothing)
                Return _Rows
            End Get
        End Property

        Public ReadOnly Property Selected As Selected
            Get
                Return _Selected
            End Get
        End Property

        Public Property SyncWithCurrencyManager As Boolean = True
        Public Property TextRenderingMode As TextRenderingMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            OnLayoutChanged()
            If BindingContext IsNot Nothing Then EnsureBound()
        End Sub

        Friend Function RootBand() As UltraGridBand
            Dim Bands = _Layout.BandList.Items
            If Bands.Count = 0 Then
                Dim B As New UltraGridBand("", -1)
                B.Layout = _Layout
                B.Override.Owner = _Layout
                Bands.Add(B)
            End If
            Return Bands(0)
        End Function

        Private Sub RequestBind()
            BindPending = True
            If Not Initializing AndAlso BindingContext IsNot Nothing Then EnsureBound()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            If _DataSource IsNot Nothing AndAlso Not Initializing Then
                Dim L = ResolveList()
                If L IsNot Nothing AndAlso (_Rows Is Nothing OrElse L IsNot _Rows.List) Then BindPending = True
                EnsureBound()
            End If
        End Sub

        ''' <summary>Binds to the data source if a new one is waiting.</summary>
        Friend Sub EnsureBound()
            If Not BindPending OrElse IsBinding OrElse Initializing Then Return
            BindPending = False
            IsBinding = True
            Try
                Bind()
            Finally
                IsBinding = False
            End Try
        End Sub

        Private Function ResolveList() As IList
            If _DataSource Is Nothing Then Return Nothing
            If BindingContext IsNot Nothing Then
                Try
                    Dim Cm = TryCast(BindingContext(_DataSource, _DataMember), CurrencyManager)
                    If Cm IsNot Nothing Then Return Cm.List
                Catch ex As Exception
                End Try
            End If
            Return TryCast(ListBindingHelper.GetList(_DataSource, _DataMember), IList)
        End Function

        ''' <summary>The CurrencyManager of the data source (for keeping its position on the active row), or Nothing.</summary>
        Friend Function CurrencyManager() As CurrencyManager
            If _DataSource Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
            Try
                Return TryCast(BindingContext(_DataSource, _DataMember), CurrencyManager)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Sub Bind()
            DetachAll()
            SelectedRowList.Clear()
            SelectedColumnList.Clear()
            OnBeforeBind()
            Dim List = ResolveList()
            Dim Bands = _Layout.BandList.Items
            Bands.Clear()
            Dim OldBand = If(_Rows Is Nothing, Nothing, _Rows.Band)
            If List Is Nothing Then
                Bands.AddRange(_Layout.DesignerBands)
                If _Rows Is Nothing Then _Rows = New RowsCollection(Me, RootBand(), Nothing)
                _Rows.Band = RootBand()
                _Rows.List = Nothing
                _Rows.Reconcile(True)
                _Rows.TemplateAddRow = Nothing
                OnBound()
                Return
            End If
            RootList = List
            Dim ListName = ListNameOf(List)
            Dim Root = _Layout.DesignerBands.Find(Function(b) b.ParentIndex < 0 AndAlso String.Equals(b.Key, ListName, StringComparison.OrdinalIgnoreCase))
            If Root Is Nothing Then
                Dim Roots = _Layout.DesignerBands.FindAll(Function(b) b.ParentIndex < 0)
                If Roots.Count = 1 AndAlso String.IsNullOrEmpty(ListName) Then Root = Roots(0)
            End If
            ' Binding again to a list of the same name keeps the band (and the settings made on its columns).
            If Root Is Nothing AndAlso OldBand IsNot Nothing AndAlso Not _Layout.DesignerBands.Contains(OldBand) AndAlso OldBand.Key = ListName Then Root = OldBand
            If Root Is Nothing Then
                Root = New UltraGridBand(ListName, -1)
                Root.Override.Owner = _Layout
            End If
            Root.Layout = _Layout
            Root.ParentBand = Nothing
            Root.ListProperty = Nothing
            Bands.Add(Root)
            BuildColumns(Root, ListBindingHelper.GetListItemProperties(List), New List(Of PropertyDescriptor))
            ' The rows collection is kept, so rows of items still in the list stay the same objects.
            If _Rows Is Nothing Then _Rows = New RowsCollection(Me, Root, Nothing)
            If _Rows.Band IsNot Root Then _Rows.TemplateAddRow = Nothing
            _Rows.Band = Root
            _Rows.List = List
            For Each r In _Rows.Items
                r.ResetChildBands()
            Next
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs)
            _Rows.Reconcile(True)
            SortRows(_Rows)
            AttachRows(_Rows)
            ApplyFilter(_Rows, False)
            OnBound()
            For Each r In _Rows.Items.ToArray()
                RaiseInitializeRow(r)
            Next
            OnTemplateRowNeeded()
        End Sub

        ''' <summary>Sets a band's columns from the item properties: child lists become child bands.</summary>
        Private Sub BuildColumns(band As UltraGridBand, props As PropertyDescriptorCollection, path As List(Of PropertyDescriptor))
            Dim Old = New List(Of UltraGridColumn)(band.Columns.Items)
            Dim Cols As New List(Of UltraGridColumn)
            Dim HideNew = _Layout.NewColumnLoadStyle = NewColumnLoadStyle.Hide
            For Each pd As PropertyDescriptor In props
                If GetType(IList).IsAssignableFrom(pd.PropertyType) Then
                    If path.Count < 4 Then AddChildBand(band, pd, path)
                    Continue For
                End If
                Dim Col = Old.Find(Function(c) Not c.IsUnbound AndAlso String.Equals(c.Key, pd.Name, StringComparison.OrdinalIgnoreCase))
                If Col Is Nothing Then Col = band.DesignerColumns.Find(Function(c) Not c.IsUnbound AndAlso String.Equals(c.Key, pd.Name, StringComparison.OrdinalIgnoreCase))
                If Col Is Nothing Then
                    Col = New UltraGridColumn(pd.Name)
                    If HideNew Then Col.Hidden = True
                    Col.Header.VisiblePosition = 1000 + Cols.Count
                End If
                Col.Band = band
                Col.PropertyDescriptor = pd
                Cols.Add(Col)
            Next
            For Each c In band.DesignerColumns
                If c.IsUnbound Then
                    c.Band = band
                    Cols.Add(c)
                End If
            Next
            band.Columns.Items.Clear()
            band.Columns.Items.AddRange(Cols)
        End Sub

        Private Sub AddChildBand(parent As UltraGridBand, pd As PropertyDescriptor, path As List(Of PropertyDescriptor))
            Dim Child = _Layout.DesignerBands.Find(Function(b) b.ParentIndex >= 0 AndAlso String.Equals(b.Key, pd.Name, StringComparison.OrdinalIgnoreCase))
            If Child Is Nothing OrElse _Layout.BandList.Items.Contains(Child) Then
                Child = New UltraGridBand(pd.Name, parent.Index)
                Child.Override.Owner = _Layout
            End If
            Child.Layout = _Layout
            Child.ParentBand = parent
            Child.ListProperty = pd
            _Layout.BandList.Items.Add(Child)
            Dim ChildPath As New List(Of PropertyDescriptor)(path)
            ChildPath.Add(pd)
            Dim ChildProps As PropertyDescriptorCollection = Nothing
            Try
                ChildProps = ListBindingHelper.GetListItemProperties(RootList, ChildPath.ToArray())
            Catch ex As Exception
            End Try
            If ChildProps IsNot Nothing Then BuildColumns(Child, ChildProps, ChildPath)
        End Sub

        ''' <summary>The name of a list as bands are keyed: a table's name for DataView lists.</summary>
        Private Shared Function ListNameOf(list As IList) As String
            Dim L = list
            While TypeOf L Is BindingSource AndAlso CType(L, BindingSource).List IsNot L
                L = CType(L, BindingSource).List
            End While
            If TypeOf L Is DataView AndAlso CType(L, DataView).Table IsNot Nothing Then Return CType(L, DataView).Table.TableName
            Return ListBindingHelper.GetListName(L, Nothing)
        End Function

        ''' <summary>True when the list's item properties are no longer the root band's columns.</summary>
        Private Function ColumnsDiffer(list As IList) As Boolean
            Dim Names As New List(Of String)
            For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(list)
                If Not GetType(IList).IsAssignableFrom(pd.PropertyType) Then Names.Add(pd.Name)
            Next
            Dim Bound = _Rows.Band.Columns.Items.FindAll(Function(c) Not c.IsUnbound).ConvertAll(Function(c) c.Key)
            Return Not Names.SequenceEqual(Bound, StringComparer.OrdinalIgnoreCase)
        End Function

        Friend Sub AttachRows(rows As RowsCollection)
            Dim BL = TryCast(rows.List, IBindingList)
            If BL Is Nothing Then Return
            Dim Users As List(Of RowsCollection) = Nothing
            If Not AttachedLists.TryGetValue(BL, Users) Then
                Users = New List(Of RowsCollection)
                AttachedLists.Add(BL, Users)
                AddHandler BL.ListChanged, AddressOf List_ListChanged
            End If
            If Not Users.Contains(rows) Then Users.Add(rows)
            If rows.ParentRow IsNot Nothing Then
                For Each r In rows.Reconcile(True)
                    RaiseInitializeRow(r)
                Next
            End If
        End Sub

        Private Sub DetachAll()
            For Each BL In AttachedLists.Keys
                RemoveHandler BL.ListChanged, AddressOf List_ListChanged
            Next
            AttachedLists.Clear()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DetachAll()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            If Threading.Thread.CurrentThread IsNot UIThread AndAlso UIContext IsNot Nothing Then
                ' Changes made on another thread are taken in on the UI thread, without waiting.
                UIContext.Post(Sub() OnListChangedAsync(sender, e), Nothing)
                Return
            End If
            OnListChanged(CType(sender, IBindingList), e, False)
        End Sub

        Private Sub OnListChangedAsync(sender As Object, e As ListChangedEventArgs)
            OnListChanged(CType(sender, IBindingList), e, True)
        End Sub

        Private Sub OnListChanged(list As IBindingList, e As ListChangedEventArgs, async As Boolean)
            Dim Users As List(Of RowsCollection) = Nothing
            If Not AttachedLists.TryGetValue(list, Users) Then Return
            For Each RowSet In Users.ToArray()
                Select Case e.ListChangedType
                    Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorChanged, ListChangedType.PropertyDescriptorDeleted
                        If RowSet Is _Rows Then
                            ' New columns (or a new source behind a BindingSource): bind afresh, keeping the rows.
                            BindPending = True
                            EnsureBound()
                            Return
                        End If
                    Case ListChangedType.ItemChanged
                        If async Then
                            For Each r In RowSet.Reconcile(False)
                                RaiseInitializeRow(r)
                            Next
                            OnRowsChanged(RowSet)
                            For Each r In RowSet.Items.ToArray()
                                RaiseInitializeRow(r)
                            Next
                        ElseIf e.NewIndex >= 0 AndAlso e.NewIndex < list.Count Then
                            Dim Row = RowSet.FindByItem(list(e.NewIndex))
                            If Row IsNot Nothing Then
                                RaiseInitializeRow(Row)
                                Repaint()
                            End If
                        End If
                    Case Else
                        Dim Full = e.ListChangedType = ListChangedType.Reset
                        If Full AndAlso RowSet Is _Rows AndAlso ColumnsDiffer(RowSet.List) Then
                            ' A new list shape (a BindingSource given a new source): bind afresh.
                            BindPending = True
                            EnsureBound()
                            Return
                        End If
                        Dim Created = RowSet.Reconcile(Full)
                        If Full Then SortRows(RowSet)
                        ApplyFilter(RowSet, False)
                        OnRowsChanged(RowSet)
                        For Each r In Created
                            RaiseInitializeRow(r)
                        Next
                        If async Then
                            For Each r In RowSet.Items.ToArray()
                                If Not Created.Contains(r) Then RaiseInitializeRow(r)
                            Next
                        End If
                End Select
            Next
        End Sub

        Friend Sub RaiseInitializeRow(row As UltraGridRow)
            If row.InInitializeRow OrElse row.Removed Then Return
            row.InInitializeRow = True
            Try
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(row))
            Finally
                row.InInitializeRow = False
            End Try
        End Sub

        Friend Sub OnRowRemoved(row As UltraGridRow)
            row.Removed = True
            If SelectedRowList.Remove(row) Then OnSelectionChanged()
            OnRowRemovedFromView(row)
        End Sub

        Friend Sub ApplySort(band As UltraGridBand)
            If _Rows Is Nothing Then Return
            If _Rows.Band Is band Then
                SortRows(_Rows)
                OnRowsChanged(_Rows)
            End If
        End Sub

        Private Sub SortRows(rows As RowsCollection)
            Dim Sorts = rows.Band.SortedColumns.Items
            If Sorts.Count = 0 Then Return
            Dim Keys As New List(Of KeyValuePair(Of UltraGridColumn, Boolean))
            For Each s In Sorts
                If rows.Band.Columns.Contains(s.Key) Then Keys.Add(New KeyValuePair(Of UltraGridColumn, Boolean)(rows.Band.Columns(s.Key), s.Value))
            Next
            If Keys.Count = 0 Then Return
            Dim Ordered = rows.Items.Select(Function(r, i) New With {.Row = r, .Pos = i}).ToList()
            Ordered.Sort(Function(a, b)
                             For Each k In Keys
                                 Dim C = CompareValues(a.Row.GetCell(k.Key).Value, b.Row.GetCell(k.Key).Value)
                                 If C <> 0 Then Return If(k.Value, -C, C)
                             Next
                             Return a.Pos.CompareTo(b.Pos)
                         End Function)
            rows.Items.Clear()
            rows.Items.AddRange(Ordered.Select(Function(o) o.Row))
        End Sub

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim ANull = a Is Nothing OrElse TypeOf a Is DBNull
            Dim BNull = b Is Nothing OrElse TypeOf b Is DBNull
            If ANull OrElse BNull Then Return If(ANull, 0, 1) - If(BNull, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a).CompareTo(CDec(b))
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
        End Function

        ''' <summary>Hides the rows whose cell text does not contain the filter text typed for a column.</summary>
        Friend Sub ApplyFilter(rows As RowsCollection, notify As Boolean, Optional column As UltraGridColumn = Nothing)
            Dim Filters = rows.Band.Columns.Items.FindAll(Function(c) c.FilterText <> "")
            For Each r In rows.Items
                r.FilteredOut = Filters.Exists(Function(c) r.GetCell(c).Text.IndexOf(c.FilterText, StringComparison.CurrentCultureIgnoreCase) < 0)
            Next
            If notify Then
                OnRowsChanged(rows)
                RaiseAfterRowFilterChanged(New AfterRowFilterChangedEventArgs(column))
            End If
        End Sub

        ''' <summary>Deletes rows from their lists after BeforeRowsDeleted and, if still wanted, the prompt.</summary>
        Friend Function DeleteRows(rows As UltraGridRow(), displayPrompt As Boolean) As Boolean
            rows = Array.FindAll(rows, Function(r) r IsNot Nothing AndAlso Not r.IsTemplate AndAlso Not r.IsFilterRow AndAlso Not r.Removed)
            If rows.Length = 0 Then Return False
            CommitEdits()
            Dim Args As New BeforeRowsDeletedEventArgs(rows, displayPrompt)
            RaiseBeforeRowsDeleted(Args)
            If Args.Cancel Then Return False
            If Args.DisplayPromptMsg Then
                If MessageBox.Show("You have selected " & rows.Length & " row(s) for deletion." & vbCrLf & "Choose Yes to delete the row(s) or No to exit.", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            End If
            For Each r In rows
                Dim Item = r.ListObject
                If TypeOf Item Is DataRowView Then
                    CType(Item, DataRowView).Delete()
                ElseIf r.Owner.List IsNot Nothing AndAlso Item IsNot Nothing Then
                    r.Owner.List.Remove(Item)
                End If
                ' A bound list may tell of the removal while it still holds the item (an added DataRow under Mono).
                If Not r.Removed AndAlso (r.Owner.List Is Nothing OrElse Not TypeOf r.Owner.List Is IBindingList OrElse Not r.Owner.List.Contains(Item)) Then
                    r.Owner.Items.Remove(r)
                    OnRowRemoved(r)
                    OnRowsChanged(r.Owner)
                End If
            Next
            RaiseAfterRowsDeleted()
            Return True
        End Function

        ''' <summary>Ends the edit of a row's item (an added row joins its list).</summary>
        Friend Overridable Function CommitRow(row As UltraGridRow) As Boolean
            Dim Item = TryCast(row.ListObject, IEditableObject)
            row.AddPending = False
            If Item IsNot Nothing Then Item.EndEdit()
            Return True
        End Function

        ''' <summary>Ends pending edits (the view's cell edit, an added row).</summary>
        Friend Overridable Sub CommitEdits()
        End Sub

        Public Sub UpdateData()
            CommitEdits()
        End Sub

        ' Hooks for the control that shows the rows.
        Friend Overridable Sub OnBeforeBind()
        End Sub
        Friend Overridable Sub OnBound()
        End Sub
        Friend Overridable Sub OnTemplateRowNeeded()
        End Sub
        Friend Overridable Sub OnLayoutChanged()
        End Sub
        Friend Overridable Sub OnRowsChanged(rows As RowsCollection)
        End Sub
        Friend Overridable Sub OnRowRemovedFromView(row As UltraGridRow)
        End Sub
        Friend Overridable Sub OnSelectionChanged()
        End Sub
        Friend Overridable Sub Repaint()
        End Sub
        Friend Overridable Sub ScrollRowIntoView(row As UltraGridRow)
        End Sub
        Friend Overridable Function ActivateRow(row As UltraGridRow, cell As UltraGridCell) As Boolean
            Return False
        End Function
        Friend Overridable Function TryGetPendingText(cell As UltraGridCell, ByRef text As String) As Boolean
            Return False
        End Function
        Friend Overridable Function GetUIElement() As UIElement
            Return New UIElement(Me)
        End Function
        Friend Overridable Sub RaiseBeforeCellUpdate(e As BeforeCellUpdateEventArgs)
        End Sub
        Friend Overridable Sub RaiseAfterCellUpdate(cell As UltraGridCell)
        End Sub
        Friend Overridable Sub RaiseBeforeRowsDeleted(e As BeforeRowsDeletedEventArgs)
        End Sub
        Friend Overridable Sub RaiseAfterRowsDeleted()
        End Sub
        Friend Overridable Sub RaiseAfterRowFilterChanged(e As AfterRowFilterChangedEventArgs)
        End Sub
    End Class

    ''' <summary>A bound list whose rows give value-list items: DisplayMember is shown, ValueMember is the value.</summary>
    Public MustInherit Class UltraDropDownBase
        Inherits UltraGridBase
        Implements IValueList

        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""

        Private Function MemberValue(row As UltraGridRow, member As String) As Object
            If String.IsNullOrEmpty(member) OrElse Not row.Band.Columns.Contains(member) Then
                Return row.ListObject
            End If
            Return row.GetCell(row.Band.Columns(member)).Value
        End Function

        Friend Function RowValue(row As UltraGridRow) As Object
            Return MemberValue(row, If(ValueMember <> "", ValueMember, DisplayMember))
        End Function

        Friend Function RowText(row As UltraGridRow) As String
            Dim V = MemberValue(row, If(DisplayMember <> "", DisplayMember, ValueMember))
            If V Is Nothing OrElse TypeOf V Is DBNull Then Return ""
            Return V.ToString()
        End Function

        Public Function GetValueListItems() As IList(Of ValueListItem) Implements IValueList.GetValueListItems
            Dim Items As New List(Of ValueListItem)
            For Each r In Rows.Items
                If r.IsHiddenOrFiltered Then Continue For
                Dim Item As New ValueListItem(RowValue(r), RowText(r))
                Dim Member = If(DisplayMember <> "", DisplayMember, ValueMember)
                If Member <> "" AndAlso r.Band.Columns.Contains(Member) Then
                    Dim A = r.GetCell(r.Band.Columns(Member)).AppearanceIfSet
                    If A IsNot Nothing Then Item.Appearance = A
                End If
                Items.Add(Item)
            Next
            Return Items
        End Function

        Public Function GetText(dataValue As Object) As String Implements IValueList.GetText
            For Each r In Rows.Items
                If ValueListItem.ValuesEqual(RowValue(r), dataValue) Then Return RowText(r)
            Next
            Return Nothing
        End Function

        Public Function GetValue(text As String) As Object Implements IValueList.GetValue
            For Each r In Rows.Items
                If String.Equals(RowText(r), text, StringComparison.CurrentCultureIgnoreCase) Then Return RowValue(r)
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>A drop-down list of bound rows, given to grid columns and cells as their ValueList; not shown itself.</summary>
    Public Class UltraDropDown
        Inherits UltraDropDownBase

        Public Sub New()
            Visible = False
        End Sub

        Public Property DropDownWidth As Integer
    End Class

    ''' <summary>A list of bound rows used as a grid column's editor (its rows are the cells' list): DisplayMember is
    ''' shown, ValueMember stored. The callers keep it hidden.</summary>
    Public Class UltraCombo
        Inherits UltraDropDownBase

        Public Property CharacterCasing As CharacterCasing
    End Class
#End Region

End Namespace
