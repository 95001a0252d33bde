Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
''' <summary>
''' Pairs a vertical track bar with a grid so the active row can be moved, then writes each row's
''' position into the Column cell.
''' </summary>
Public Class GridSorter

    'This is the event that is raised when some grid element and it's associated data is moved
    Public Event RowMoved(ByVal Row As Infragistics.Win.UltraWinGrid.UltraGridRow)

    'This is the grid object that is being sorted.
    Private _Grid As Infragistics.Win.UltraWinGrid.UltraGrid = Nothing

    Public Property Grid() As Infragistics.Win.UltraWinGrid.UltraGrid
        Get
            Return _Grid
        End Get
        Set(ByVal value As Infragistics.Win.UltraWinGrid.UltraGrid)
            If _Grid IsNot Nothing Then
                RemoveHandler _Grid.AfterRowActivate, AddressOf Grid_AfterRowActivate
                RemoveHandler _Grid.InitializeLayout, AddressOf Grid_InitializeLayout
                RemoveHandler _Grid.AfterRowInsert, AddressOf Grid_AfterRowInsert
                RemoveHandler _Grid.AfterRowsDeleted, AddressOf Grid_AfterRowsDeleted
                RemoveHandler _Grid.AfterRowFilterChanged, AddressOf Grid_AfterRowFilterChanged
            End If
            _Grid = value
            ' Skips hooking grid events while the control is hosted in the designer.
            If Me.DesignMode = False AndAlso _Grid IsNot Nothing Then
                AddHandler Grid.AfterRowActivate, AddressOf Grid_AfterRowActivate
                AddHandler Grid.InitializeLayout, AddressOf Grid_InitializeLayout
                AddHandler Grid.AfterRowInsert, AddressOf Grid_AfterRowInsert
                AddHandler Grid.AfterRowsDeleted, AddressOf Grid_AfterRowsDeleted
                AddHandler Grid.AfterRowFilterChanged, AddressOf Grid_AfterRowFilterChanged
            End If
            _HasChanges = False
        End Set
    End Property

    'This is the name of the column that represents the sorting order
    Private _Column As String = ""

    Public Property Column() As String
        Get
            Return _Column
        End Get
        Set(ByVal value As String)
            _Column = value
            _HasChanges = False
        End Set
    End Property

    'Indicates if the order has been changed
    Private _HasChanges As Boolean = False
    Public Property HasChanges() As Boolean
        Get
            Return _HasChanges
        End Get
        Set(ByVal value As Boolean)
            _HasChanges = value
        End Set
    End Property

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        If Column <> "" Then
            'Make sure the orderby column exists!        
            If Grid.DisplayLayout.Bands.Count > 0 AndAlso Grid.DisplayLayout.Bands(0).Columns.Contains(Column) Then
                'It does, so activate sorting by that column.
                Grid.DisplayLayout.Bands(0).SortedColumns.Clear()
                ' False sorts ascending, so rows load in the stored order.
                Grid.DisplayLayout.Bands(0).SortedColumns.Add(Column, False)
            End If
        End If
    End Sub

    'Used to activate sorting by the order column.
    Public Sub StartSorting()
        ' Unlike InitializeLayout, this assumes band 0 exists and contains Column.
        Grid.DisplayLayout.Bands(0).SortedColumns.Clear()
        Grid.DisplayLayout.Bands(0).SortedColumns.Add(Column, False)
    End Sub

    'Handles the special case of filtering and sorting the table
    Private Sub Grid_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs)
        'Only allow sorting if everyhting is visible 
        Me.UltraTrackBar1.Enabled = Grid.Rows.Count = Grid.Rows.VisibleRowCount
    End Sub

    'Handles the associated row being inserted
    Private Sub Grid_AfterRowInsert(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs)
        'Only allow sorting if everyhting is visible
        If Grid.Rows.Count <> Grid.Rows.VisibleRowCount Then
            ' The slider range counts all rows, hidden ones too, so positions under a filter would
            ' not match what is shown.
            Me.UltraTrackBar1.Enabled = False
        Else
            Me.UltraTrackBar1.Enabled = Grid.ActiveRow IsNot Nothing
        End If
    End Sub

    'Handles the associated row being deleted...
    Private Sub Grid_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs)
        'Only allow sorting if everyhting is visible
        If Grid.Rows.Count <> Grid.Rows.VisibleRowCount Then
            Me.UltraTrackBar1.Enabled = False
        Else
            Me.UltraTrackBar1.Enabled = Grid.ActiveRow IsNot Nothing
        End If
    End Sub

    'handles the associated row being selected..
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Grid.ActiveRow.Index > -1 AndAlso Grid.Rows.Count = Grid.Rows.VisibleRowCount Then
            'Set up the track bar
            'Stop listening for the value changed
            RemoveHandler UltraTrackBar1.ValueChanged, AddressOf UltraTrackBar1_ValueChanged

            Me.UltraTrackBar1.Enabled = True
            Me.UltraTrackBar1.MaxValue = Grid.Rows.Count
            ' The top row gets the highest value. With 5 rows, index 0 gives 5 and index 4 gives
            ' 1.
            Me.UltraTrackBar1.Value = Grid.Rows.Count - Grid.ActiveRow.Index

            'Start listening for the value changed again
            AddHandler UltraTrackBar1.ValueChanged, AddressOf UltraTrackBar1_ValueChanged
        Else
            Me.UltraTrackBar1.Enabled = False
        End If
    End Sub

    'The track bar has changed the index...
    Private Sub UltraTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'Move the object down (which is like moving it up)
        If Not Grid.ActiveRow Is Nothing Then
            Dim Row As UltraGridRow = Grid.ActiveRow
            ' This reverses the mapping used on activation. With 5 rows, value 5 gives 1 and the
            ' row moves to position 0; value 1 gives 5 and it moves to position 4.
            Dim Index As Integer = Grid.Rows.Count - (Me.UltraTrackBar1.Value - 1)

            'Do the move
            Row.ParentCollection.Move(Row, Index - 1)

            'Record that there have been changes
            Me.HasChanges = True
            ' Raised after the move, so handlers see the row at its new index.
            RaiseEvent RowMoved(Row)
            'Scroll the selected row into view
            Grid.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(Row)
        End If
    End Sub

    'Sets the numeric sort order for each item.
    Public Sub ApplyChanges()
        Dim enumerator As RowEnumerator = Grid.Rows.GetEnumerator()
        While (enumerator.MoveNext())
            Dim Row As UltraGridRow = enumerator.Current
            ' Rows whose cell already holds their index are left untouched. The stored order is
            ' zero-based.
            If Not IsNumeric(Row.Cells(Column).Value) OrElse CInt(Row.Cells(Column).Value) <> Row.Index Then
                Row.Cells(Column).Value = Row.Index
            End If
        End While
        HasChanges = False
    End Sub
End Class
