' Stand-in for Infragistics.Win.UltraWinGrid.UltraGrid (Infragistics NetAdvantage for Windows Forms): the grid control,
' drawn by a DataGridView in virtual mode over the rows and columns of band 0 (Grid.vb). It shows the template add-row,
' a filter row, fixed rows, drop-down cells (value lists and list editors), button and edit-button cells, check boxes,
' images and progress bars, and raises the grid's events where the user's actions (or the code's) cause them.
' Appearances give the cells' colours, alignment, bold text and images. Written from the calls in 002_FenriLix and
' 003_GarnoRa.

Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGrid
        Inherits UltraGridBase

        Friend ReadOnly View As GridView
        Friend ReadOnly DisplayRows As New List(Of UltraGridRow)
        Friend ReadOnly DisplayColumns As New List(Of UltraGridColumn)
        Private FilterRow As UltraGridRow
        Private PendingAddRow As UltraGridRow
        Private AddingNew As Boolean
        Private Syncing As Integer
        Private Pushing As Boolean
        Private RebuildQueued As Boolean
        ''' <summary>More than 0 while the view handles the user's mouse or keys (its selection changes are then the user's).</summary>
        Friend UserActing As Integer
        Private LayoutDirty As Boolean = True
        Private LayoutQueued As Boolean
        Private _ActiveRow As UltraGridRow
        Private _ActiveCell As UltraGridCell
        Private PendingCell As UltraGridCell
        Private PendingText As String
        Private PendingValue As Object
        Private PendingFromList As Boolean
        Private EditingCell As UltraGridCell
        Private EditBox As Control
        Private _CreationFilter As IUIElementCreationFilter
        Private ReadOnly Fonts As New Dictionary(Of String, Font)

        Public Event AfterCellListCloseUp As EventHandler(Of CellEventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        Public Event AfterRowActivate As EventHandler
        Public Event AfterRowFilterChanged As EventHandler(Of AfterRowFilterChangedEventArgs)
        Public Event AfterRowInsert As EventHandler(Of RowEventArgs)
        Public Event AfterRowsDeleted As EventHandler
        Public Event AfterSelectChange As EventHandler(Of AfterSelectChangeEventArgs)
        Public Event BeforeCellUpdate As EventHandler(Of BeforeCellUpdateEventArgs)
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event CellChange As EventHandler(Of CellEventArgs)
        Public Event CellListSelect As EventHandler(Of CellEventArgs)
        Public Event ClickCellButton As EventHandler(Of CellEventArgs)
        Public Event DoubleClickCell As EventHandler(Of DoubleClickCellEventArgs)
        Public Event InitializeTemplateAddRow As EventHandler(Of InitializeTemplateAddRowEventArgs)

        Public Sub New()
            View = New GridView(Me)
            View.Dock = DockStyle.Fill
            Controls.Add(View)
            AddHandler View.CellValueNeeded, AddressOf View_CellValueNeeded
            AddHandler View.CellValuePushed, AddressOf View_CellValuePushed
            AddHandler View.CellFormatting, AddressOf View_CellFormatting
            AddHandler View.CellToolTipTextNeeded, AddressOf View_CellToolTipTextNeeded
            AddHandler View.CellBeginEdit, AddressOf View_CellBeginEdit
            AddHandler View.CellEndEdit, AddressOf View_CellEndEdit
            AddHandler View.EditingControlShowing, AddressOf View_EditingControlShowing
            AddHandler View.CurrentCellDirtyStateChanged, AddressOf View_CurrentCellDirtyStateChanged
            AddHandler View.CurrentCellChanged, AddressOf View_CurrentCellChanged
            AddHandler View.SelectionChanged, AddressOf View_SelectionChanged
            AddHandler View.CellMouseClick, AddressOf View_CellMouseClick
            AddHandler View.CellContentClick, AddressOf View_CellContentClick
            AddHandler View.ColumnHeaderMouseClick, AddressOf View_ColumnHeaderMouseClick
            AddHandler View.KeyDown, AddressOf View_KeyDown
            AddHandler View.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler View.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler View.DataError, Sub(s, e) e.ThrowException = False
            AddHandler View.RowPostPaint, AddressOf View_RowPostPaint
        End Sub

        ''' <summary>The plug-in that may add its own elements to the grid's headers, rows and cells.</summary>
        Public Property CreationFilter As IUIElementCreationFilter
            Get
                Return _CreationFilter
            End Get
            Set(value As IUIElementCreationFilter)
                _CreationFilter = value
                View.Invalidate()
            End Set
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                If _ActiveRow IsNot Nothing AndAlso _ActiveRow.Removed Then _ActiveRow = Nothing
                Return _ActiveRow
            End Get
            Set(value As UltraGridRow)
                ActivateRow(value, Nothing)
            End Set
        End Property

        ''' <summary>
        ''' ActiveCell has only a getter in this stub, while in UltraGrid it can also be set to
        ''' activate a cell. Here a cell becomes active only through ActivateRow with a cell
        ''' argument or through the user moving the view's current cell.
        ''' </summary>
        Public ReadOnly Property ActiveCell As UltraGridCell
            Get
                If _ActiveCell IsNot Nothing AndAlso _ActiveCell.Row.Removed Then _ActiveCell = Nothing
                Return _ActiveCell
            End Get
        End Property

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            View.ContextMenuStrip = ContextMenuStrip
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            EnsureBound()
            ApplyLayout()
        End Sub

        ''' <summary>Focus leaving the grid commits its edits and an added row (UpdateMode OnRowChangeOrLostFocus).</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            CommitEdits()
        End Sub

#Region "Model hooks"
        Friend Overrides Sub OnBeforeBind()
            If View.IsCurrentCellInEditMode Then View.CancelEdit()
            ClearPending()
            PendingAddRow = Nothing
            _ActiveRow = Nothing
            _ActiveCell = Nothing
            FilterRow = Nothing
        End Sub

        Friend Overrides Sub OnBound()
            LayoutDirty = True
            ApplyLayout()
        End Sub

        Friend Overrides Sub OnLayoutChanged()
            LayoutDirty = True
            If LayoutQueued OrElse Not IsHandleCreated Then Return
            LayoutQueued = True
            BeginInvoke(New MethodInvoker(AddressOf ApplyLayout))
        End Sub

        Friend Overrides Sub OnTemplateRowNeeded()
            RebuildRows()
        End Sub

        Friend Overrides Sub OnRowsChanged(rows As RowsCollection)
            If AddingNew Then Return
            If rows.ParentRow Is Nothing Then RebuildRows() Else View.Invalidate()
        End Sub

        Friend Overrides Sub OnRowRemovedFromView(row As UltraGridRow)
            If _ActiveRow Is row Then _ActiveRow = Nothing
            If _ActiveCell IsNot Nothing AndAlso _ActiveCell.Row Is row Then _ActiveCell = Nothing
            If PendingAddRow Is row Then PendingAddRow = Nothing
            If PendingCell IsNot Nothing AndAlso PendingCell.Row Is row Then ClearPending()
        End Sub

        Friend Overrides Sub Repaint()
            If View.IsHandleCreated Then View.Invalidate()
        End Sub

        Friend Overrides Sub RaiseBeforeCellUpdate(e As BeforeCellUpdateEventArgs)
            RaiseEvent BeforeCellUpdate(Me, e)
        End Sub

        Friend Overrides Sub RaiseAfterCellUpdate(cell As UltraGridCell)
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
        End Sub

        Friend Overrides Sub RaiseBeforeRowsDeleted(e As BeforeRowsDeletedEventArgs)
            RaiseEvent BeforeRowsDeleted(Me, e)
        End Sub

        Friend Overrides Sub RaiseAfterRowsDeleted()
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub RaiseAfterRowFilterChanged(e As AfterRowFilterChangedEventArgs)
            RaiseEvent AfterRowFilterChanged(Me, e)
        End Sub

        Friend Overrides Function TryGetPendingText(cell As UltraGridCell, ByRef text As String) As Boolean
            If PendingCell IsNot cell Then Return False
            text = PendingText
            Return True
        End Function
#End Region

#Region "Columns and rows of the view"
        ''' <summary>Builds the view's columns from band 0 (visible columns by fixed state and position).</summary>
        Private Sub ApplyLayout()
            LayoutQueued = False
            If Not LayoutDirty OrElse IsDisposed Then Return
            LayoutDirty = False
            Dim Band = Rows.Band
            If View.IsCurrentCellInEditMode Then View.EndEdit()
            Syncing += 1
            Try
                ' Chaptered columns, which stand for child bands, are left out, and only band 0's
                ' rows are listed. So this stub never shows child rows under their parents, unlike
                ' UltraGrid, which can draw the child bands of a hierarchical source nested below
                ' each parent row.
                Dim Cols = Band.Columns.Items.FindAll(Function(c) Not c.Hidden AndAlso Not c.IsChaptered)
                Cols = Cols.OrderBy(Function(c) If(c.Header.Fixed, 0, 1)).ThenBy(Function(c) c.Header.VisiblePosition).ThenBy(Function(c) c.Index).ToList()
                View.Rows.Clear()
                View.Columns.Clear()
                DisplayColumns.Clear()
                DisplayColumns.AddRange(Cols)
                Dim Fit = DisplayLayout.AutoFitStyle
                ' The view allows fill weights up to 65535 in all.
                Dim Scale = Math.Min(1.0, 60000.0 / Math.Max(1, Cols.Sum(Function(c) Math.Max(c.Width, 5))))
                For Each c In Cols
                    Dim Col As DataGridViewColumn
                    If IsCheckColumn(c) Then
                        Col = New DataGridViewCheckBoxColumn() With {.ThreeState = False}
                    Else
                        Col = New DataGridViewColumn(New GridCell())
                    End If
                    Col.Name = c.Key
                    Col.HeaderText = c.Header.Caption
                    Col.Width = Math.Max(c.Width, 5)
                    Col.FillWeight = CSng(Math.Max(1.0, Math.Max(c.Width, 5) * Scale))
                    Col.SortMode = DataGridViewColumnSortMode.Programmatic
                    Col.Frozen = c.Header.Fixed
                    If c.LockedWidth Then Col.Resizable = DataGridViewTriState.False
                    Dim Multi = c.CellMultiLine = DefaultableBoolean.True OrElse c.DataType Is GetType(Image)
                    If Multi Then Col.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    View.Columns.Add(Col)
                    Dim Sorted = Band.SortedColumns.Items.FindIndex(Function(p) String.Equals(p.Key, c.Key, StringComparison.OrdinalIgnoreCase))
                    If Sorted >= 0 Then Col.HeaderCell.SortGlyphDirection = If(Band.SortedColumns.Items(Sorted).Value, SortOrder.Descending, SortOrder.Ascending)
                Next
                If Fit = AutoFitStyle.ResizeAllColumns Then
                    View.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                Else
                    View.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                    If Fit = AutoFitStyle.ExtendLastColumn AndAlso View.Columns.Count > 0 Then View.Columns(View.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                End If
                View.ColumnHeadersVisible = Band.ColHeadersVisible
                View.RowHeadersVisible = Band.RowSelectorsVisible()
                View.SelectionMode = If(Band.CellClickAction() = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
                View.MultiSelect = Band.SelectTypeRow() <> SelectType.Single
            Finally
                Syncing -= 1
            End Try
            RebuildRows()
        End Sub

        Private Shared Function IsCheckColumn(c As UltraGridColumn) As Boolean
            If c.Style = ColumnStyle.CheckBox Then Return True
            Return c.Style = ColumnStyle.Default AndAlso c.ValueList Is Nothing AndAlso c.EditorComponent Is Nothing AndAlso c.DataType Is GetType(Boolean)
        End Function

        ''' <summary>Sets the view's rows: filter row, add-row at the top, fixed rows, the other visible rows, add-row at the bottom.</summary>
        Private Sub RebuildRows()
            If AddingNew OrElse IsDisposed Then Return
            If Pushing AndAlso IsHandleCreated Then
                ' The view is storing an edit: it must not lose rows under it; rebuilt once it is done.
                If Not RebuildQueued Then
                    RebuildQueued = True
                    BeginInvoke(New MethodInvoker(Sub()
                                                      RebuildQueued = False
                                                      RebuildRows()
                                                  End Sub))
                End If
                Return
            End If
            Dim Root = Rows
            Dim Band = Root.Band
            DisplayRows.Clear()
            If Band.AllowRowFiltering() Then
                If FilterRow Is Nothing OrElse FilterRow.Owner IsNot Root Then FilterRow = New UltraGridRow(Root, Nothing) With {.IsFilterRow = True}
                DisplayRows.Add(FilterRow)
            End If
            Dim AddMode = Band.EffectiveAllowAddNew()
            Dim AddSlot As UltraGridRow = Nothing
            If AddMode <> AllowAddNew.Default AndAlso AddMode <> AllowAddNew.No AndAlso Root.List IsNot Nothing Then
                If Root.TemplateAddRow Is Nothing Then
                    Root.TemplateAddRow = New UltraGridRow(Root, Nothing) With {.IsTemplate = True}
                    RaiseEvent InitializeTemplateAddRow(Me, New InitializeTemplateAddRowEventArgs(Root.TemplateAddRow))
                End If
                AddSlot = If(PendingAddRow IsNot Nothing AndAlso Not PendingAddRow.Removed, PendingAddRow, Root.TemplateAddRow)
            End If
            ' Only FixedAddRowOnTop places the add-row above the other rows here. Every other mode
            ' that shows an add-row puts it at the bottom, TemplateOnTop included, unlike
            ' UltraGrid, which shows a TemplateOnTop add-row at the top of the rows.
            Dim Top = AddMode = AllowAddNew.FixedAddRowOnTop
            If AddSlot IsNot Nothing AndAlso Top Then DisplayRows.Add(AddSlot)
            For Each r In Root.Items
                If r.Fixed AndAlso Not r.IsHiddenOrFiltered AndAlso r IsNot AddSlot Then DisplayRows.Add(r)
            Next
            Dim Frozen = DisplayRows.Count
            For Each r In Root.Items
                If Not r.Fixed AndAlso Not r.IsHiddenOrFiltered AndAlso r IsNot AddSlot Then DisplayRows.Add(r)
            Next
            If AddSlot IsNot Nothing AndAlso Not Top Then DisplayRows.Add(AddSlot)
            If View.Columns.Count = 0 Then Return
            Syncing += 1
            Try
                If View.RowCount <> DisplayRows.Count Then
                    If View.IsCurrentCellInEditMode AndAlso View.CurrentCell IsNot Nothing AndAlso View.CurrentCell.RowIndex >= DisplayRows.Count Then View.CancelEdit()
                    View.RowCount = DisplayRows.Count
                End If
                For i = 0 To DisplayRows.Count - 1
                    Dim State = View.Rows.GetRowState(i)
                    Dim WasFrozen = (State And DataGridViewElementStates.Frozen) <> 0
                    If DisplayRows(i).Height > 0 Then View.Rows(i).Height = DisplayRows(i).Height
                    If WasFrozen <> (i < Frozen) Then View.Rows(i).Frozen = i < Frozen
                Next
                View.ClearSelection()
                For Each r In SelectedRowList
                    Dim i = DisplayRows.IndexOf(r)
                    If i >= 0 Then View.Rows(i).Selected = True
                Next
                Dim Active = ActiveRow
                If Active Is Nothing AndAlso View.CurrentCell IsNot Nothing Then SetCurrentCell(-1, -1)
                If Active IsNot Nothing Then
                    Dim i = DisplayRows.IndexOf(Active)
                    Dim C = If(View.CurrentCell IsNot Nothing, View.CurrentCell.ColumnIndex, FirstColumn())
                    If _ActiveCell IsNot Nothing Then C = Math.Max(0, DisplayColumns.IndexOf(_ActiveCell.Column))
                    If i >= 0 AndAlso C >= 0 AndAlso (View.CurrentCell Is Nothing OrElse View.CurrentCell.RowIndex <> i) Then SetCurrentCell(C, i)
                End If
            Catch ex As InvalidOperationException
            Finally
                Syncing -= 1
            End Try
            View.Invalidate()
        End Sub

        Friend Sub SyncingView(starting As Boolean)
            Syncing += If(starting, 1, -1)
        End Sub

        Friend Sub RefreshView()
            If LayoutDirty Then ApplyLayout() Else RebuildRows()
        End Sub

        Private Function FirstColumn() As Integer
            Return If(DisplayColumns.Count > 0, 0, -1)
        End Function

        Private Sub SetCurrentCell(col As Integer, row As Integer)
            Try
                If col < 0 OrElse row < 0 Then
                    View.CurrentCell = Nothing
                Else
                    View.CurrentCell = View(col, row)
                End If
            Catch ex As InvalidOperationException
                ' Not allowed from inside one of the view's own events: done once it returns.
                BeginInvoke(New MethodInvoker(Sub()
                                                  Syncing += 1
                                                  Try
                                                      If col < 0 OrElse row < 0 Then View.CurrentCell = Nothing Else If row < View.RowCount AndAlso col < View.ColumnCount Then View.CurrentCell = View(col, row)
                                                  Catch ex2 As Exception
                                                  Finally
                                                      Syncing -= 1
                                                  End Try
                                              End Sub))
            End Try
        End Sub

        Friend Function ModelRow(rowIndex As Integer) As UltraGridRow
            If rowIndex < 0 OrElse rowIndex >= DisplayRows.Count OrElse DisplayRows(rowIndex).Removed Then Return Nothing
            Return DisplayRows(rowIndex)
        End Function

        Friend Function ModelCell(rowIndex As Integer, columnIndex As Integer) As UltraGridCell
            Dim Row = ModelRow(rowIndex)
            If Row Is Nothing OrElse Row.IsFilterRow OrElse columnIndex < 0 OrElse columnIndex >= DisplayColumns.Count Then Return Nothing
            Return Row.GetCell(DisplayColumns(columnIndex))
        End Function

        Friend Enum CellKind
            Text
            CheckBox
            Button
            EditButton
            DropDown
            DropDownList
            Image
            Progress
        End Enum

        Friend Function KindOf(cell As UltraGridCell) As CellKind
            If IsCheckColumn(cell.Column) Then Return CellKind.CheckBox
            Select Case cell.Style
                Case ColumnStyle.Button : Return CellKind.Button
                Case ColumnStyle.EditButton : Return CellKind.EditButton
                Case ColumnStyle.DropDownList : Return CellKind.DropDownList
                Case ColumnStyle.DropDown : Return CellKind.DropDown
            End Select
            If cell.Column.EditorComponent IsNot Nothing AndAlso cell.Column.EditorComponent.GetType().Name = "UltraProgressBar" Then Return CellKind.Progress
            If cell.EffectiveValueList IsNot Nothing Then Return CellKind.DropDown
            If cell.Column.DataType Is GetType(Image) OrElse TypeOf cell.Value Is Image Then Return CellKind.Image
            Return CellKind.Text
        End Function

        Private Function CanEdit(cell As UltraGridCell) As Boolean
            If cell.Row.IsFilterRow Then Return True
            If cell.EffectiveActivation <> Activation.AllowEdit Then Return False
            If cell.Row.IsTemplate Then Return True
            Return cell.Row.Band.AllowUpdate() OrElse cell.Row.AddPending
        End Function
#End Region

#Region "Activation, selection, scrolling"
        Friend Overrides Function ActivateRow(row As UltraGridRow, cell As UltraGridCell) As Boolean
            If row IsNot Nothing AndAlso row.Removed Then Return False
            Dim Changed = row IsNot _ActiveRow
            _ActiveRow = row
            _ActiveCell = cell
            Syncing += 1
            Try
                If row Is Nothing Then
                    SetCurrentCell(-1, -1)
                Else
                    Dim i = DisplayRows.IndexOf(row)
                    Dim C = If(cell IsNot Nothing, DisplayColumns.IndexOf(cell.Column), If(View.CurrentCell IsNot Nothing, View.CurrentCell.ColumnIndex, FirstColumn()))
                    If i >= 0 AndAlso C >= 0 Then SetCurrentCell(C, i)
                End If
            Finally
                Syncing -= 1
            End Try
            If row IsNot Nothing Then SyncCurrency(row)
            If Changed AndAlso row IsNot Nothing Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            Return True
        End Function

        ''' <summary>Moves the data source's position to the active row, so controls bound to the same source follow.</summary>
        Private Sub SyncCurrency(row As UltraGridRow)
            If row.ListObject Is Nothing OrElse row.Owner.ParentRow IsNot Nothing Then Return
            Dim Cm = CurrencyManager()
            If Cm Is Nothing Then Return
            Try
                Dim i = Cm.List.IndexOf(row.ListObject)
                If i >= 0 AndAlso Cm.Position <> i Then Cm.Position = i
            Catch ex As Exception
            End Try
        End Sub

        Friend Overrides Sub OnSelectionChanged()
            Syncing += 1
            Try
                View.ClearSelection()
                For Each r In SelectedRowList
                    Dim i = DisplayRows.IndexOf(r)
                    If i >= 0 Then View.Rows(i).Selected = True
                Next
            Catch ex As InvalidOperationException
            Finally
                Syncing -= 1
            End Try
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs())
        End Sub

        Private Sub View_SelectionChanged(sender As Object, e As EventArgs)
            If Syncing > 0 OrElse UserActing = 0 Then Return
            Dim Now As New List(Of UltraGridRow)
            Dim Indexes As New List(Of Integer)
            For Each r As DataGridViewRow In View.SelectedRows
                Indexes.Add(r.Index)
            Next
            Indexes.Sort()
            For Each i In Indexes
                Dim Row = ModelRow(i)
                If Row IsNot Nothing AndAlso Not Row.IsTemplate AndAlso Not Row.IsFilterRow Then Now.Add(Row)
            Next
            If Rows.Band.SelectTypeRow() = SelectType.None Then Now.Clear()
            If Now.SequenceEqual(SelectedRowList) Then Return
            SelectedRowList.Clear()
            SelectedRowList.AddRange(Now)
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs())
        End Sub

        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs)
            If Syncing > 0 OrElse UserActing = 0 Then Return
            Dim Cell = If(View.CurrentCell Is Nothing, Nothing, ModelCell(View.CurrentCell.RowIndex, View.CurrentCell.ColumnIndex))
            Dim Row = If(View.CurrentCell Is Nothing, Nothing, ModelRow(View.CurrentCell.RowIndex))
            If Row IsNot Nothing AndAlso Row.IsFilterRow Then Return
            _ActiveCell = Cell
            If Row Is _ActiveRow Then Return
            Dim Left = _ActiveRow
            _ActiveRow = Row
            If Left IsNot Nothing AndAlso Left Is PendingAddRow Then BeginInvoke(New MethodInvoker(AddressOf EndAddNew))
            If Row IsNot Nothing Then
                SyncCurrency(Row)
                RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End If
        End Sub

        Friend Overrides Sub ScrollRowIntoView(row As UltraGridRow)
            Dim i = DisplayRows.IndexOf(row)
            If i < 0 OrElse View.RowCount = 0 Then Return
            If (View.Rows.GetRowState(i) And DataGridViewElementStates.Displayed) <> 0 Then Return
            Try
                View.FirstDisplayedScrollingRowIndex = i
            Catch ex As Exception
            End Try
        End Sub
#End Region

#Region "Editing"
        Private Sub ClearPending()
            PendingCell = Nothing
            PendingText = Nothing
            PendingValue = Nothing
            PendingFromList = False
        End Sub

        Private Sub SetPending(cell As UltraGridCell, text As String, value As Object, fromList As Boolean)
            PendingCell = cell
            PendingText = text
            PendingValue = value
            PendingFromList = fromList
        End Sub

        ''' <summary>Stores a value picked from a list (not yet stored) into its cell.</summary>
        Private Sub CommitPendingList()
            If PendingCell Is Nothing OrElse Not PendingFromList Then Return
            Dim Cell = PendingCell
            Dim V = PendingValue
            ClearPending()
            StoreFromUser(Cell, V)
        End Sub

        Private Sub StoreFromUser(cell As UltraGridCell, v As Object)
            Dim WasPushing = Pushing
            Pushing = True
            Try
                cell.SetValue(v, True)
            Catch ex As Exception
                ' A value the data source rejects always brings up this message box here. The stub
                ' has no Error event, so handlers cannot cancel it or show their own message,
                ' unlike UltraGrid, whose Error event lets them set Cancel to suppress the grid's
                ' dialog.
                MessageBox.Show(ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                View.Invalidate()
            Finally
                Pushing = WasPushing
            End Try
        End Sub

        Friend Overrides Function CommitRow(row As UltraGridRow) As Boolean
            If PendingCell IsNot Nothing AndAlso PendingCell.Row Is row Then
                If PendingFromList Then
                    CommitPendingList()
                ElseIf View.IsCurrentCellInEditMode Then
                    View.CommitEdit(DataGridViewDataErrorContexts.Commit)
                End If
            End If
            If row.AddPending Then
                ' Update commits an added row as well (EndEdit on its item): callers add child rows
                ' keyed to the new row right after it.
                If row Is PendingAddRow Then EndAddNew()
                Return True
            End If
            Return MyBase.CommitRow(row)
        End Function

        Friend Overrides Sub CommitEdits()
            CommitPendingList()
            If View.IsCurrentCellInEditMode Then View.EndEdit()
            EndAddNew()
        End Sub

        ''' <summary>Adds a new item to the list for the add-row; the new row takes the add-row's place until it is left.</summary>
        Private Function StartAddNew() As Boolean
            Dim Root = Rows
            Dim BL = TryCast(Root.List, IBindingList)
            If BL Is Nothing OrElse Not BL.AllowNew Then Return False
            Dim Item As Object
            AddingNew = True
            Try
                Item = BL.AddNew()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Finally
                AddingNew = False
            End Try
            Dim Row = Root.FindByItem(Item)
            If Row Is Nothing Then
                For Each r In Root.Reconcile(False)
                    RaiseInitializeRow(r)
                Next
                Row = Root.FindByItem(Item)
            End If
            If Row Is Nothing Then Return False
            Row.AddPending = True
            PendingAddRow = Row
            For Each c In Root.Band.Columns.Items
                If c.DefaultCellValue IsNot Nothing AndAlso c.PropertyDescriptor IsNot Nothing AndAlso Not c.IsUnbound Then
                    Try
                        c.PropertyDescriptor.SetValue(Item, Row.GetCell(c).ConvertValue(c.DefaultCellValue))
                    Catch ex As Exception
                    End Try
                End If
            Next
            _ActiveRow = Row
            RaiseEvent AfterRowInsert(Me, New RowEventArgs(Row))
            RebuildRows()
            Return True
        End Function

        ''' <summary>Ends the add of the new row: its item joins the list for good.</summary>
        Private Sub EndAddNew()
            Dim Row = PendingAddRow
            If Row Is Nothing Then Return
            If View.IsCurrentCellInEditMode AndAlso View.CurrentCell IsNot Nothing AndAlso ModelRow(View.CurrentCell.RowIndex) Is Row Then View.EndEdit()
            PendingAddRow = Nothing
            Row.AddPending = False
            Dim Item = TryCast(Row.ListObject, IEditableObject)
            Try
                If Item IsNot Nothing Then Item.EndEdit()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Try
                    Item.CancelEdit()
                Catch ex2 As Exception
                End Try
            End Try
            RebuildRows()
        End Sub

        Private Sub View_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If Syncing > 0 Then
                e.Cancel = True
                Return
            End If
            Dim Row = ModelRow(e.RowIndex)
            If Row Is Nothing Then Return
            If Row.IsFilterRow Then Return
            Dim Cell = Row.GetCell(DisplayColumns(e.ColumnIndex))
            Dim Kind = KindOf(Cell)
            If Not CanEdit(Cell) OrElse Kind = CellKind.Button OrElse Kind = CellKind.DropDownList OrElse Kind = CellKind.Image OrElse Kind = CellKind.Progress Then
                e.Cancel = True
                Return
            End If
            If Row.IsTemplate AndAlso Not StartAddNew() Then e.Cancel = True
        End Sub

        Private Sub View_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            EditingCell = If(View.CurrentCell Is Nothing, Nothing, ModelCell(View.CurrentCell.RowIndex, View.CurrentCell.ColumnIndex))
            If EditBox IsNot e.Control Then
                If EditBox IsNot Nothing Then
                    RemoveHandler EditBox.TextChanged, AddressOf EditBox_TextChanged
                    RemoveHandler EditBox.MouseDown, AddressOf EditBox_MouseDown
                End If
                EditBox = e.Control
                AddHandler EditBox.TextChanged, AddressOf EditBox_TextChanged
                AddHandler EditBox.MouseDown, AddressOf EditBox_MouseDown
            End If
        End Sub

        Private Sub EditBox_TextChanged(sender As Object, e As EventArgs)
            If EditingCell Is Nothing OrElse Not View.IsCurrentCellInEditMode Then Return
            SetPending(EditingCell, EditBox.Text, Nothing, False)
            RaiseEvent CellChange(Me, New CellEventArgs(EditingCell))
        End Sub

        Private Sub EditBox_MouseDown(sender As Object, e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then NoteMouseDown(EditingCell)
        End Sub

        Private Sub View_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            If PendingCell IsNot Nothing AndAlso Not PendingFromList Then ClearPending()
            EditingCell = Nothing
        End Sub

        Private Sub View_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs)
            If Syncing > 0 OrElse Not View.IsCurrentCellDirty Then Return
            CheckToggled()
        End Sub

        Private Sub View_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf View(e.ColumnIndex, e.RowIndex) Is DataGridViewCheckBoxCell Then
                BeginInvoke(New MethodInvoker(AddressOf CheckToggled))
            End If
        End Sub

        ''' <summary>A check box cell was clicked: CellChange (Text is the new state), then the value is stored.</summary>
        Private Sub CheckToggled()
            If View.CurrentCell Is Nothing OrElse Not TypeOf View.CurrentCell Is DataGridViewCheckBoxCell Then Return
            Dim Cell = ModelCell(View.CurrentCell.RowIndex, View.CurrentCell.ColumnIndex)
            If Cell Is Nothing Then Return
            Dim Edited As Boolean
            Try
                Edited = Convert.ToBoolean(View.CurrentCell.EditedFormattedValue)
            Catch ex As Exception
                Return
            End Try
            Dim Old = Cell.Value
            If Old IsNot Nothing AndAlso Not TypeOf Old Is DBNull AndAlso Convert.ToBoolean(Old) = Edited Then Return
            If (Old Is Nothing OrElse TypeOf Old Is DBNull) AndAlso Not Edited Then Return
            If Not CanEdit(Cell) Then
                View.CancelEdit()
                Return
            End If
            If Cell.Row.IsTemplate Then
                Dim Checked = Convert.ToBoolean(View.CurrentCell.EditedFormattedValue)
                View.CancelEdit()
                If Not StartAddNew() Then Return
                Cell = PendingAddRow.GetCell(Cell.Column)
                SetPending(Cell, Checked.ToString(), Checked, True)
                RaiseEvent CellChange(Me, New CellEventArgs(Cell))
                CommitPendingList()
                Return
            End If
            SetPending(Cell, Edited.ToString(), Edited, True)
            RaiseEvent CellChange(Me, New CellEventArgs(Cell))
            CommitPendingList()
        End Sub

        Private Sub View_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim Row = ModelRow(e.RowIndex)
            If Row Is Nothing OrElse e.ColumnIndex >= DisplayColumns.Count Then Return
            Dim Col = DisplayColumns(e.ColumnIndex)
            If Row.IsFilterRow Then
                If Not IsCheckColumn(Col) Then e.Value = Col.FilterText
                Return
            End If
            Dim Cell = Row.GetCell(Col)
            Dim V = Cell.Value
            If IsCheckColumn(Col) Then
                Dim B = False
                If V IsNot Nothing AndAlso Not TypeOf V Is DBNull Then
                    Try
                        B = Convert.ToBoolean(V)
                    Catch ex As Exception
                    End Try
                End If
                e.Value = B
            Else
                e.Value = Cell.DisplayText(V)
            End If
        End Sub

        Private Sub View_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Pushing = True
            Try
                PushValue(e)
            Finally
                Pushing = False
            End Try
        End Sub

        Private Sub PushValue(e As DataGridViewCellValueEventArgs)
            Dim Row = ModelRow(e.RowIndex)
            If Row Is Nothing OrElse e.ColumnIndex >= DisplayColumns.Count Then Return
            Dim Col = DisplayColumns(e.ColumnIndex)
            If Row.IsFilterRow Then
                Col.FilterText = If(e.Value Is Nothing, "", e.Value.ToString())
                ApplyFilter(Rows, True, Col)
                Return
            End If
            Dim Cell = Row.GetCell(Col)
            If PendingCell Is Cell Then ClearPending()
            Dim V As Object
            If IsCheckColumn(Col) Then
                V = Convert.ToBoolean(e.Value)
            Else
                Dim Text = If(e.Value Is Nothing OrElse TypeOf e.Value Is DBNull, "", e.Value.ToString())
                V = Text
                Dim List = Cell.EffectiveValueList
                If List IsNot Nothing Then
                    Dim Found = List.GetValue(Text)
                    If Found IsNot Nothing Then V = Found
                End If
                If Text = "" Then V = DBNull.Value
            End If
            StoreFromUser(Cell, V)
        End Sub

        ''' <summary>Opens the cell's list below it; picking an item raises CellListSelect and CellChange and stores it.</summary>
        Private Sub OpenList(cell As UltraGridCell, rowIndex As Integer, columnIndex As Integer)
            If Not CanEdit(cell) Then Return
            If cell.Row.IsTemplate Then
                If Not StartAddNew() Then Return
                ' AfterRowInsert may have committed the new row already (UpdateData); it stays active.
                cell = If(PendingAddRow, _ActiveRow).GetCell(cell.Column)
            End If
            Dim List = cell.EffectiveValueList
            If List Is Nothing Then Return
            If View.IsCurrentCellInEditMode Then View.EndEdit()
            ' The value list opens as a context menu of its items, with the current value checked,
            ' rather than as the drop-down list UltraGrid shows under the cell. A DropDown cell's
            ' typed text is not matched against the list while it is open.
            Dim Menu As New ContextMenuStrip()
            Dim Current = cell.Value
            For Each Item In List.GetValueListItems()
                Dim Img = TryCast(Item.Appearance.Image, Image)
                Dim Mi As New ToolStripMenuItem(Item.DisplayText, Img)
                Mi.Checked = Item.HasValue(Current)
                Dim Chosen = Item
                Dim Target = cell
                AddHandler Mi.Click, Sub() ListItemChosen(Target, Chosen)
                Menu.Items.Add(Mi)
            Next
            Dim Closed = False
            AddHandler Menu.Closed, Sub()
                                        If Closed Then Return
                                        Closed = True
                                        BeginInvoke(New MethodInvoker(Sub()
                                                                          RaiseEvent AfterCellListCloseUp(Me, New CellEventArgs(cell))
                                                                          Menu.Dispose()
                                                                      End Sub))
                                    End Sub
            Dim R = View.GetCellDisplayRectangle(columnIndex, rowIndex, False)
            Menu.Show(View, New Point(R.Left, R.Bottom))
        End Sub

        Private Sub ListItemChosen(cell As UltraGridCell, item As ValueListItem)
            If cell.Row.Removed Then Return
            SetPending(cell, item.DisplayText, item.DataValue, True)
            RaiseEvent CellListSelect(Me, New CellEventArgs(cell))
            If PendingCell Is cell Then RaiseEvent CellChange(Me, New CellEventArgs(cell))
            If PendingCell Is cell Then CommitPendingList()
            View.Invalidate()
        End Sub
#End Region

#Region "Mouse and keyboard"
        Private Sub View_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim Row = ModelRow(e.RowIndex)
            If Row Is Nothing Then Return
            If Row.IsFilterRow Then
                If Not View.IsCurrentCellInEditMode Then View.BeginEdit(True)
                Return
            End If
            Dim Cell = Row.GetCell(DisplayColumns(e.ColumnIndex))
            Dim Width = View.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Width
            Select Case KindOf(Cell)
                Case CellKind.Button
                    ' A click on a cell's button makes the cell the active one first.
                    If Cell.EffectiveActivation <> Activation.Disabled AndAlso Not Row.IsTemplate Then ActivateRow(Row, Cell) : RaiseEvent ClickCellButton(Me, New CellEventArgs(Cell))
                Case CellKind.EditButton
                    If e.X >= Width - GridCell.ButtonWidth Then
                        If Cell.EffectiveActivation <> Activation.Disabled AndAlso Not Row.IsTemplate Then ActivateRow(Row, Cell) : RaiseEvent ClickCellButton(Me, New CellEventArgs(Cell))
                    Else
                        BeginEditOnClick(Cell)
                    End If
                Case CellKind.DropDownList
                    OpenList(Cell, e.RowIndex, e.ColumnIndex)
                Case CellKind.DropDown
                    If e.X >= Width - GridCell.ButtonWidth Then OpenList(Cell, e.RowIndex, e.ColumnIndex) Else BeginEditOnClick(Cell)
                Case CellKind.Text
                    BeginEditOnClick(Cell)
            End Select
        End Sub

        Private Sub BeginEditOnClick(cell As UltraGridCell)
            If cell.Row.Band.CellClickAction() = CellClickAction.RowSelect OrElse View.IsCurrentCellInEditMode Then Return
            If CanEdit(cell) Then View.BeginEdit(cell.Row.Band.CellClickAction() = CellClickAction.EditAndSelectText)
        End Sub

        Private LastDownCell As UltraGridCell
        Private LastDownTime As Date

        ''' <summary>A left mouse-down on a cell (on the view or on its editor); the second on the same cell in time is a double click.</summary>
        Friend Sub NoteMouseDown(cell As UltraGridCell)
            Dim Now = Date.Now
            If cell IsNot Nothing AndAlso cell Is LastDownCell AndAlso (Now - LastDownTime).TotalMilliseconds <= SystemInformation.DoubleClickTime Then
                LastDownCell = Nothing
                If Not cell.Row.IsTemplate AndAlso Not cell.Row.IsFilterRow Then RaiseEvent DoubleClickCell(Me, New DoubleClickCellEventArgs(cell))
                Return
            End If
            LastDownCell = cell
            LastDownTime = Now
        End Sub

        Private Sub View_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse e.ColumnIndex < 0 OrElse e.ColumnIndex >= DisplayColumns.Count Then Return
            Dim Col = DisplayColumns(e.ColumnIndex)
            Dim Band = Col.Band
            Select Case Band.HeaderClickAction()
                ' Header-click sorting here only rewrites SortedColumns and rebuilds the view. No
                ' BeforeSortChange or AfterSortChange is raised, unlike UltraGrid, where those
                ' events fire around the sort and BeforeSortChange can cancel it.
                Case HeaderClickAction.SortSingle, HeaderClickAction.SortMulti
                    Dim i = Band.SortedColumns.Items.FindIndex(Function(p) p.Key = Col.Key)
                    Dim Descending = i >= 0 AndAlso Not Band.SortedColumns.Items(i).Value
                    If Band.HeaderClickAction() = HeaderClickAction.SortSingle OrElse (ModifierKeys And Keys.Control) = 0 Then Band.SortedColumns.Clear()
                    Band.SortedColumns.Add(Col.Key, Descending)
                    LayoutDirty = True
                    ApplyLayout()
                Case Else
                    If Band.SelectTypeCol() = SelectType.None Then Return
                    SelectedColumnList.Clear()
                    SelectedColumnList.Add(Col)
                    View.Invalidate()
                    RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs())
            End Select
        End Sub

        Private Sub View_KeyDown(sender As Object, e As KeyEventArgs)
            If View.IsCurrentCellInEditMode Then Return
            If e.KeyCode = Keys.Delete AndAlso SelectedRowList.Count > 0 AndAlso Rows.Band.AllowDelete() Then
                e.Handled = True
                DeleteRows(SelectedRowList.ToArray(), True)
            ElseIf (e.KeyCode = Keys.F4 OrElse (e.KeyCode = Keys.Down AndAlso e.Alt)) AndAlso View.CurrentCell IsNot Nothing Then
                Dim Cell = ModelCell(View.CurrentCell.RowIndex, View.CurrentCell.ColumnIndex)
                If Cell IsNot Nothing AndAlso (KindOf(Cell) = CellKind.DropDown OrElse KindOf(Cell) = CellKind.DropDownList) Then
                    e.Handled = True
                    OpenList(Cell, View.CurrentCell.RowIndex, View.CurrentCell.ColumnIndex)
                End If
            End If
        End Sub
#End Region

#Region "Appearance"
        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim Row = ModelRow(e.RowIndex)
            If Row Is Nothing OrElse e.ColumnIndex >= DisplayColumns.Count Then Return
            Dim Col = DisplayColumns(e.ColumnIndex)
            If Row.IsFilterRow Then
                ' The filter row always gets this fixed pale colour, and no filter-row appearance
                ' is applied, unlike UltraGrid, whose FilterRowAppearance settings give the filter
                ' row its look.
                e.CellStyle.BackColor = Color.FromArgb(255, 255, 225)
                Return
            End If
            Dim Band = Row.Band
            Dim Cell = Row.GetCell(Col)
            ApplyAppearance(e.CellStyle, Band.CellAppearance())
            If Band.Layout IsNot Nothing Then ApplyAppearance(e.CellStyle, Band.Layout.Override.RowAppearance)
            ApplyAppearance(e.CellStyle, Col.CellAppearance)
            If Row.IsTemplate Then
                Dim T = If(Band.Override.TemplateAddRowAppearance, If(Band.Layout Is Nothing, Nothing, Band.Layout.Override.TemplateAddRowAppearance))
                If T IsNot Nothing Then ApplyAppearance(e.CellStyle, T) Else e.CellStyle.BackColor = SystemColors.Control
            End If
            ApplyAppearance(e.CellStyle, Row.AppearanceIfSet)
            ApplyAppearance(e.CellStyle, Cell.AppearanceIfSet)
            If Cell.EffectiveActivation = Activation.Disabled Then e.CellStyle.ForeColor = SystemColors.GrayText
            If SelectedColumnList.Contains(Col) Then
                e.CellStyle.BackColor = SystemColors.Highlight
                e.CellStyle.ForeColor = SystemColors.HighlightText
            End If
        End Sub

        ''' <summary>
        ''' Only BackColor, ForeColor, TextHAlign, bold and point size are taken over here. Italic,
        ''' underline, font name, TextVAlign and gradient settings such as BackColor2 are ignored,
        ''' unlike UltraGrid, which applies them. A Bold of False also leaves an inherited bold in
        ''' place rather than clearing it.
        ''' </summary>
        Private Sub ApplyAppearance(style As DataGridViewCellStyle, a As Appearance)
            If a Is Nothing Then Return
            If Not a.BackColor.IsEmpty Then style.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then style.ForeColor = a.ForeColor
            Select Case a.TextHAlign
                Case HAlign.Left : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HAlign.Center : style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HAlign.Right : style.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
            If a.FontData.Bold = DefaultableBoolean.True OrElse a.FontData.SizeInPoints > 0 Then
                Dim Basis = If(style.Font, View.Font)
                Dim Size = If(a.FontData.SizeInPoints > 0, a.FontData.SizeInPoints, Basis.SizeInPoints)
                Dim Look = If(a.FontData.Bold = DefaultableBoolean.True, FontStyle.Bold, Basis.Style)
                Dim Key = Basis.FontFamily.Name & "|" & Size & "|" & CInt(Look)
                Dim F As Font = Nothing
                If Not Fonts.TryGetValue(Key, F) Then
                    F = New Font(Basis.FontFamily, Size, Look)
                    Fonts(Key) = F
                End If
                style.Font = F
            End If
        End Sub

        Private Sub View_CellToolTipTextNeeded(sender As Object, e As DataGridViewCellToolTipTextNeededEventArgs)
            Dim Cell = ModelCell(e.RowIndex, e.ColumnIndex)
            If Cell Is Nothing Then Return
            e.ToolTipText = If(String.IsNullOrEmpty(Cell.ToolTipText), Cell.Row.ToolTipText, Cell.ToolTipText)
        End Sub

        Private Sub View_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim Row = ModelRow(e.RowIndex)
            If Row Is Nothing OrElse Not View.RowHeadersVisible Then Return
            Dim Img = If(Row.AppearanceIfSet Is Nothing, Nothing, TryCast(Row.AppearanceIfSet.Image, Image))
            Dim Mark = If(Row.IsTemplate OrElse Row.AddPending, "*", If(Row.IsFilterRow, "?", Nothing))
            If Img Is Nothing AndAlso Mark Is Nothing Then Return
            Dim R As New Rectangle(e.RowBounds.Left + 2, e.RowBounds.Top, View.RowHeadersWidth - 4, e.RowBounds.Height)
            If Img IsNot Nothing Then
                Dim S = Math.Min(16, Math.Min(R.Width, R.Height))
                e.Graphics.DrawImage(Img, New Rectangle(R.Left, R.Top + (R.Height - S) \ 2, S, S))
            Else
                TextRenderer.DrawText(e.Graphics, Mark, View.Font, R, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
            End If
        End Sub
#End Region

#Region "UI elements"
        ''' <summary>
        ''' Builds the element tree of what is shown: the root (Context: this grid; Control: the drawing DataGridView), a
        ''' header element per visible column header (Context: its ColumnHeader) and a row element per shown row
        ''' (Context: the UltraGridRow) holding a cell element per shown cell (Context: the UltraGridCell); rectangles are
        ''' in the grid's client coordinates. The CreationFilter sees each header element, each row element (after its
        ''' cells) and last the root; elements it adds are drawn after the grid and get mouse-downs inside them first.
        ''' </summary>
        Friend Function BuildElements() As UIElement
            Dim Root As New UIElement(View)
            Root.Context = Me
            If View.ColumnHeadersVisible Then
                For i = 0 To Math.Min(DisplayColumns.Count, View.ColumnCount) - 1
                    Dim R = View.GetCellDisplayRectangle(i, -1, False)
                    If R.Width <= 0 Then Continue For
                    Dim H As New UIElement(Root, R, DisplayColumns(i).Header)
                    Root.ChildElements.Add(H)
                    If _CreationFilter IsNot Nothing Then _CreationFilter.ChildElementsCreated(H)
                Next
            End If
            Dim Count = Math.Min(DisplayRows.Count, View.RowCount)
            Dim Shown As New List(Of Integer)
            For i = 0 To Count - 1
                If (View.Rows.GetRowState(i) And DataGridViewElementStates.Frozen) = 0 Then Exit For
                Shown.Add(i)
            Next
            If Count > 0 AndAlso View.FirstDisplayedScrollingRowIndex >= 0 Then
                For i = View.FirstDisplayedScrollingRowIndex To Count - 1
                    If View.GetRowDisplayRectangle(i, False).Height <= 0 Then Exit For
                    If Not Shown.Contains(i) Then Shown.Add(i)
                Next
            End If
            For Each i In Shown
                Dim Row = DisplayRows(i)
                Dim RowElement As New UIElement(Root, View.GetRowDisplayRectangle(i, False), Row)
                If Not Row.IsFilterRow Then
                    For j = 0 To Math.Min(DisplayColumns.Count, View.ColumnCount) - 1
                        Dim R = View.GetCellDisplayRectangle(j, i, False)
                        If R.Width > 0 Then RowElement.ChildElements.Add(New UIElement(RowElement, R, Row.GetCell(DisplayColumns(j))))
                    Next
                End If
                Root.ChildElements.Add(RowElement)
                ' Cell elements reach the creation filter only as children of their row element.
                ' It is not called once per cell, unlike UltraGrid, where the creation of each
                ' element's children, cells included, passes through the filter.
                If _CreationFilter IsNot Nothing Then _CreationFilter.ChildElementsCreated(RowElement)
            Next
            If _CreationFilter IsNot Nothing Then _CreationFilter.ChildElementsCreated(Root)
            Return Root
        End Function

        Friend Overrides Function GetUIElement() As UIElement
            Return BuildElements()
        End Function
#End Region

    End Class

    ''' <summary>The DataGridView that draws an UltraGrid: its creation filter's elements are drawn and clicked here.</summary>
    Friend Class GridView
        Inherits DataGridView

        Friend ReadOnly Owner As UltraGrid

        Friend Sub New(owner As UltraGrid)
            Me.Owner = owner
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToOrderColumns = False
            AutoGenerateColumns = False
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            ShowCellToolTips = True
            BackgroundColor = SystemColors.Window
            RowHeadersWidth = 25
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            ' The view picks a current cell of its own here; the grid's active row and selection are put back after.
            Owner.SyncingView(True)
            Try
                MyBase.OnHandleCreated(e)
            Finally
                Owner.SyncingView(False)
            End Try
            Owner.RefreshView()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Owner.CreationFilter Is Nothing Then Return
            Try
                Owner.BuildElements().DrawElement(e.Graphics)
            Catch ex As Exception
            End Try
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            ClickTaken = False
            If Owner.CreationFilter IsNot Nothing Then
                Dim Element = Owner.BuildElements().ElementFromPoint(e.Location)
                While Element IsNot Nothing
                    If Element.OnClick(e) Then
                        ClickTaken = True
                        Return
                    End If
                    Element = Element.Parent
                End While
            End If
            If e.Button = MouseButtons.Left Then
                Dim Hit = HitTest(e.X, e.Y)
                Owner.NoteMouseDown(If(Hit.Type = DataGridViewHitTestType.Cell, Owner.ModelCell(Hit.RowIndex, Hit.ColumnIndex), Nothing))
            End If
            Owner.UserActing += 1
            Try
                MyBase.OnMouseDown(e)
            Finally
                Owner.UserActing -= 1
            End Try
        End Sub

        ''' <summary>True after a mouse-down that an element of the creation filter took: the view ignores that click.</summary>
        Private ClickTaken As Boolean

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not ClickTaken Then MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If Not ClickTaken Then MyBase.OnMouseClick(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If ClickTaken Then Return
            Owner.UserActing += 1
            Try
                MyBase.OnMouseUp(e)
            Finally
                Owner.UserActing -= 1
            End Try
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Owner.UserActing += 1
            Try
                MyBase.OnKeyDown(e)
            Finally
                Owner.UserActing -= 1
            End Try
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            Owner.UserActing += 1
            Try
                Return MyBase.ProcessDataGridViewKey(e)
            Finally
                Owner.UserActing -= 1
            End Try
        End Function

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Owner.UserActing += 1
            Try
                Return MyBase.ProcessDialogKey(keyData)
            Finally
                Owner.UserActing -= 1
            End Try
        End Function
    End Class

    ''' <summary>A grid cell drawn by its kind: text (with the appearance's image), button, edit button, drop-down,
    ''' image or progress bar.</summary>
    Friend Class GridCell
        Inherits DataGridViewTextBoxCell

        Friend Const ButtonWidth As Integer = 17

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            Dim View = TryCast(DataGridView, GridView)
            Dim Cell = If(View Is Nothing, Nothing, View.Owner.ModelCell(rowIndex, ColumnIndex))
            If Cell Is Nothing Then
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                Return
            End If
            Dim Kind = View.Owner.KindOf(Cell)
            Dim Disabled = Cell.EffectiveActivation = Activation.Disabled
            Dim Inner = New Rectangle(cellBounds.X + 1, cellBounds.Y + 1, cellBounds.Width - 3, cellBounds.Height - 3)
            Dim Text = If(formattedValue, "").ToString()
            Dim Img = If(Cell.AppearanceIfSet Is Nothing, Nothing, TryCast(Cell.AppearanceIfSet.Image, Image))
            Select Case Kind
                Case UltraGrid.CellKind.Button
                    MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
                    ControlPaint.DrawButton(graphics, Inner, If(Disabled, ButtonState.Inactive, ButtonState.Normal))
                    Dim BImg = If(Cell.ButtonAppearanceIfSet Is Nothing, Nothing, TryCast(Cell.ButtonAppearanceIfSet.Image, Image))
                    If BImg IsNot Nothing Then
                        Dim S = Math.Min(16, Inner.Height - 2)
                        Dim X = If(Text = "", Inner.X + (Inner.Width - S) \ 2, Inner.X + 3)
                        graphics.DrawImage(BImg, New Rectangle(X, Inner.Y + (Inner.Height - S) \ 2, S, S))
                        If Text <> "" Then Inner = New Rectangle(Inner.X + S + 4, Inner.Y, Inner.Width - S - 4, Inner.Height)
                    End If
                    TextRenderer.DrawText(graphics, Text, cellStyle.Font, Inner, If(Disabled, SystemColors.GrayText, SystemColors.ControlText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                Case UltraGrid.CellKind.Image
                    MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
                    Dim Pic = TryCast(Cell.Value, Image)
                    If Pic IsNot Nothing AndAlso Pic.Width > 0 AndAlso Pic.Height > 0 Then
                        Dim Scale = Math.Min(1.0, Math.Min(Inner.Width / Pic.Width, Inner.Height / Pic.Height))
                        Dim W = CInt(Pic.Width * Scale), H = CInt(Pic.Height * Scale)
                        graphics.DrawImage(Pic, New Rectangle(Inner.X + (Inner.Width - W) \ 2, Inner.Y + (Inner.Height - H) \ 2, W, H))
                    End If
                Case UltraGrid.CellKind.Progress
                    MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
                    Dim Min = 0.0, Max = 100.0, V = 0.0
                    Double.TryParse("" & Cell.Column.MinValue, Min)
                    If Not Double.TryParse("" & Cell.Column.MaxValue, Max) Then Max = 100
                    Double.TryParse("" & Cell.Value, V)
                    Dim Part = If(Max > Min, Math.Max(0, Math.Min(1, (V - Min) / (Max - Min))), 0)
                    graphics.DrawRectangle(SystemPens.ControlDark, Inner)
                    Using Fill As New SolidBrush(SystemColors.Highlight)
                        graphics.FillRectangle(Fill, New Rectangle(Inner.X + 1, Inner.Y + 1, CInt((Inner.Width - 1) * Part), Inner.Height - 1))
                    End Using
                    TextRenderer.DrawText(graphics, CInt(Part * 100) & "%", cellStyle.Font, Inner, cellStyle.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                Case Else
                    Dim HasButton = (Kind = UltraGrid.CellKind.DropDown OrElse Kind = UltraGrid.CellKind.DropDownList) AndAlso Cell.EffectiveActivation = Activation.AllowEdit OrElse Kind = UltraGrid.CellKind.EditButton
                    If Img Is Nothing AndAlso Not HasButton Then
                        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                        Return
                    End If
                    MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
                    Dim TextRect = New Rectangle(Inner.X + 2, Inner.Y, Inner.Width - 2, Inner.Height)
                    If HasButton Then
                        Dim B As New Rectangle(Inner.Right - ButtonWidth + 1, Inner.Y, ButtonWidth, Inner.Height + 1)
                        If Kind = UltraGrid.CellKind.EditButton Then
                            ControlPaint.DrawButton(graphics, B, If(Disabled, ButtonState.Inactive, ButtonState.Normal))
                            TextRenderer.DrawText(graphics, "...", cellStyle.Font, B, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                        Else
                            ControlPaint.DrawComboButton(graphics, B, If(Disabled, ButtonState.Inactive, ButtonState.Normal))
                        End If
                        TextRect.Width -= ButtonWidth
                    End If
                    If Img IsNot Nothing Then
                        Dim S = Math.Min(16, Inner.Height - 2)
                        graphics.DrawImage(Img, New Rectangle(TextRect.X, Inner.Y + (Inner.Height - S) \ 2, S, S))
                        TextRect = New Rectangle(TextRect.X + S + 3, TextRect.Y, TextRect.Width - S - 3, TextRect.Height)
                    End If
                    Dim Selected = (cellState And DataGridViewElementStates.Selected) <> 0
                    TextRenderer.DrawText(graphics, Text, cellStyle.Font, TextRect, If(Selected, cellStyle.SelectionForeColor, cellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            End Select
        End Sub
    End Class

End Namespace
