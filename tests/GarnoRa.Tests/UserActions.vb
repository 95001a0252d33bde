Imports System.Reflection
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' A user's part in a test of 003 in the test's own process: the windows the program opens (modal
''' dialogs included) are worked through, in the order queued with WhenOpen (or WhenFileDialog),
''' while Run does what opens them; each message box is answered (Answer) or closed, and its text
''' kept in Messages.
''' </summary>
Public Class UserActions

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Answers As New Queue(Of DialogResult)

    ''' <summary>Queues what to do with the next window of type T once it is shown.</summary>
    Public Sub WhenOpen(Of T As Form)(ByVal Act As Action(Of T))
        WhenShown(Function(F) F.GetType Is GetType(T), Sub(F) Act(CType(F, T)))
    End Sub

    ''' <summary>Queues what to do with the next window shown whose name or caption is Window (one of a type the test cannot name).</summary>
    Public Sub WhenOpen(ByVal Window As String, ByVal Act As Action(Of Form))
        WhenShown(Function(F) F.Name = Window OrElse F.Text = Window, Act)
    End Sub

    ''' <summary>Queues a file name typed into the next open or save file dialog, then Open or Save.</summary>
    Public Sub WhenFileDialog(ByVal FileName As String)
        WhenShown(
            Function(F) F.GetType.FullName = "System.Windows.Forms.CommonDialog+DialogForm",
            Sub(F)
                AllControls(F).OfType(Of ComboBox).First(Function(C) C.GetType Is GetType(ComboBox) AndAlso C.DropDownStyle <> ComboBoxStyle.DropDownList).Text = FileName
                AllControls(F).OfType(Of Button).First(Function(B) B.Text = "Open" OrElse B.Text = "Save").PerformClick()
            End Sub)
    End Sub

    Private Sub WhenShown(ByVal IsWindow As Func(Of Form, Boolean), ByVal Act As Action(Of Form))
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(IsWindow, Act))
    End Sub

    ''' <summary>Queues the answer (the button for that result: Yes, No, OK...) to the next message box; unanswered ones are closed.</summary>
    Public Sub Answer(ByVal Result As DialogResult)
        Answers.Enqueue(Result)
    End Sub

    ''' <summary>
    ''' Does Act on this thread while the queued steps run on their windows; after 60 seconds every
    ''' window still open but the ones open before is closed. Fails when a step failed (its window is
    ''' closed then) or a queued window never opened.
    ''' </summary>
    Public Sub Run(ByVal Act As Action)
        Dim Before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim Handled As New HashSet(Of Form)
        Dim Failure As Exception = Nothing
        Dim Deadline As Date = Date.Now.AddSeconds(60)
        Dim Timer As New Timer With {.Interval = 50}
        AddHandler Timer.Tick,
            Sub()
                ' A window waits while a message box is open (one its Load shows, say).
                Dim Boxes As Boolean = Application.OpenForms.Cast(Of Form).Any(Function(F) F.GetType.Name = "MessageBoxForm" AndAlso F.Visible)
                For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Before.Contains(F) Then Continue For
                    If Date.Now > Deadline Then F.Close()
                    If Handled.Contains(F) OrElse Not F.Visible Then Continue For
                    If F.GetType.Name = "MessageBoxForm" Then
                        Handled.Add(F)
                        Messages.Add(MessageBoxText(F))
                        AnswerMessageBox(F, If(Answers.Count > 0, Answers.Dequeue, DialogResult.None))
                    ElseIf Not Boxes AndAlso Steps.Count > 0 AndAlso Steps.Peek.Key(F) Then
                        Handled.Add(F)
                        Dim StepToDo As Action(Of Form) = Steps.Dequeue.Value
                        F.BeginInvoke(New Action(
                            Sub()
                                Try
                                    StepToDo(F)
                                Catch ex As Exception
                                    If Failure Is Nothing Then Failure = ex
                                    F.Close()
                                End Try
                            End Sub))
                    End If
                Next
            End Sub
        Timer.Start()
        Try
            Act()
            Do While Steps.Count > 0 AndAlso Date.Now < Deadline
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Application.DoEvents()
        Finally
            Timer.Dispose()
        End Try
        Try
            If Failure IsNot Nothing Then Throw New Exception("A step failed: " & Failure.Message, Failure)
            Assert.Empty(Steps)
        Finally
            ' What a failed run left queued is not waited for by a later run (a session's close) to fail again.
            Steps.Clear()
        End Try
    End Sub

    ''' <summary>The text of a message box.</summary>
    Public Shared Function MessageBoxText(ByVal Box As Form) As String
        Return CStr(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
    End Function

    ''' <summary>
    ''' Answers a message box with the button for Result (by its DialogResult, or by its text: Mono's
    ''' buttons have no DialogResult), or closes it when it has no such button (Result None: always).
    ''' </summary>
    Public Shared Sub AnswerMessageBox(ByVal Box As Form, ByVal Result As DialogResult)
        Dim Button As Button = Box.Controls.OfType(Of Button).FirstOrDefault(Function(B) Result <> DialogResult.None AndAlso (B.DialogResult = Result OrElse String.Equals(B.Text.Replace("&", ""), Result.ToString, StringComparison.OrdinalIgnoreCase)))
        Box.BeginInvoke(New Action(Sub() If Button IsNot Nothing Then Button.PerformClick() Else Box.Close()))
    End Sub

    ''' <summary>Lets the window's queued work (layouts, posted calls) run.</summary>
    Public Shared Sub Settle()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Reads the current row into every bound box of the window: Mono's BindingSource does not show
    ''' a change the code makes to the current row in its bound boxes as .NET's does.
    ''' </summary>
    Public Shared Sub ShowCurrentRow(ByVal Window As Control)
        For Each Box As Control In AllControls(Window)
            For Each Bound As Binding In Box.DataBindings
                Bound.ReadValue()
            Next
        Next
    End Sub

    ''' <summary>Types Text into a box and leaves it.</summary>
    Public Shared Sub TypeInto(ByVal Box As Control, ByVal Text As String)
        Box.Text = Text
        Leave(Box)
    End Sub

    ''' <summary>Clicks the button (by its key) on the right of an editor.</summary>
    Public Shared Sub ClickEditorButton(ByVal Editor As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal Key As String)
        Dim Found = Editor.ButtonsRight.Cast(Of Infragistics.Win.UltraWinEditors.EditorButton).Single(Function(B) B.Key = Key)
        CType(GetType(Infragistics.Win.UltraWinEditors.EditorButton).GetField("Host", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Found), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks an item (by its position) in an editor's open list: the list selects it and then
    ''' commits the choice, as Windows Forms does for the user's click.
    ''' </summary>
    Public Shared Sub ClickListItem(ByVal Editor As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Index As Integer)
        Dim List As ComboBox = Editor.Controls.OfType(Of ComboBox).Single
        List.SelectedIndex = Index
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(List, {EventArgs.Empty})
        Settle()
    End Sub

    ''' <summary>Clicks the item (by its text) of the menu or list that is open (a cell's list, a popup menu).</summary>
    Public Shared Sub ChooseFromMenu(ByVal ItemText As String)
        Settle()
        Dim Menu As ToolStripDropDown = OpenMenu()
        Menu.Items.Cast(Of ToolStripItem).Single(Function(I) I.Text = ItemText).PerformClick()
        If Menu.Visible Then Menu.Close()
        Settle()
    End Sub

    Private Shared Function OpenMenu() As ToolStripDropDown
        Dim Strips = CType(GetType(ToolStripManager).GetField("toolstrips", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), List(Of WeakReference))
        Return Strips.Select(Function(W) TryCast(W.Target, ToolStripDropDown)).LastOrDefault(Function(M) M IsNot Nothing AndAlso Not M.IsDisposed AndAlso M.Visible)
    End Function

    ''' <summary>
    ''' Focus leaves a grid (for a button): Infragistics' grid then commits the row being edited or
    ''' added (its default UpdateMode, OnRowChangeOrLostFocus); the stand-in grid does so on UpdateData.
    ''' </summary>
    Public Shared Sub LeaveGrid(ByVal Grid As UltraGrid)
        Grid.UpdateData()
        Settle()
    End Sub

    ''' <summary>Clicks a check box (it toggles, as a user's click does).</summary>
    Public Shared Sub ClickCheckBox(ByVal Box As CheckBox)
        Raise(Box, "OnClick", EventArgs.Empty)
        Settle()
    End Sub

    ''' <summary>Leaves a box: it is validated (its bindings write its value back to the data).</summary>
    Public Shared Sub Leave(ByVal Box As Control)
        Raise(Box, "OnValidating", New System.ComponentModel.CancelEventArgs)
        For Each Bound As Binding In Box.DataBindings
            Bound.WriteValue()
        Next
        Raise(Box, "OnValidated", EventArgs.Empty)
        Settle()
    End Sub

    ''' <summary>Calls a control's protected event method (OnDragDrop, OnMouseDown, ...), as Windows Forms does for the user's actions.</summary>
    Public Shared Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        GetType(Control).GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>Clicks the menu item or toolbar button of a tool (by its key) on a window's toolbars.</summary>
    Public Shared Sub ClickTool(ByVal Window As Form, ByVal Key As String)
        Dim Found As ToolStripItem = Nothing
        For Each Strip As ToolStrip In AllControls(Window).OfType(Of ToolStrip)
            Found = FindItem(Strip.Items, Key)
            If Found IsNot Nothing Then Exit For
        Next
        Assert.NotNull(Found)
        Found.PerformClick()
    End Sub

    ''' <summary>The item of that key among the items and their drop-downs; Nothing when none.</summary>
    Protected Shared Function FindItem(ByVal Items As ToolStripItemCollection, ByVal Key As String) As ToolStripItem
        For Each Item As ToolStripItem In Items
            If Item.Name = Key Then Return Item
            Dim DropDown = TryCast(Item, ToolStripDropDownItem)
            If DropDown IsNot Nothing Then
                Dim Inner = FindItem(DropDown.DropDownItems, Key)
                If Inner IsNot Nothing Then Return Inner
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(AllControls(C)))
    End Function

    ''' <summary>The control of that name on a window.</summary>
    Public Shared Function Find(Of T As Control)(ByVal Window As Form, ByVal Name As String) As T
        Return CType(Window.Controls.Find(Name, True).Single, T)
    End Function

    ''' <summary>Clicks the button (by its name) on a window.</summary>
    Public Shared Sub ClickOn(ByVal Window As Form, ByVal Name As String)
        CType(Window.Controls.Find(Name, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks with the left mouse button on a grid's cell (Row Nothing: the add-row's) in its middle
    ''' (a check box, or a text or list cell's text), or with AtButton on its right edge (where a
    ''' cell's button or list arrow is).
    ''' </summary>
    Public Shared Sub ClickCell(ByVal Grid As UltraGrid, ByVal Row As UltraGridRow, ByVal Key As String, Optional ByVal AtButton As Boolean = False)
        Settle()
        Dim Shown = CType(GetType(UltraGrid).GetField("DisplayRows", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid), List(Of UltraGridRow))
        ClickView(Grid, If(Row Is Nothing, Shown.FindIndex(Function(R) R.Index = -1), Shown.IndexOf(Row)), Key, If(AtButton, 1, 0))
    End Sub

    ''' <summary>Clicks with the right mouse button in the middle of a grid's cell: its context menu opens there.</summary>
    Public Shared Sub RightClickCell(ByVal Grid As UltraGrid, ByVal Row As UltraGridRow, ByVal Key As String)
        Settle()
        Dim Shown = CType(GetType(UltraGrid).GetField("DisplayRows", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid), List(Of UltraGridRow))
        Dim At As Point = ClickView(Grid, Shown.IndexOf(Row), Key, 0, MouseButtons.Right)
        Dim View As DataGridView = Grid.Controls.OfType(Of DataGridView).First
        View.ContextMenuStrip.Show(View, At)
        Settle()
    End Sub

    ''' <summary>Clicks the check box on the left of a grid column's header.</summary>
    Public Shared Sub ClickHeader(ByVal Grid As UltraGrid, ByVal Key As String)
        Settle()
        ClickView(Grid, -1, Key, -1)
    End Sub

    ''' <summary>Types a text into a grid's cell (Row Nothing: the add-row's) and presses Enter.</summary>
    Public Shared Sub TypeIntoCell(ByVal Grid As UltraGrid, ByVal Row As UltraGridRow, ByVal Key As String, ByVal Text As String)
        ClickCell(Grid, Row, Key)
        Dim View As DataGridView = Grid.Controls.OfType(Of DataGridView).First
        If View.EditingControl Is Nothing Then
            ' A click on a list cell opened its list: closed, F2 edits the cell's text.
            Escape()
            PressKey(View, Keys.F2)
        End If
        View.EditingControl.Text = Text
        PressKey(View, Keys.Enter)
    End Sub

    Private Shared Sub PressKey(ByVal View As DataGridView, ByVal Key As Keys)
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(View, {New KeyEventArgs(Key)})
        Settle()
    End Sub

    ''' <summary>Closes the menu or list that is open.</summary>
    Private Shared Sub Escape()
        Settle()
        Dim Menu As ToolStripDropDown = OpenMenu()
        If Menu IsNot Nothing Then Menu.Close()
        Settle()
    End Sub

    ''' <summary>A click on the grid's view in a cell (row -1: a header): Where -1 its left, 0 its middle, 1 its right edge.</summary>
    Private Shared Function ClickView(ByVal Grid As UltraGrid, ByVal RowIndex As Integer, ByVal Key As String, ByVal Where As Integer, Optional ByVal Button As MouseButtons = MouseButtons.Left) As Point
        Dim View As DataGridView = Grid.Controls.OfType(Of DataGridView).First
        Dim Bounds As Rectangle = View.GetCellDisplayRectangle(View.Columns(Key).Index, RowIndex, False)
        Assert.True(Bounds.Width > 0, "The cell is not shown.")
        Dim X As Integer = If(Where < 0, Bounds.Left + 6, If(Where > 0, Bounds.Right - 4, Bounds.Left + Bounds.Width \ 2))
        Dim Press As New MouseEventArgs(Button, 1, X, Bounds.Top + Bounds.Height \ 2, 0)
        For Each Name As String In {"OnMouseDown", "OnMouseUp", "OnClick", "OnMouseClick"}
            Dim Method As MethodInfo = GetType(DataGridView).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {If(Name = "OnClick", GetType(EventArgs), GetType(MouseEventArgs))}, Nothing)
            Method.Invoke(View, {Press})
        Next
        Settle()
        Return Press.Location
    End Function

End Class
