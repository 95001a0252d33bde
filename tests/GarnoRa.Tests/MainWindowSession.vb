Imports System.Windows.Forms
Imports GarnoRa

''' <summary>
''' The main window in the test's own process, with a licence handed over and the demo data file
''' (UseDemoDataFile) in a folder of its own. Run does an action on this thread while the windows
''' it opens are handled in the order queued (WhenOpen, WhenFileDialog) and each message box is
''' answered (Answer queues the button's text; boxes without an answer are closed), its text kept
''' in Messages.
''' </summary>
Public Class MainWindowSession
    Implements IDisposable

    Public ReadOnly Work As String = NewWorkFolder()
    ''' <summary>The data file as written; its rows have the IDs that the program reads.</summary>
    Public ReadOnly Data As DataDataSet
    Public ReadOnly Main As Form1
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Answers As New Queue(Of String)

    Public Sub New()
        GiveLicence()
        Data = UseDemoDataFile(Work)
        SharedCode.JobMonitor.Progress.Clear()
        Main = New Form1
        BrowserPage.Keep(Main.WebBrowser1)
        BrowserPage.Keep(Main.WebBrowser2)
        Run(AddressOf Main.Show)
    End Sub

    ''' <summary>The job "Customers to CSV" of the data file as the program holds it.</summary>
    Public ReadOnly Property DemoJob As DataDataSet.JobsRow
        Get
            Return SharedCode.AppDataSet.Jobs.FindByJobID(Data.Jobs(0).JobID)
        End Get
    End Property

    ''' <summary>The data file as the program last saved it.</summary>
    Public Function SavedData() As DataDataSet
        Dim Saved As New DataDataSet
        Saved.ReadXml(Path.Combine(Work, "Data.xml"))
        Return Saved
    End Function

    ''' <summary>Queues what to do with the next window of type T once it shows.</summary>
    Public Sub WhenOpen(Of T As Form)(ByVal Act As Action(Of T))
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(F) TypeOf F Is T, Sub(F) Act(CType(F, T))))
    End Sub

    ''' <summary>Queues a file name typed into the next open or save file dialog, then Open or Save.</summary>
    Public Sub WhenFileDialog(ByVal FileName As String)
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(F) F.GetType.FullName = "System.Windows.Forms.CommonDialog+DialogForm",
            Sub(F)
                AllControls(F).OfType(Of ComboBox).First(Function(C) C.GetType Is GetType(ComboBox) AndAlso C.DropDownStyle <> ComboBoxStyle.DropDownList).Text = FileName
                AllControls(F).OfType(Of Button).First(Function(B) B.Text = "Open" OrElse B.Text = "Save").PerformClick()
            End Sub))
    End Sub

    ''' <summary>Queues the button (by its text) that answers the next message box.</summary>
    Public Sub Answer(ByVal ButtonText As String)
        Answers.Enqueue(ButtonText)
    End Sub

    ''' <summary>
    ''' Does Act while the queued steps run on the windows as they show; after 60 seconds every
    ''' window but the main one is closed. Fails when a step failed (its window is then closed) or
    ''' a queued window never showed.
    ''' </summary>
    Public Sub Run(ByVal Act As Action)
        Dim Handled As New HashSet(Of Form)
        Dim Failure As Exception = Nothing
        Dim Deadline As Date = Date.Now.AddSeconds(60)
        Dim Timer As New Timer With {.Interval = 50}
        AddHandler Timer.Tick,
            Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Date.Now > Deadline AndAlso F IsNot Main Then F.Close()
                    If Handled.Contains(F) OrElse Not F.Visible Then Continue For
                    If F.GetType.Name = "MessageBoxForm" Then
                        Handled.Add(F)
                        Messages.Add(CStr(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)))
                        Dim ButtonText As String = If(Answers.Count > 0, Answers.Dequeue, Nothing)
                        Dim Button As Button = F.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = ButtonText)
                        F.BeginInvoke(New Action(Sub() If Button IsNot Nothing Then Button.PerformClick() Else F.Close()))
                    ElseIf Steps.Count > 0 AndAlso Steps.Peek.Key(F) Then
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
        If Failure IsNot Nothing Then Throw New Exception("A step failed", Failure)
        Assert.Empty(Steps)
    End Sub

    ''' <summary>Clicks the tool of that key on the main window's menus or toolbars.</summary>
    Public Sub ClickTool(ByVal Key As String)
        Dim Item As ToolStripItem = AllControls(Main).OfType(Of ToolStrip).Select(Function(S) FindItem(S.Items, Key)).First(Function(I) I IsNot Nothing)
        Run(AddressOf Item.PerformClick)
    End Sub

    ''' <summary>Opens the tree's context menu and clicks the tool of that key on it.</summary>
    Public Sub ClickContextTool(ByVal Key As String)
        Dim Menu As ContextMenuStrip = Main.TreeView1.ContextMenuStrip
        Menu.Show(Main.TreeView1, New Drawing.Point(5, 5))
        Dim Item As ToolStripItem = FindItem(Menu.Items, Key)
        Menu.Close()
        Run(AddressOf Item.PerformClick)
    End Sub

    ''' <summary>Selects the tree node of that key, as a click on it does.</summary>
    Public Sub SelectNode(ByVal Key As String)
        Run(Sub() Main.TreeView1.GetNodeByKey(Key).Selected = True)
    End Sub

    Public Shared Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim Result As New List(Of Control)
        For Each Child As Control In Parent.Controls
            Result.Add(Child)
            Result.AddRange(AllControls(Child))
        Next
        Return Result
    End Function

    Private Shared Function FindItem(ByVal Items As ToolStripItemCollection, ByVal Name As String) As ToolStripItem
        For Each Item As ToolStripItem In Items
            Dim Found As ToolStripItem = If(Item.Name = Name, Item, If(TypeOf Item Is ToolStripDropDownItem, FindItem(CType(Item, ToolStripDropDownItem).DropDownItems, Name), Nothing))
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    ''' <summary>Calls a control's protected event method (OnDragDrop, OnMouseDown, ...), as Windows Forms does for the user's actions.</summary>
    Public Shared Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        GetType(Control).GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {Args.GetType}, Nothing).Invoke(Target, {Args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(AddressOf Main.Close)
        Main.Dispose()
        Application.DoEvents()
        Directory.Delete(Work, True)
    End Sub

End Class
