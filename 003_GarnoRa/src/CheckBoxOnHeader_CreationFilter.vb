Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Creation filter for an UltraGrid: puts a check box on the header of each Boolean column. A
''' click on it flips its state and raises HeaderCheckBoxClicked with the header, the grid's rows
''' and the new state; the handler sets the cells.
''' </summary>
Public Class CheckBoxOnHeader_CreationFilter
    Implements IUIElementCreationFilter

    Public Event HeaderCheckBoxClicked(ByVal sender As Object, ByVal e As HeaderCheckBoxEventArgs)

    ' Kept per header, because the grid builds its elements again on every paint and click.
    Private ReadOnly States As New Dictionary(Of ColumnHeader, CheckState)

    Public Sub ChildElementsCreated(ByVal parent As UIElement) Implements IUIElementCreationFilter.ChildElementsCreated
        Dim Header As ColumnHeader = TryCast(parent.Context, ColumnHeader)
        If Header IsNot Nothing AndAlso Header.Column.DataType Is GetType(Boolean) Then
            parent.ChildElements.Add(New HeaderCheckBoxUIElement(Me, parent, Header))
        End If
    End Sub

    Public Class HeaderCheckBoxEventArgs
        Inherits EventArgs

        Public Sub New(ByVal Header As ColumnHeader, ByVal Rows As RowsCollection, ByVal CheckState As CheckState)
            Me.Header = Header
            Me.Rows = Rows
            Me.CheckState = CheckState
        End Sub

        Public ReadOnly Property Header As ColumnHeader
        Public ReadOnly Property Rows As RowsCollection
        Public ReadOnly Property CheckState As CheckState
    End Class

    ''' <summary>The check box drawn at the left of a column header.</summary>
    Private Class HeaderCheckBoxUIElement
        Inherits UIElement

        Private ReadOnly Filter As CheckBoxOnHeader_CreationFilter
        Private ReadOnly Header As ColumnHeader

        Public Sub New(ByVal Filter As CheckBoxOnHeader_CreationFilter, ByVal Parent As UIElement, ByVal Header As ColumnHeader)
            MyBase.New(Parent, New Rectangle(Parent.Rect.Left + 3, Parent.Rect.Top + (Parent.Rect.Height - 13) \ 2, 13, 13), Header)
            Me.Filter = Filter
            Me.Header = Header
        End Sub

        Private ReadOnly Property State As CheckState
            Get
                Dim Value As CheckState = CheckState.Unchecked
                Filter.States.TryGetValue(Header, Value)
                Return Value
            End Get
        End Property

        Public Overrides Sub DrawElement(ByVal g As Graphics)
            ControlPaint.DrawCheckBox(g, Rect, If(State = CheckState.Checked, ButtonState.Checked, ButtonState.Normal))
        End Sub

        Public Overrides Function OnClick(ByVal e As MouseEventArgs) As Boolean
            Dim NewState As CheckState = If(State = CheckState.Checked, CheckState.Unchecked, CheckState.Checked)
            Filter.States(Header) = NewState
            Dim Grid As UltraGrid = GetContext(GetType(UltraGrid))
            Filter.OnHeaderCheckBoxClicked(Grid, New HeaderCheckBoxEventArgs(Header, Grid.Rows, NewState))
            Invalidate()
            Return True
        End Function
    End Class

    Private Sub OnHeaderCheckBoxClicked(ByVal sender As Object, ByVal e As HeaderCheckBoxEventArgs)
        RaiseEvent HeaderCheckBoxClicked(sender, e)
    End Sub

End Class
