Imports System.Windows.Forms
Imports GarnoRa

''' <summary>
''' The main window in the test's own process, with a licence handed over and the demo data file
''' (UseDemoDataFile) in a folder of its own. Run does an action on this thread while the windows
''' it opens are handled in the order queued (WhenOpen, WhenFileDialog) and each message box is
''' answered (Answer queues the button's result; boxes without an answer are closed), its text kept
''' in Messages: the user's actions of UserActions.
''' </summary>
Public Class MainWindowSession
    Inherits UserActions
    Implements IDisposable

    Public ReadOnly Work As String = NewWorkFolder()
    ''' <summary>The data file as written; its rows have the IDs that the program reads.</summary>
    Public ReadOnly Data As DataDataSet
    Public ReadOnly Main As Form1

    Public Sub New()
        GiveLicence()
        Data = UseDemoDataFile(Work)
        SharedCode.JobMonitor.Progress.Clear()
        Main = NewMainWindow()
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

    ''' <summary>Clicks the tool of that key on the main window's menus or toolbars.</summary>
    Public Overloads Sub ClickTool(ByVal Key As String)
        Run(Sub() ClickTool(Main, Key))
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

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(AddressOf Main.Close)
        Main.Dispose()
        Application.DoEvents()
        Directory.Delete(Work, True)
    End Sub

End Class
