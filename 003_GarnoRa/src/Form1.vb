' Main window of a job-based data exporter. It loads the shared AppDataSet and shows its job
' categories and jobs as a two-level tree. The selected job is rendered as an HTML page in an
' embedded browser, and links on that page call back into this class's public methods through
' window.external. Toolbar commands and page callbacks edit rows of AppDataSet, persist them with
' SaveData, and call SyncTreeNodes to rebuild the tree and the JobProgressHeaders list from the
' data. Most edits through a dialog follow one order: save, show the dialog, then save on OK or
' RejectChanges on cancel. Running exports report back through the Friend handlers at the end,
' which move onto the UI thread with Invoke before touching any control.
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Marked COM-visible because both browsers get this form as ObjectForScripting; without it, script
''' in the rendered pages could not reach ViewErrorLog, the Toggle methods and the other public
''' members.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> Public Class Form1
    Dim SageProductData As DataTable
#Region "Initializaton and Form Management"
    ''' <summary>
    ''' Flat list with one row per job placed under a category, holding JobID and a "Category - Job"
    ''' caption. SyncTreeNodes clears and refills it, and BsJobs binds to it, so it only reflects
    ''' the state at the last sync.
    ''' </summary>
    Dim JobProgressHeaders As New DataTable()
    ''' <summary>
    ''' Node text captured when label editing starts; AfterLabelEdit compares the new text against
    ''' it and writes it back when a rename is refused.
    ''' </summary>
    Dim OldLabelValue As String = ""

    Public Sub New()
        ' The style set is loaded before InitializeComponent, so the styled controls built by the
        ' designer are created with it already in effect.
        Infragistics.Win.AppStyling.StyleManager.Load(New MemoryStream(My.Resources.StyleSet))

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Pending dataset edits are persisted on every close, whichever way the form is closed.
        SaveData(False)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load progress is traced to the Windows event log; EventLog.WriteEntry tries to create
        ' the source if it does not exist, which needs administrative rights.
        EventLog.WriteEntry("NorvaTor Exporter", "Main Form Load", EventLogEntryType.Information)

        'Change the title to include product name
        Me.Text = My.Application.Info.Title
        ' The status bar keeps the plain application title, copied here before Me.Text is replaced
        ' by the licence caption further down.
        UltraStatusBar1.Panels("Panel1").Text = Me.Text

        ' Define the columns of the document.
        JobProgressHeaders.Columns.Add("JobID", GetType(Integer))
        ' An Add without a type gives a String column, which holds the combined caption. Both
        ' columns must exist before SyncTreeNodes runs below, because it writes them by name.
        JobProgressHeaders.Columns.Add("JobName")

        ' UpdateRequired is true in a fresh settings file, so Upgrade copies the values saved by
        ' the previous application version. Clearing the flag and saving stops this from happening
        ' again on every start.
        If My.Settings.UpdateRequired Then
            EventLog.WriteEntry("NorvaTor Exporter", "Settings Upgrade", EventLogEntryType.Information)

            My.Settings.Upgrade()
            My.Settings.UpdateRequired = False
            My.Settings.Save()
        End If

        If My.Application.CommandLineArgs.Count > 0 Then
            ' Only an exact, case-sensitive first argument of "/U" takes this path. It runs the
            ' licence transfer and quits before any data is loaded or bound.
            Select Case My.Application.CommandLineArgs(0)
                Case "/U"
                    'Attempt transfer the license
                    If Applicense IsNot Nothing Then
                        TransferLicense()
                    End If
                    ' The window is hidden and an exit is requested; Exit Sub is still needed
                    ' because Application.Exit returns, and the rest of Load would otherwise go on
                    ' running.
                    Me.Visible = False
                    Application.Exit()
                    Exit Sub
            End Select
        End If

        ' The caption shows either the trial days left or the subscription expiry date. The
        ' TransferLicense tool is only made visible for a non-trial licence.
        Dim FormCaption As String = My.Settings.AppCompany & " " & My.Settings.AppTitle
        If Applicense.License.IsTrial Then
            Me.Text = FormCaption & ": Evaluation " & Applicense.License.DaysRemaining() & " Days Remaining"
        Else
            UltraToolbarsManager1.Tools("TransferLicense").SharedProps.Visible = True

            Me.Text = FormCaption & ": Subscription Expires on " & Applicense.License.Expires.ToShortDateString()
        End If

        ' Holding Ctrl alone during start-up skips LoadData, so the tree and bindings below come
        ' up from whatever AppDataSet already holds. With Ctrl plus another modifier, ModifierKeys
        ' no longer equals Keys.Control and the data loads as usual.
        If Control.ModifierKeys <> Keys.Control Then
            EventLog.WriteEntry("NorvaTor Exporter", "LoadData", EventLogEntryType.Information)

            LoadData()
        End If

        'Bind to the data
        BsJobStatus.DataSource = JobMonitor
        BsJobs.DataSource = JobProgressHeaders

        'Synchronize the tree 
        SyncTreeNodes()

        EventLog.WriteEntry("NorvaTor Exporter", "My.Settings.Save()", EventLogEntryType.Information)

        ' Saving here also keeps the settings from the upgrade step above.
        My.Settings.Save()

        'Set Forms current state
        RefreshFormState()

        ' Bind the object to the scripting property of the WebBrowser.
        WebBrowser1.ObjectForScripting = Me
        ' With both browsers pointed at this form, a window.external call in either the start page
        ' or the job details page runs the public method of that name here.
        WebBrowser2.ObjectForScripting = Me

        'Check Live Update
        TimerUpdateCheck.Enabled = True

        ' The start page is rendered after the bindings are set up and before any job is selected.
        SetStartPage()

        'Check for other command line args
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Arguments that do not start with "/" are treated as one file path that the command
            ' line split at its spaces. Joining them with single spaces rebuilds it; for example
            ' the arguments "C:\My" and "Jobs\a.sejob" become "C:\My Jobs\a.sejob".
            If My.Application.CommandLineArgs(0).StartsWith("/") = False Then
                Dim sParams As New List(Of String)
                For Each s As String In My.Application.CommandLineArgs
                    sParams.Add(s)
                Next

                Dim FileName As String = String.Join(" ", sParams.ToArray())

                If File.Exists(FileName) Then
                    If MsgBox("Are you sure you want to import this job?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Import Job") = MsgBoxResult.Yes Then
                        ' The job goes into a category named exactly "Imported", which is found by
                        ' name or created. CategoryID is declared as String but holds the numeric
                        ' ID, and it is converted when passed to the Integer parameter of
                        ' ImportJob.
                        Dim CategoryID As String = 0

                        ' With no categories at all, the lookup is skipped and the "Imported"
                        ' category is always created. The new row's CategoryID is read after the
                        ' row is added, so the table must have assigned it by then.
                        If AppDataSet.JobCategories.Rows.Count > 0 Then
                            Dim ExistingCategories As DataDataSet.JobCategoriesRow() = AppDataSet.JobCategories.Select("CategoryName='Imported'")
                            If ExistingCategories.Length > 0 Then
                                CategoryID = ExistingCategories(0).CategoryID
                            Else
                                Dim NewCategroy As DataDataSet.JobCategoriesRow = AppDataSet.JobCategories.NewJobCategoriesRow
                                NewCategroy.CategoryName = "Imported"
                                AppDataSet.JobCategories.AddJobCategoriesRow(NewCategroy)
                                CategoryID = NewCategroy.CategoryID
                            End If
                        Else
                            Dim NewCategroy As DataDataSet.JobCategoriesRow = AppDataSet.JobCategories.NewJobCategoriesRow
                            NewCategroy.CategoryName = "Imported"
                            AppDataSet.JobCategories.AddJobCategoriesRow(NewCategroy)
                            CategoryID = NewCategroy.CategoryID
                        End If

                        ' The import runs after the tree and bindings exist, because ImportJob
                        ' ends in CopyJob, which saves and re-syncs the tree to select the new
                        ' job.
                        ImportJob(FileName, CategoryID)
                    End If
                End If
            End If
        End If

    End Sub

#End Region

#Region "Check for Updates"

    Private Sub TimerUpdateCheck_Tick(sender As Object, e As EventArgs) Handles TimerUpdateCheck.Tick
        ' Disabling the timer first makes it fire only once, so the update check runs a moment
        ' after start-up instead of inside Load.
        TimerUpdateCheck.Enabled = False

        OnLoadCheckForUpdates()
    End Sub

    Public Sub OnLoadCheckForUpdates()
        ' Where the preferences ask for it, the start checks the LiveUpdate server (refreshing the
        ' updater) and, when it offers a newer build, says so in the prompt unless that is turned off.
        If Not My.Settings.CheckForUpdatesOnStartUp Then Exit Sub
        Dim f As New CheckForUpdates(LiveUpdateHost())
        f.CheckForLiveUpdates()
        If f.UpdatesAvalible AndAlso Not My.Settings.SuppressLiveUpdatePrompt Then
            Dim Prompt As New LiveUpdatePrompt
            Prompt.ShowDialog(Me)
            ' Settings are saved after the prompt closes, so any setting it changed is kept.
            Prompt.Dispose()
            My.Settings.Save()
        End If
        ' The checker is disposed on every path, including when no update was found.
        f.Dispose()
    End Sub

    ''' <summary>The program's details for the LiveUpdate server, with the proxy of the preferences.</summary>
    Private Function LiveUpdateHost() As HostAppDetails
        Dim HostApp As New HostAppDetails
        ' The running assembly's version is sent as the build number, the same value the start
        ' page shows.
        HostApp.BuildNumber = My.Application.Info.Version.ToString()

        HostApp.LiveUpdateKey = My.Settings.LiveUpdateKey
        HostApp.ProductHistoryUrl = My.Settings.ProductHistoryUrl

        ' Without UseProxy, the proxy fields keep whatever defaults HostAppDetails has.
        If My.Settings.UseProxy Then
            ' The proxy server is the preferences' Domain box (ProxyDomain), as the HTTP exports read it.
            HostApp.ProxyAddress = My.Settings.ProxyDomain
            HostApp.ProxyPort = My.Settings.ProxyPort
            HostApp.ProxyUsername = My.Settings.ProxyUserName
            HostApp.ProxyPassword = My.Settings.ProxyPassword
            HostApp.ProxyDomain = My.Settings.ProxyDomain
        End If
        Return HostApp
    End Function

    ''' <summary>
    ''' Manual update check used by the toolbar and the start page. Unlike OnLoadCheckForUpdates, it
    ''' ignores the start-up preferences and always shows the dialog, whether or not an update was
    ''' found.
    ''' </summary>
    Public Sub CheckForUpdates()
        Dim f As New CheckForUpdates(LiveUpdateHost())
        f.CheckForLiveUpdates()

        f.ShowDialog(Me)

        f.Close()
        f.Dispose()
    End Sub

#End Region

#Region "Synchronize Treeview, FormState and Job Details"

    ''' <summary>
    ''' Rebuilds the tree and JobProgressHeaders from AppDataSet. Categories are added in name order
    ''' as level-0 nodes keyed "Cat_&lt;id&gt;", and their jobs in SortOrder as children keyed
    ''' "Job_&lt;id&gt;". Each job's SortOrder is then rewritten to its node index, so stored orders
    ''' 3, 7, 9 in one category become 0, 1, 2. Finally the node named by SelectNodeByKey is
    ''' selected and scrolled into view; an empty or unknown key selects nothing.
    ''' </summary>
    Public Sub SyncTreeNodes(Optional ByVal SelectNodeByKey As String = "")
        ' Both the list and the tree are cleared first, so the GetNodeByKey lookups below find
        ' nothing and every node is built fresh from the data.
        JobProgressHeaders.Rows.Clear()
        TreeView1.Nodes.Clear()

        For Each CategoryRow As DataDataSet.JobCategoriesRow In AppDataSet.JobCategories.Select("", "CategoryName")
            Dim CatNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.TreeView1.GetNodeByKey("Cat_" & CategoryRow.CategoryID)
            If CatNode Is Nothing Then
                CatNode = Me.TreeView1.Nodes.Add("Cat_" & CategoryRow.CategoryID, CategoryRow.CategoryName)

                ' Category nodes use a closed-folder image and switch to an open-folder image when
                ' expanded.
                CatNode.Override.NodeAppearance.Image = My.Resources.FolderClosed
                CatNode.Override.ExpandedNodeAppearance.Image = My.Resources.FolderOpen

            End If

            For Each JobsRow As DataDataSet.JobsRow In AppDataSet.Jobs.Select("CategoryID=" & CategoryRow.CategoryID, "SortOrder")
                Dim JobNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Me.TreeView1.GetNodeByKey("Job_" & JobsRow.JobID)
                If JobNode Is Nothing Then
                    JobNode = CatNode.Nodes.Add("Job_" & JobsRow.JobID, JobsRow.JobName)

                End If
                ' Text and Tag are set even on a newly created node. Tag carries the JobID, while
                ' most lookups elsewhere parse the ID back out of the "Job_" key.
                JobNode.Text = JobsRow.JobName
                JobNode.Tag = JobsRow.JobID

                ' An enabled job turns red when its last run logged errors. A disabled job is
                ' drawn silver, struck through and semi-transparent at alpha level 80, whatever
                ' its error count.
                If JobsRow.JobEnabled Then
                    If JobsRow.LastRunErrorCount > 0 Then
                        JobNode.Override.NodeAppearance.ForeColor = Color.Red
                    Else
                        JobNode.Override.NodeAppearance.ForeColor = Nothing
                    End If
                    JobNode.Override.NodeAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.Default
                    JobNode.Override.NodeAppearance.ForegroundAlpha = Infragistics.Win.Alpha.Default
                    JobNode.Override.NodeAppearance.AlphaLevel = 0

                Else
                    JobNode.Override.NodeAppearance.ForeColor = Color.Silver
                    JobNode.Override.NodeAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
                    JobNode.Override.NodeAppearance.ForegroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
                    JobNode.Override.NodeAppearance.AlphaLevel = 80
                End If

                ' The icon depends on both job type and destination. An unmatched ExportTo value
                ' gets the generic NewFile image, and a JobType other than these two is given no
                ' image here.
                Select Case CType(JobsRow.JobType, JobType)
                    Case JobType.ExportData
                        Select Case CType(JobsRow.ExportTo, ExportTo)
                            Case ExportTo.Csv
                                JobNode.Override.NodeAppearance.Image = My.Resources.csv

                            Case ExportTo.Database
                                JobNode.Override.NodeAppearance.Image = My.Resources.DB16

                            Case ExportTo.Excel
                                JobNode.Override.NodeAppearance.Image = My.Resources.Excel

                            Case ExportTo.URL
                                JobNode.Override.NodeAppearance.Image = My.Resources.IE

                            Case ExportTo.WordMailMerge
                                JobNode.Override.NodeAppearance.Image = My.Resources.word

                            Case ExportTo.XML
                                JobNode.Override.NodeAppearance.Image = My.Resources.Xml

                            Case ExportTo.Email
                                JobNode.Override.NodeAppearance.Image = My.Resources.Email1

                            Case ExportTo.FTP
                                JobNode.Override.NodeAppearance.Image = My.Resources.ftp

                            Case ExportTo.OrderImporter
                                JobNode.Override.NodeAppearance.Image = My.Resources.SOI

                            Case Else
                                JobNode.Override.NodeAppearance.Image = My.Resources.NewFile
                        End Select

                    Case JobType.PublishProductImages
                        Select Case CType(JobsRow.ExportTo, ExportTo)
                            Case ExportTo.URL
                                JobNode.Override.NodeAppearance.Image = My.Resources.IEImages

                            Case ExportTo.FTP
                                JobNode.Override.NodeAppearance.Image = My.Resources.ftpimages

                            Case ExportTo.LocalDirectory
                                JobNode.Override.NodeAppearance.Image = My.Resources.FolderClosedImage

                            Case Else
                                JobNode.Override.NodeAppearance.Image = My.Resources.NewFile
                        End Select


                End Select

                ' The stored order becomes the node's position among its siblings. Because
                ' categories are rebuilt from scratch, this is 0 to n-1 within each category.
                JobsRow.SortOrder = JobNode.Index

                Dim JobProgressHeaderRow As DataRow = JobProgressHeaders.NewRow()
                JobProgressHeaderRow("JobID") = JobsRow.JobID
                ' Caption example: category "Daily" and job "Stock" give "Daily - Stock".
                JobProgressHeaderRow("JobName") = CategoryRow.CategoryName & " - " & JobsRow.JobName

                JobProgressHeaders.Rows.Add(JobProgressHeaderRow)
            Next
        Next

        TreeView1.GetNodeCount(True)

        ' Jobs whose CategoryID matches no category are never placed in the loop above. When the
        ' tree holds fewer nodes than categories plus jobs, each such job is added as a top-level
        ' node with the generic icon so it stays reachable; these jobs get no header row.
        If (AppDataSet.JobCategories.Rows.Count + AppDataSet.Jobs.Rows.Count) > TreeView1.GetNodeCount(True) Then

            For Each Row As DataDataSet.JobsRow In AppDataSet.Jobs.Select("", "SortOrder")
                If TreeView1.GetNodeByKey("Job_" & Row.JobID) Is Nothing Then
                    TreeView1.Nodes.Add("Job_" & Row.JobID, Row.JobName).Override.NodeAppearance.Image = My.Resources.NewFile
                End If
            Next
        End If

        Dim NodeToSelect As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.GetNodeByKey(SelectNodeByKey)
        If NodeToSelect IsNot Nothing Then
            NodeToSelect.Selected = True
            NodeToSelect.BringIntoView()
        End If

        ' Only nodes with children are expanded, so empty categories stay collapsed.
        TreeView1.ExpandAll(Infragistics.Win.UltraWinTree.ExpandAllType.OnlyNodesWithChildren)

        ' AcceptChanges marks the SortOrder rewrites, and any other pending edits to Jobs, as
        ' unchanged. HasChanges checks then ignore them, and a later RejectChanges can no longer
        ' undo them.
        AppDataSet.Jobs.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Enables toolbar tools from the current selection. With nothing selected, all five tools are
    ''' off. With a category selected, Export and Delete are on and the job-only tools (EditJob,
    ''' CopyJob, ExportJob) are off. With a job selected, all five are on.
    ''' </summary>
    Public Sub RefreshFormState()
        If TreeView1.SelectedNodes.Count > 0 Then
            UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("ExportJob").SharedProps.Enabled = True

            If IsJobNode(TreeView1.SelectedNodes(0)) Then
                UltraToolbarsManager1.Tools("EditJob").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("CopyJob").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ExportJob").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("EditJob").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("CopyJob").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ExportJob").SharedProps.Enabled = False
            End If
        Else
            UltraToolbarsManager1.Tools("EditJob").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CopyJob").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ExportJob").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub TreeView1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeView1.MouseDown
        ' A right-click selects the node under the pointer, so commands that act on the selection
        ' apply to the clicked node rather than the previous one.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.GetNodeFromPoint(e.X, e.Y)

            If Node IsNot Nothing Then
                Node.Selected = True
            End If
        End If
    End Sub

    Private Sub TreeView1_MouseMove(sender As Object, e As MouseEventArgs) Handles TreeView1.MouseMove
        ' A drag starts on any left-button move while a non-category node is active; a node whose
        ' key starts with "Cat_" cannot be dragged. The dragged object is the active node, not
        ' necessarily the node under the pointer.
        If (e.Button = MouseButtons.Left) Then
            If TreeView1.ActiveNode IsNot Nothing Then
                If TreeView1.ActiveNode.Key.StartsWith("Cat_") = False Then
                    Me.TreeView1.DoDragDrop(TreeView1.ActiveNode, DragDropEffects.All)
                End If
            End If
        End If
    End Sub

    Private Sub TreeView1_DragOver(sender As Object, e As DragEventArgs) Handles TreeView1.DragOver
        ' Drag events carry screen coordinates, so they are converted to client coordinates before
        ' hit-testing. Any node under the pointer accepts a move, and empty space refuses the
        ' drop.
        Dim point As Point = TreeView1.PointToClient(New Point(e.X, e.Y))
        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.GetNodeFromPoint(point)

        If Node Is Nothing Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub TreeView1_DragDrop(sender As Object, e As DragEventArgs) Handles TreeView1.DragDrop
        Dim point As Point = TreeView1.PointToClient(New Point(e.X, e.Y))
        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.GetNodeFromPoint(point)

        If Node IsNot Nothing Then
            ' The dragged node is read back by its type; data of any other type gives Nothing and
            ' the drop is ignored.
            Dim MovedNode As Infragistics.Win.UltraWinTree.UltraTreeNode = e.Data.GetData(GetType(Infragistics.Win.UltraWinTree.UltraTreeNode))
            If MovedNode IsNot Nothing Then
                ' Dropping onto the active node, which is the dragged node itself, does nothing.
                If Not Node Is TreeView1.ActiveNode Then
                    Dim NewNodes As Infragistics.Win.UltraWinTree.TreeNodesCollection = Nothing
                    Dim NewCatID As Integer = 0

                    ' Dropping onto a category appends the job to it, unless the job is already
                    ' there or the category already has a job with the same name. Apostrophes are
                    ' doubled to quote the name for the Select filter; for example, Year's End
                    ' becomes 'Year''s End'.
                    If Node.Level = 0 Then
                        'If we are moving into a category then move the node and then set the jobs category
                        If Node.Nodes IsNot MovedNode.ParentNodesCollection Then
                            ' NewCatID is an Integer, so the text left after removing "Cat_" is
                            ' converted implicitly; "Cat_12" gives 12.
                            NewCatID = Node.Key.Replace("Cat_", "")

                            If AppDataSet.Jobs.Select("CategoryID=" & NewCatID & " AND JobName='" & MovedNode.Text.Replace("'", "''") & "'").Length > 0 Then
                                MsgBox("Category """ & Node.Text & """ already contains as job called """ & MovedNode.Text & """", vbExclamation, "Move Job")
                                Exit Sub
                            End If

                            MovedNode.Reposition(Node.Nodes)
                            NewNodes = Node.Nodes
                            MovedNode.Selected = True
                        End If
                    Else
                        'If this is a sub node in a category then set the job category based on the parent
                        NewCatID = (Node.Parent.Key.Replace("Cat_", ""))

                        ' Dropping onto a job inserts the dragged job at that job's index, in that
                        ' job's category; this is also how jobs are reordered within one category.
                        MovedNode.Reposition(Node.ParentNodesCollection, Node.Index)
                        NewNodes = Node.ParentNodesCollection
                        MovedNode.Selected = True
                    End If

                    ' NewCatID stays 0 when a job is dropped on its own category, so nothing is
                    ' saved. Otherwise the category is written to ActiveJob, which relies on the
                    ' selection above having made the moved job active through AfterSelect. Every
                    ' node in the target list then gets SortOrder equal to its new index before
                    ' saving.
                    If NewCatID > 0 Then
                        ActiveJob.CategoryID = NewCatID

                        For Each JobNode As Infragistics.Win.UltraWinTree.UltraTreeNode In NewNodes
                            GetJobFromTreeNode(JobNode).SortOrder = JobNode.Index
                        Next

                        SaveData(False)
                        TreeView1.ActiveNode.BringIntoView()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeView1.AfterSelect
        ' Every selection change, whether by mouse, keyboard or code, goes through
        ' TreeSelectionsChanged.
        TreeSelectionsChanged()
    End Sub

    ''' <summary>
    ''' The toolbar is refreshed first. A selected job at level 1 or deeper then becomes ActiveJob,
    ''' the JobDetails tab is shown and selected, and the job's page is rendered. A job at level 0
    ''' (one with no category) or a category clears ActiveJob and hides the tab.
    ''' </summary>
    Public Sub TreeSelectionsChanged()
        RefreshFormState()

        If TreeView1.SelectedNodes.Count > 0 AndAlso IsJobNode(TreeView1.SelectedNodes(0)) Then
            If TreeView1.SelectedNodes(0).Level > 0 Then
                ' The ID comes from the node key; "Job_42" filters on JobID=42, and the first
                ' matching row is taken.
                ActiveJob = AppDataSet.Jobs.Select("JobID=" & TreeView1.SelectedNodes(0).Key.Replace("Job_", ""))(0)
                UltraTabControl1.Tabs("JobDetails").Visible = True
                UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("JobDetails")
                DisplayJobDetails(ActiveJob)
            Else
                UltraTabControl1.Tabs("JobDetails").Visible = False
                ActiveJob = Nothing
            End If

            ' Brought to the front whenever a job node is selected, including a level-0 job.
            PanelReport.BringToFront()
        Else
            ActiveJob = Nothing
            UltraTabControl1.Tabs("JobDetails").Visible = False
        End If

    End Sub

#End Region

#Region "Web Browser Content Management"
    ''' <summary>
    ''' The start page is an embedded HTML resource whose [BuildNumber] placeholder is filled with
    ''' the assembly version.
    ''' </summary>
    Public Sub SetStartPage()
        Dim Html As String = My.Resources.StartPage
        Html = Html.Replace("[BuildNumber]", My.Application.Info.Version.ToString())

        WebBrowser1.DocumentText = Html
    End Sub


    ''' <summary>
    ''' Fills the JobDetails HTML resource for one job and shows it in WebBrowser2. The template
    ''' uses [Name] placeholders and pairs of &lt;!--Marker--&gt; comments around its optional
    ''' sections. Regex.Split on a marker gives the text before, inside and after the pair, so index
    ''' 1 is the block to repeat and indexes 0 and 2 surround it. Each marker used must appear
    ''' twice, or the indexing below fails.
    ''' </summary>
    Public Sub DisplayJobDetails(ByVal Job As DataDataSet.JobsRow)
        Dim sOptionHolder() As String = {}
        Dim Html As String = My.Resources.JobDetails

        'Get sagedata path
        Dim SageInfo As DataDataSet.SageConnectionsRow = GetSageConnectionInfo(Job.SageConnectionID)

        ' Without a connection, or with a data path that does not exist, the whole page is
        ' replaced by one message and none of the job's details are rendered.
        If SageInfo Is Nothing Then
            'no sage connection selected
            WebBrowser2.DocumentText = "<b>No Sage Connection selected, please edit the job and select a connection</b>"
            Exit Sub
        End If
        If Directory.Exists(SageInfo.SageAccDataPath) = False Then
            'sage data path is invalid
            WebBrowser2.DocumentText = "<b>Sage Connection: " & System.Net.WebUtility.HtmlEncode(SageInfo.SageCompany) & " has an invalid data path, you must edit the connection or job and correct the problem before you can run this job.</b>"
            Exit Sub
        End If


        'Define Common Variables
        Select Case CType(Job.JobType, JobType)
            Case JobType.ExportData
                Html = Html.Replace("[JobType]", "Export Data")

            Case JobType.PublishProductImages
                Html = Html.Replace("[JobType]", "Export Product Images")
        End Select
        ' User-entered text is HTML-encoded before insertion; numeric values such as JobID go in
        ' as they are.
        Html = Html.Replace("[JobName]", System.Net.WebUtility.HtmlEncode(Job.JobName))
        Html = Html.Replace("[JobID]", Job.JobID)
        Html = Html.Replace("[LastExported]", System.Net.WebUtility.HtmlEncode(Job.LastExported))
        ' A non-zero error count becomes a link that calls ViewErrorLog with this job's ID through
        ' window.external; zero is shown as plain text.
        Html = Html.Replace("[LastRunErrorCount]", IIf(Job.LastRunErrorCount > 0, "<a href=""javascript:window.external.ViewErrorLog(" & Job.JobID & ")"" class=""ErrorLink"">" & Job.LastRunErrorCount & "</a>", Job.LastRunErrorCount))
        Html = Html.Replace("[SageCompany]", System.Net.WebUtility.HtmlEncode(SageInfo.SageCompany))
        ' Checkbox placeholders become either the checked attribute or nothing.
        Html = Html.Replace("[JobEnabledChecked]", IIf(Job.JobEnabled, "checked", ""))
        Html = Html.Replace("[JobPreviewChecked]", IIf(Job.ShowExportPreview, "checked", ""))
        ' The description is encoded first and only then has its CRLF pairs turned into <br />, so
        ' the inserted tags are not escaped.
        Html = Html.Replace("[Description]", System.Net.WebUtility.HtmlEncode(Job.Description).Replace(vbCrLf, "<br />"))

        ';Lets define what the output type is
        Dim ExportToCaption As String = ""
        ' An ExportTo value with no case leaves the destination caption empty.
        Select Case CType(Job.ExportTo, ExportTo)
            Case ExportTo.Csv
                ExportToCaption = "CSV"
            Case ExportTo.Database
                ExportToCaption = "Database"
            Case ExportTo.Email
                ExportToCaption = "Email"
            Case ExportTo.Excel
                ExportToCaption = "Microsoft Excel"
            Case ExportTo.FTP
                ExportToCaption = "FTP"
            Case ExportTo.URL
                ExportToCaption = "Web URL"
            Case ExportTo.WordMailMerge
                ExportToCaption = "Microsoft Word Mail Merge"
            Case ExportTo.XML
                ExportToCaption = "XML"
            Case ExportTo.LocalDirectory
                ExportToCaption = "Directory"
            Case ExportTo.OrderImporter
                ExportToCaption = "Order Importer for Sage"
        End Select

        Html = Html.Replace("[ExportTo]", ExportToCaption)


        'Setup Export Variables
        Dim ExportDataGenerated As String = ""
        Select Case CType(Job.JobType, JobType)
            Case JobType.ExportData


                'Remove the thumbnails section
                sOptionHolder = System.Text.RegularExpressions.Regex.Split(Html, "<!--ThumbNails-->", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' Joining pieces 0 and 2 around the still-empty ExportDataGenerated removes the
                ' thumbnails section for data-export jobs.
                Html = sOptionHolder(0) & ExportDataGenerated & sOptionHolder(2)

                'BreakUp Sage Tables
                sOptionHolder = System.Text.RegularExpressions.Regex.Split(Html, "<!--SageTables-->", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' The text between the two <!--SageTables--> markers is the template for one table
                ' entry. It is copied and filled once for each TableMapping row of the job, in
                ' SortOrder.
                Dim SageTablesBlocks As String = sOptionHolder(1)

                For Each TableMappingRow As DataDataSet.TableMappingRow In AppDataSet.TableMapping.Select("JobID=" & Job.JobID, "SortOrder")
                    '** Lets do the Sage Tables **'

                    Dim CurSageTable As SageSchema.SageTablesRow = CType(GetSageSchemaData(SageSDOObjects.Shared.GetDataVersion(SageInfo.SageAccDataPath)).SageTables.Select("TableID=" & TableMappingRow.TableID)(0), SageSchema.SageTablesRow)
                    Dim SageTableBlock As String = SageTablesBlocks
                    SageTableBlock = SageTableBlock.Replace("[SageTableName]", System.Net.WebUtility.HtmlEncode(CurSageTable.Description))
                    SageTableBlock = SageTableBlock.Replace("[TableMappingID]", TableMappingRow.TableMappingID)

                    ' With SageVersion below 15, the updated-only checkbox renders unchecked and
                    ' disabled whatever the stored value; from 15 up it reflects
                    ' ExportUpdatedDataOnly and stays editable.
                    If SageInfo.SageVersion < 15 Then
                        SageTableBlock = SageTableBlock.Replace("[ExportUpdatedDataOnly]", IIf(TableMappingRow.ExportUpdatedDataOnly, "", ""))
                        SageTableBlock = SageTableBlock.Replace("[ExportUpdatedDataOnlyDisabled]", "disabled=""true""")

                    Else
                        SageTableBlock = SageTableBlock.Replace("[ExportUpdatedDataOnly]", IIf(TableMappingRow.ExportUpdatedDataOnly, "checked", ""))
                        SageTableBlock = SageTableBlock.Replace("[ExportUpdatedDataOnlyDisabled]", "")

                    End If

                    ' Email jobs render the table-enabled checkbox disabled, so it cannot be
                    ' changed from the page.
                    If Job.ExportTo = ExportTo.Email Then
                        SageTableBlock = SageTableBlock.Replace("[ExportTableEnabledDisabled]", "disabled=""true""")
                    Else
                        SageTableBlock = SageTableBlock.Replace("[ExportTableEnabledDisabled]", "")
                    End If

                    SageTableBlock = SageTableBlock.Replace("[ExportTableEnabledChecked]", IIf(TableMappingRow.IsEnabled, "checked", ""))

                    ExportDataGenerated = ExportDataGenerated & SageTableBlock
                Next

                'Re-Assemble the webpage
                Html = sOptionHolder(0) & ExportDataGenerated & sOptionHolder(2)
            Case JobType.PublishProductImages

                '** Get the Export Details **'
                'Remove the export data details section
                sOptionHolder = System.Text.RegularExpressions.Regex.Split(Html, "<!--ExportDataDetails-->", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' Image jobs remove the opposite section, <!--ExportDataDetails-->, in the same
                ' way, again joining around the empty ExportDataGenerated.
                Html = sOptionHolder(0) & ExportDataGenerated & sOptionHolder(2)

                'BreakUp Thumb Blocks
                sOptionHolder = System.Text.RegularExpressions.Regex.Split(Html, "<!--Thumbs-->", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' The text between the <!--Thumbs--> markers is repeated once per thumbnail row of
                ' the job; these rows are not sorted.
                Dim ThumbDataBlocks As String = sOptionHolder(1)
                For Each ThumbRow As DataDataSet.ImageThumbnailsRow In AppDataSet.ImageThumbnails.Select("JobID=" & Job.JobID)
                    Dim ThumbsBlock As String = ThumbDataBlocks
                    ThumbsBlock = ThumbsBlock.Replace("[DirectoryPath]", System.Net.WebUtility.HtmlEncode(ThumbRow.DirectoryPath))
                    ' A MaxHeight or MaxWidth of 0 or less shows "N/A" instead of the number.
                    ThumbsBlock = ThumbsBlock.Replace("[MaxHeight]", IIf(ThumbRow.MaxHeight > 0, ThumbRow.MaxHeight, "N/A"))
                    ThumbsBlock = ThumbsBlock.Replace("[MaxWidth]", IIf(ThumbRow.MaxWidth > 0, ThumbRow.MaxWidth, "N/A"))
                    ThumbsBlock = ThumbsBlock.Replace("[ImgCompressionLevel]", ThumbRow.ImgCompressionLevel)
                    ThumbsBlock = ThumbsBlock.Replace("[ThumbID]", ThumbRow.ThumbID)

                    ExportDataGenerated = ExportDataGenerated & ThumbsBlock
                Next


                'Re-Assemble the webpage
                Html = sOptionHolder(0) & ExportDataGenerated & sOptionHolder(2)

                'Lets bring out the Data Filters
                Html = Html.Replace("[PublishNewUpdatedImagesOnly]", IIf(Job.PublishNewUpdatedImagesOnly, "checked", ""))

                'Lets bring out the Data Filters
                Html = Html.Replace("[RestrictImagesWithWebPublishFlag]", IIf(Job.RestrictImagesWithWebPublishFlag, "checked", ""))


                'Lets bring out the thumbnail variables
                Html = Html.Replace("[ImgCompressionLevel]", Job.ImgCompressionLevel)
                ' Job-level image settings are inserted as they are, without encoding, because
                ' they are numeric columns.
                Html = Html.Replace("[MaxImageWidth]", Job.MaxImageWidth)
                Html = Html.Replace("[MaxImageHeight]", Job.MaxImageHeight)


                ';Lets define what the output type is
                Select Case CType(Job.ExportTo, ExportTo)
                    ' Only FTP, URL and LocalDirectory destinations fill the save-in label and
                    ' value; any other destination leaves those two placeholders in the page.
                    Case ExportTo.FTP
                        Html = Html.Replace("[SavinLabel]", "Remote Directory")
                        Html = Html.Replace("[SaveInValue]", System.Net.WebUtility.HtmlEncode(Job.FtpDirectory))
                    Case ExportTo.URL
                        Html = Html.Replace("[SavinLabel]", "Web URL")
                        Html = Html.Replace("[SaveInValue]", System.Net.WebUtility.HtmlEncode(Job.HttpUrl))
                    Case ExportTo.LocalDirectory
                        Html = Html.Replace("[SavinLabel]", "Directory")
                        Html = Html.Replace("[SaveInValue]", System.Net.WebUtility.HtmlEncode(Job.SaveIn))
                End Select


        End Select

        ' Setting DocumentText replaces the whole page, so every re-render discards any state the
        ' page's script held.
        WebBrowser2.DocumentText = Html


    End Sub

#End Region

#Region "Interactive Web Browser Functions"
    ''' <summary>
    ''' Called from the error-count link in the job page. When the viewer closes with OK, the number
    ''' of rows left in its grid becomes the job's error count, and the page and the node colour are
    ''' refreshed; clearing every row sets the count to 0 and returns the node to the default
    ''' colour. The count is written to ActiveJob, the job whose page holds the link.
    ''' </summary>
    Public Sub ViewErrorLog(ByVal JobID As Integer)
        Dim ErrorViewer As New ErrorLogViewer(JobID)

        If ErrorViewer.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ActiveJob.LastRunErrorCount = ErrorViewer.UltraGrid1.Rows.Count
            DisplayJobDetails(ActiveJob)

            Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.GetNodeByKey("Job_" & ActiveJob.JobID)

            If Node IsNot Nothing Then
                If ActiveJob.LastRunErrorCount > 0 Then
                    Node.Override.NodeAppearance.ForeColor = Color.Red
                Else
                    Node.Override.NodeAppearance.ForeColor = Nothing
                End If
            End If
        End If

        ErrorViewer.Close()
        ErrorViewer.Dispose()
    End Sub

    ''' <summary>
    ''' Called from the job page for one table mapping. Database exports open the database field
    ''' picker with the destination table's columns; every other destination opens the general
    ''' picker. OK saves, cancel rejects pending FieldMapping, CustomFields and TableMapping edits,
    ''' and SaveData then runs again on both paths.
    ''' </summary>
    Public Sub EditFieldMapping(ByVal TableMappingID As Integer)

        Dim TableMappingRow As DataDataSet.TableMappingRow = CType(AppDataSet.TableMapping.Select("TableMappingID=" & TableMappingID)(0), DataDataSet.TableMappingRow)
        Dim Job As DataDataSet.JobsRow = CType(AppDataSet.Jobs.Select("JobID=" & TableMappingRow.JobID)(0), DataDataSet.JobsRow)

        ' The schema passed to the dialog is chosen by the data version found at the job's
        ' connection path, as in DisplayJobDetails.
        Dim SageData As SageSchema = GetSageSchemaData(SageSDOObjects.Shared.GetDataVersion(GetSageConnectionInfo(Job.SageConnectionID).SageAccDataPath))

        If CType(Job.ExportTo, ExportTo) = ExportTo.Database Then
            ' The columns are read from the table named by DbTable on the job's database
            ' connection.
            Dim TableData As DataTable = GetDatabaseColumns(TableMappingRow.DbTable, Job.DbConnectionID)

            Dim f As New SelectExportFieldsDB(SageData, TableMappingRow, TableData)

            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                SaveData(False)
            Else
                'User Cancelled so undo changes
                AppDataSet.FieldMapping.RejectChanges()
                AppDataSet.CustomFields.RejectChanges()
                AppDataSet.TableMapping.RejectChanges()
            End If

            f.Close()
            f.Dispose()

            SaveData(False)

            Exit Sub
        End If


        Dim f2 As New SelectExportFields(SageData, TableMappingRow)

        If f2.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SaveData(False)
        Else
            'User Cancelled so undo changes
            AppDataSet.FieldMapping.RejectChanges()
            AppDataSet.CustomFields.RejectChanges()
            AppDataSet.TableMapping.RejectChanges()
        End If

        f2.Close()
        f2.Dispose()

        SaveData(False)
    End Sub

    Public Sub EditFilters(ByVal TableMappingID As Integer)
        ' A filter needs at least one mapped field; with none, the user is told and no dialog
        ' opens.
        Dim FieldMappCount As Integer = AppDataSet.FieldMapping.Select("TableMappingID=" & TableMappingID).Length
        If FieldMappCount = 0 Then
            MsgBox("Please select some fields before defining a filter.", MsgBoxStyle.Exclamation, "Filter")
            Exit Sub
        End If

        Dim TableMappingRow As DataDataSet.TableMappingRow = CType(AppDataSet.TableMapping.Select("TableMappingID=" & TableMappingID)(0), DataDataSet.TableMappingRow)
        Dim Job As DataDataSet.JobsRow = CType(AppDataSet.Jobs.Select("JobID=" & TableMappingRow.JobID)(0), DataDataSet.JobsRow)

        Dim SageData As SageSchema = GetSageSchemaData(SageSDOObjects.Shared.GetDataVersion(GetSageConnectionInfo(Job.SageConnectionID).SageAccDataPath))


        ' Cancelling rejects only DataFilters edits, so other pending edits in the dataset are
        ' kept.
        Dim f As New FrmDataFilters(Job, TableMappingRow, SageData)

        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SaveData(False)
        Else
            'User Cancelled so undo changes
            AppDataSet.DataFilters.RejectChanges()
        End If

        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Adds a "Pending..." row for the job to JobMonitor.Progress while the preview runs on this
    ''' thread, then deletes it. While the row exists, EditJob refuses to edit the job. Changes to
    ''' the table are made under a lock on it, as in the CancelJob handler, and DoEvents lets the
    ''' bound grid repaint before and after.
    ''' </summary>
    Public Sub PreviewExportData(ByVal JobID As Integer)
        Dim Progress As JobStatus.ProgressRow = JobMonitor.Progress.NewRow
        SyncLock JobMonitor.Progress
            Progress.JobID = JobID
            Progress.Text = "Pending..."
            JobMonitor.Progress.AddProgressRow(Progress)
        End SyncLock
        Application.DoEvents()

        'Preview
        Dim Job As DataDataSet.JobsRow = CType(AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow)
        ' The job row is handed to the preview exporter directly; the second argument is passed as
        ' Nothing.
        Dim Exporter As New GarnoRa.Exporters.PreviewExporter(Job, Nothing)
        Exporter.Preview()
        SyncLock JobMonitor.Progress
            Progress.Delete()
        End SyncLock
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Edits ActiveJob's LastExported text with a date picker. Text that does not parse as a date,
    ''' such as an empty value, starts the picker at the current time. The chosen value is stored
    ''' with DateTime.ToString in the current culture, and the page is re-rendered to show it.
    ''' </summary>
    Public Sub EditLastExportedTime(ByVal JobID As Integer)
        Dim f As New DateTimeEdit

        f.Text = "Edit: Last Exported"

        Dim LastExported As DateTime
        If DateTime.TryParse(ActiveJob.LastExported, LastExported) = False Then
            LastExported = DateTime.Now
        End If

        f.UltraDateTimeEditor1.DateTime = LastExported
        f.StartPosition = FormStartPosition.CenterParent

        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ActiveJob.LastExported = f.UltraDateTimeEditor1.DateTime.ToString
            SaveData(False)
            DisplayJobDetails(ActiveJob)
        End If

        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The Toggle methods can be called from page script; each writes one column of the row with
    ''' the given ID and saves at once. Only this one re-syncs the tree, because the enabled flag
    ''' changes the node's colour and strike-through.
    ''' </summary>
    Public Sub ToggleJobEnabled(ByVal JobID As Integer, ByVal Value As Boolean)
        CType(AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow).JobEnabled = Value
        SaveData(False)
        SyncTreeNodes("Job_" & JobID)
    End Sub

    Public Sub TogglePublishNewUpdatedImagesOnly(ByVal JobID As Integer, ByVal Value As Boolean)
        CType(AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow).PublishNewUpdatedImagesOnly = Value
        SaveData(False)
    End Sub

    Public Sub ToggleRestrictImagesWithWebPublish(ByVal JobID As Integer, ByVal Value As Boolean)
        CType(AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow).RestrictImagesWithWebPublishFlag = Value
        SaveData(False)
    End Sub

    Public Sub ToggleJobPreview(ByVal JobID As Integer, ByVal Value As Boolean)
        CType(AppDataSet.Jobs.Select("JobID=" & JobID)(0), DataDataSet.JobsRow).ShowExportPreview = Value
        SaveData(False)
    End Sub

    ''' <summary>
    ''' Table-level toggles look the row up by TableMappingID, the value each table block of the
    ''' page carries.
    ''' </summary>
    Public Sub ToggleTableEnabled(ByVal TableMappingID As Integer, ByVal Value As Boolean)
        CType(AppDataSet.TableMapping.Select("TableMappingID=" & TableMappingID)(0), DataDataSet.TableMappingRow).IsEnabled = Value
        SaveData(False)
    End Sub

    Public Sub ToggleExportUpdatedDataOnly(ByVal TableMappingID As Integer, ByVal Value As Boolean)
        CType(AppDataSet.TableMapping.Select("TableMappingID=" & TableMappingID)(0), DataDataSet.TableMappingRow).ExportUpdatedDataOnly = Value
        SaveData(False)
    End Sub

    ''' <summary>
    ''' Lets page script start the manual update check.
    ''' </summary>
    Public Sub HtmlCheckForUpdates()
        CheckForUpdates()
    End Sub

#End Region

    ''' <summary>
    ''' Node kind and ID come from the key prefix: "Job_42" is a job with ID "42", and "Cat_3" is a
    ''' category with ID "3". The ID getters return strings, which callers convert implicitly where
    ''' an Integer is needed.
    ''' </summary>
    Public Function IsJobNode(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As Boolean
        Return Node.Key.StartsWith("Job_")
    End Function

    Public Function GetJobIDFromNode(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As String
        Return Node.Key.Replace("Job_", "")
    End Function

    Public Function IsCategoryNode(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As Boolean
        Return Node.Key.StartsWith("Cat_")
    End Function

    Public Function GetCategoryIDFromNode(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As String
        Return Node.Key.Replace("Cat_", "")
    End Function

#Region "Delete Item"
    ''' <summary>
    ''' Deletes the selected job after a confirmation, which Confirm=False skips. It then saves,
    ''' moves the selection to the next sibling (or the previous one, or the parent), removes the
    ''' node and refreshes the form. DeleteErrorLog runs for any selected job node unless the user
    ''' declines the confirmation.
    ''' </summary>
    Public Sub DeleteJob(Optional Confirm As Boolean = True)
        If TreeView1.SelectedNodes.Count > 0 Then
            If IsJobNode(TreeView1.SelectedNodes(0)) Then
                Dim NodeToDelete As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.SelectedNodes(0)
                Dim JobID As String = GetJobIDFromNode(NodeToDelete)

                ' CurrentRows leaves out rows already marked deleted, so a job that is already
                ' gone gives an empty view and no prompt.
                Dim JobView As New DataView(AppDataSet.Jobs, "JobID=" & JobID, "", DataViewRowState.CurrentRows)
                If JobView.Count > 0 Then
                    If Confirm AndAlso MsgBox("Are you sure you want to delete: """ & NodeToDelete.Text & """", vbQuestion + vbYesNo, "Confirm Delete") <> vbYes Then
                        Exit Sub
                    End If

                    JobView(0).Row.Delete()

                    If AppDataSet.HasChanges Then
                        SaveData(False)
                    End If


                    'Select an adjacent node
                    If NodeToDelete.Index < (NodeToDelete.ParentNodesCollection.Count - 1) Then
                        NodeToDelete.ParentNodesCollection(NodeToDelete.Index + 1).Selected = True
                    ElseIf NodeToDelete.Index > 0 Then
                        NodeToDelete.ParentNodesCollection(NodeToDelete.Index - 1).Selected = True
                    Else
                        NodeToDelete.Parent.Selected = True
                    End If

                    ' The node is removed only after another node is selected, then
                    ' TreeSelectionsChanged updates ActiveJob and the tabs for that new selection.
                    NodeToDelete.Remove()

                    TreeSelectionsChanged()
                End If

                DeleteErrorLog(JobID)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Job nodes go to DeleteJob. A category is deleted only when no job row has its CategoryID,
    ''' after which the tree is rebuilt and the toolbar refreshed.
    ''' </summary>
    Public Sub DeleteItem()
        If TreeView1.SelectedNodes(0) IsNot Nothing Then
            If IsJobNode(TreeView1.SelectedNodes(0)) Then
                DeleteJob()
            Else
                If MsgBox("Are you sure you want to delete the selected category?", vbQuestion + vbYesNo, "Delete Job") = vbYes Then
                    If AppDataSet.Jobs.Select("CategoryID=" & GetCategoryIDFromNode(TreeView1.SelectedNodes(0))).Length = 0 Then
                        AppDataSet.JobCategories.Select("CategoryID=" & GetCategoryIDFromNode(TreeView1.SelectedNodes(0)))(0).Delete()
                        SyncTreeNodes()
                        RefreshFormState()
                    Else
                        MsgBox("Cannot delete a category that contains jobs, move the jobs first", vbExclamation, "Delete")
                    End If
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Returns True only when the wizard for the job's type closes with OK. Pending edits are saved
    ''' before the wizard opens, and a cancel rolls back the whole dataset with RejectChanges.
    ''' Editing is refused while the job has any row in JobMonitor.Progress, which includes running,
    ''' pending and previewing states.
    ''' </summary>
    Public Function EditJob() As Boolean
        EditJob = False

        If TreeView1.SelectedNodes.Count > 0 Then
            If IsJobNode(TreeView1.SelectedNodes(0)) Then
                SaveData(False)
                Dim JobRow As DataDataSet.JobsRow = GetSelectedJob()

                'only allow editing when the job isnt being processed
                If JobMonitor.Progress.Select("JobID=" & JobRow.JobID).Length = 0 Then

                    Dim JobView As New DataView(AppDataSet.Jobs, "JobID=" & JobRow.JobID, "", DataViewRowState.CurrentRows)

                    If JobView.Count > 0 Then


                        Dim Result As DialogResult
                        ' For a JobType other than these two, Result keeps its default of None and
                        ' is treated like a cancel.
                        Select Case CType(JobRow.JobType, JobType)
                            Case JobType.ExportData
                                Dim f As New JobWizard(JobRow.JobID, True, JobRow.CategoryID)
                                Result = f.ShowDialog(Me)
                                f.Close()
                                f.Dispose()

                            Case JobType.PublishProductImages
                                Dim f As New JobWizardImages(JobRow.JobID, True, JobRow.CategoryID)
                                Result = f.ShowDialog(Me)
                                f.Close()
                                f.Dispose()
                        End Select

                        If Result = Windows.Forms.DialogResult.OK Then
                            If AppDataSet.HasChanges Then
                                SaveData(False)
                            End If
                            EditJob = True
                            ' Re-syncs with the selected key so the edited job stays selected
                            ' after the rebuild.
                            SyncTreeNodes(TreeView1.SelectedNodes(0).Key)
                        Else
                            AppDataSet.RejectChanges()
                        End If
                    End If
                Else
                    MsgBox("you cannot edit a job while it is currently exporting", vbExclamation, "Edit Job")
                End If
            End If
        End If

    End Function

#Region "New Item"

    ''' <summary>
    ''' Adds a blank job row first so the NewJob dialog can work on its JobID. OK keeps it; cancel
    ''' discards it, together with any other unsaved edits, through RejectChanges. The category
    ''' comes from the selection: a selected category, or the parent of a selected job, otherwise 0.
    ''' </summary>
    Public Sub NewJob()
        SaveData(False)

        'Add New Job"
        Dim JobRow As DataRow = AppDataSet.Jobs.NewRow()
        AppDataSet.Jobs.Rows.Add(JobRow)

        Dim CatID As Integer = 0
        If TreeView1.SelectedNodes.Count > 0 Then
            Select Case TreeView1.SelectedNodes(0).Level
                Case 0
                    If IsCategoryNode(TreeView1.SelectedNodes(0)) Then
                        CatID = GetCategoryIDFromNode(TreeView1.SelectedNodes(0))
                    End If

                Case 1
                    CatID = GetCategoryIDFromNode(TreeView1.SelectedNodes(0).Parent)
            End Select
        End If

        ' JobRow("JobID") is read as Object and converted to the dialog's parameter type.
        Dim f As New NewJob(JobRow("JobID"), CatID)

        f.ShowDialog(Me)

        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            If AppDataSet.HasChanges Then
                SaveData(False)

                SyncTreeNodes("Job_" & JobRow("JobID"))
            End If
        Else
            AppDataSet.RejectChanges()
        End If

        f.Close()
        f.Dispose()

    End Sub

#End Region

#Region "ShowAbout, Preferences"

    Private Sub ShowAbout()
        Dim f As New AboutBox1

        f.ShowDialog(Me)

        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Settings are saved before the dialog opens, so Reload on cancel returns exactly to the state
    ''' on entry and drops whatever the dialog changed. GotoTab is the key of a tab to open on.
    ''' </summary>
    Private Sub ShowPreferences(ByVal Optional GotoTab As String = Nothing)
        My.Settings.Save()

        Dim f As New Preferences()

        If GotoTab IsNot Nothing Then
            f.TabControl1.SelectedTab = f.TabControl1.Tabs(GotoTab)
        End If

        f.ShowDialog(Me)

        If f.DialogResult = Windows.Forms.DialogResult.OK Then
            My.Settings.Save()
        Else
            My.Settings.Reload()
        End If

        f.Close()
        f.Dispose()

    End Sub

#End Region

#Region "Retrieve the selected Sage Menu Item"
    ''' <summary>
    ''' Returns the job row for the selected node, or Nothing when nothing is selected or the
    ''' selection is a category.
    ''' </summary>
    Public Function GetSelectedJob() As DataDataSet.JobsRow
        If TreeView1.SelectedNodes.Count > 0 Then
            If IsJobNode(TreeView1.SelectedNodes(0)) Then
                Return CType(AppDataSet.Jobs.Select("JobID=" & GetJobIDFromNode(TreeView1.SelectedNodes(0)))(0), DataDataSet.JobsRow)
            End If
        End If

        Return Nothing

    End Function

#End Region

#Region "Other Form Functions"
    Private Sub OpenHelpContents()
        ' The help file is expected next to the executable.
        Help.ShowHelp(Me, Application.StartupPath & "\help.chm")
    End Sub
#End Region

#Region "Handle Toolbar ToolClick events to launch the appropriate menu item function"

    ''' <summary>
    ''' Every toolbar command arrives here by tool key. The three connection editors below follow
    ''' the save, dialog, then save-or-reject order, and on cancel they reject only their own table.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "CheckForUpdates"
                CheckForUpdates()

            Case "NewJob"
                NewJob()

            Case "EditJob"
                EditJob()

            Case "Delete"
                DeleteItem()


            Case "Exit"
                Application.Exit()


            Case "Preferences"
                ShowPreferences()

            Case "Contents"
                OpenHelpContents()

            Case "About"
                ShowAbout()

            Case "SageExporterOnline"
                ' Process.Start with a URL opens it through the shell in the default browser.
                System.Diagnostics.Process.Start(My.Settings.ProductWebSiteURL)

            Case "TransferLicense"
                TransferLicense()

            Case "SageConnections"
                SaveData(False)

                Dim f As New SageConnections()

                If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    SaveData(False)
                Else
                    AppDataSet.SageConnections.RejectChanges()
                End If

                f.Close()
                f.Dispose()


            Case "DatabaseConnections"
                SaveData(False)

                Dim f As New DatabaseConnections()

                If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    SaveData(False)
                Else
                    AppDataSet.DatabaseConnections.RejectChanges()
                End If

                f.Close()
                f.Dispose()

            Case "FTPServers"
                SaveData(False)

                Dim f As New FTPServers()

                If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    SaveData(False)
                Else
                    AppDataSet.FTPServers.RejectChanges()
                End If

                f.Close()
                f.Dispose()

            Case "JobCategories"
                EditJobCategories()

            Case "Backup"
                ' Saves first so the backed-up data file includes every pending edit.
                SaveData(False)
                Backup()

            Case "Restore"
                Restore()

            Case "ExportAll"
                ' Exports every job that sits under an existing category, in tree order:
                ' categories by name, then jobs by SortOrder.
                For Each CategoryRow As DataDataSet.JobCategoriesRow In AppDataSet.JobCategories.Select("", "CategoryName")
                    For Each Job As DataDataSet.JobsRow In AppDataSet.Jobs.Select("CategoryID=" & CategoryRow.CategoryID, "SortOrder")
                        Export(Job, Me)
                    Next
                Next

            Case "Export"
                If TreeView1.SelectedNodes.Count > 0 Then
                    If IsJobNode(TreeView1.SelectedNodes(0)) Then
                        Dim Job As DataDataSet.JobsRow = GetSelectedJob()
                        If Not Job Is Nothing Then
                            Export(Job, Me)
                        End If
                    Else
                        ' With a category selected, every job in it is exported in SortOrder.
                        For Each Job As DataDataSet.JobsRow In AppDataSet.Jobs.Select("CategoryID=" & TreeView1.SelectedNodes(0).Key.Replace("Cat_", ""), "SortOrder")
                            Export(Job, Me)
                        Next
                    End If
                End If

            Case "CopyJob"
                If TreeView1.SelectedNodes.Count > 0 Then
                    If IsJobNode(TreeView1.SelectedNodes(0)) Then
                        ' Copying from AppDataSet itself places the duplicate in the same category
                        ' with a unique name.
                        CopyJob(AppDataSet, GetJobFromTreeNode(TreeView1.SelectedNodes(0)).JobID)
                    End If
                End If

            Case "Rename"
                If TreeView1.SelectedNodes.Count > 0 Then
                    TreeView1.ActiveNode = TreeView1.SelectedNodes(0)
                    ' Label editing is switched on only for this edit; AfterLabelEdit switches it
                    ' off again.
                    TreeView1.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True
                    TreeView1.PerformAction(Infragistics.Win.UltraWinTree.UltraTreeAction.BeginLabelEdit, False, False)
                End If

            Case "Scheduler"

                Dim Sc As New GarnoRa.Scheduler
                Sc.TreeJobs.Nodes = TreeView1.Nodes
                Sc.ShowDialog(Me)
                Sc.Close()
                Sc.Dispose()

            ' Writes a .sejob file from a full copy of AppDataSet in which every other job row is
            ' deleted and the lookup tables are removed. The live dataset is never altered.
            Case "ExportJob"
                If TreeView1.SelectedNodes.Count > 0 Then
                    If IsJobNode(TreeView1.SelectedNodes(0)) Then
                        Dim JobRow As DataDataSet.JobsRow = GetJobFromTreeNode(TreeView1.SelectedNodes(0))

                        SaveFileDialogBackup.FileName = JobRow.JobName & ".sejob"
                        SaveFileDialogBackup.Filter = "Job Files(*.sejob)|*.sejob"
                        If SaveFileDialogBackup.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                            Dim JobData As DataDataSet = AppDataSet.Copy()

                            For Each datRow As DataDataSet.JobsRow In JobData.Jobs.Rows
                                If datRow.JobID <> JobRow.JobID Then
                                    datRow.Delete()
                                Else
                                    'To make it easier for the user import, we will clear some connection details such as database and categroies
                                    datRow("CategoryID") = AppDataSet.Jobs.Columns("CategoryID").DefaultValue
                                    datRow("DbConnectionID") = AppDataSet.Jobs.Columns("DbConnectionID").DefaultValue
                                    datRow("SageConnectionID") = AppDataSet.Jobs.Columns("SageConnectionID").DefaultValue
                                    datRow("FTPConnectionID") = AppDataSet.Jobs.Columns("FTPConnectionID").DefaultValue

                                End If
                            Next

                            ' The relation must be removed before its table, because a DataSet
                            ' refuses to remove a table that still takes part in a relation.
                            JobData.Relations.Remove("JobCategories_Jobs")
                            JobData.Tables.Remove("JobCategories")
                            JobData.Tables.Remove("DatabaseConnections")
                            JobData.Tables.Remove("SageConnections")
                            JobData.Tables.Remove("FTPServers")
                            ' AcceptChanges commits the deletions and the reset IDs before the
                            ' copy is written as XML.
                            JobData.AcceptChanges()

                            JobData.WriteXml(SaveFileDialogBackup.FileName)
                            JobData.Dispose()
                        End If
                    End If
                End If

            Case "ImportJob"
                ImportJob()

            Case "SampleFiles"
                ' Opens the Sample Files folder beside the executable in the shell.
                System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "Sample Files"))
        End Select
    End Sub
#End Region

#Region "ImportJob, Backup, Restore, TransferLicense"

    ''' <summary>
    ''' Lets several .sejob files be picked and puts all of them in one category. The category comes
    ''' from the selected category or the parent of the selected job; with nothing selected, a
    ''' category named "Imported" is found or created.
    ''' </summary>
    Public Sub ImportJob()
        OpenFileDialogRestore.Filter = "Job Files(*.sejob)|*.sejob"
        OpenFileDialogRestore.Multiselect = True

        If OpenFileDialogRestore.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Dim CategoryID As Integer = 0
            'Find the imported category or create it"
            If TreeView1.SelectedNodes.Count > 0 Then
                Select Case TreeView1.SelectedNodes(0).Level
                    Case 0
                        If IsCategoryNode(TreeView1.SelectedNodes(0)) Then
                            CategoryID = GetCategoryIDFromNode(TreeView1.SelectedNodes(0))
                        End If
                    Case 1
                        CategoryID = GetCategoryIDFromNode(TreeView1.SelectedNodes(0).Parent)
                End Select
            Else

                If AppDataSet.JobCategories.Rows.Count > 0 Then
                    Dim ExistingCategories As DataDataSet.JobCategoriesRow() = AppDataSet.JobCategories.Select("CategoryName='Imported'")
                    If ExistingCategories.Length > 0 Then
                        CategoryID = ExistingCategories(0).CategoryID
                    Else
                        Dim NewCategroy As DataDataSet.JobCategoriesRow = AppDataSet.JobCategories.NewJobCategoriesRow
                        NewCategroy.CategoryName = "Imported"
                        AppDataSet.JobCategories.AddJobCategoriesRow(NewCategroy)
                        CategoryID = NewCategroy.CategoryID
                    End If
                Else
                    Dim NewCategroy As DataDataSet.JobCategoriesRow = AppDataSet.JobCategories.NewJobCategoriesRow
                    NewCategroy.CategoryName = "Imported"
                    AppDataSet.JobCategories.AddJobCategoriesRow(NewCategroy)
                    CategoryID = NewCategroy.CategoryID
                End If
            End If


            For Each FileName As String In OpenFileDialogRestore.FileNames
                ImportJob(FileName, CategoryID)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Reads a .sejob file into a fresh DataDataSet, takes its first job row and sets its category.
    ''' When exactly one connection exists in AppDataSet, the job gets that connection; with zero or
    ''' several, it gets the column default. CopyJob then copies the job and its children into
    ''' AppDataSet under new IDs and a unique name.
    ''' </summary>
    Public Sub ImportJob(ByVal FileName As String, ByVal CategoryID As Integer)
        Dim JobData As New DataDataSet
        JobData.ReadXml(FileName)

        Dim JobRow As DataDataSet.JobsRow = CType(JobData.Jobs.Rows(0), DataDataSet.JobsRow)
        JobRow.CategoryID = CategoryID

        If AppDataSet.SageConnections.Rows.Count = 1 Then
            JobRow.SageConnectionID = CType(AppDataSet.SageConnections.Rows(0), DataDataSet.SageConnectionsRow).SageConnectionID
        Else
            JobRow("SageConnectionID") = AppDataSet.Jobs.Columns("SageConnectionID").DefaultValue
        End If

        CopyJob(JobData, JobRow.JobID)

    End Sub


    ''' <summary>
    ''' Remembers the selected key so the same node is selected again after the tree is rebuilt. On
    ''' cancel only JobCategories edits are rejected.
    ''' </summary>
    Public Sub EditJobCategories()
        SaveData(False)

        Dim CurSelectedKey As String = ""

        If TreeView1.SelectedNodes.Count > 0 Then
            CurSelectedKey = TreeView1.SelectedNodes(0).Key
        End If

        Dim f As New JobCategories()

        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SaveData(False)
            SyncTreeNodes(CurSelectedKey)
        Else
            AppDataSet.JobCategories.RejectChanges()
        End If

        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Deep-copies one job from SourceData, which is either AppDataSet itself or a dataset read
    ''' from a file, into AppDataSet. It copies the job, its table mappings with their field
    ''' mappings, filters and custom fields, its image thumbnails and its table relations. ID
    ''' columns are skipped so the new rows get their own IDs, and each copied child is pointed at
    ''' its new parent's ID.
    ''' </summary>
    Public Sub CopyJob(ByVal SourceData As DataDataSet, ByVal JobIDToCopy As Integer)
        Dim jobRow As DataDataSet.JobsRow = CType(SourceData.Jobs.Select("JobID=" & JobIDToCopy)(0), DataDataSet.JobsRow)

        If Not jobRow Is Nothing Then
            Dim NewJobRow = AppDataSet.Jobs.NewJobsRow

            ' Columns are copied by AppDataSet's column list, so SourceData must have every one of
            ' them.
            For Each column As DataColumn In AppDataSet.Jobs.Columns
                If column.ColumnName <> "JobID" Then

                    NewJobRow(column.ColumnName) = jobRow(column.ColumnName)
                End If
            Next

            ' The name is made unique across all jobs, not per category. If "Stock" exists, the
            ' copy tries "Stock (2)", then "Stock (3)", and so on; a free name is used as it is.
            Dim CopyCounter As Integer = 1
            Dim NewJobName As String = jobRow.JobName
            While CType(AppDataSet.Jobs.Compute("COUNT(JobName)", "JobName='" & NewJobName.Replace("'", "''") & "'"), Integer) > 0
                CopyCounter += 1
                NewJobName = jobRow.JobName & " (" & CopyCounter & ")"
            End While

            NewJobRow.JobName = NewJobName

            ' A copy starts with the default last-export value and no errors. Its SortOrder is the
            ' job count before adding, which places it after the existing jobs until SyncTreeNodes
            ' renumbers them.
            NewJobRow.LastExported = AppDataSet.Jobs.Columns("LastExported").DefaultValue
            NewJobRow.LastRunErrorCount = 0
            NewJobRow.SortOrder = AppDataSet.Jobs.Rows.Count

            AppDataSet.Jobs.AddJobsRow(NewJobRow)

            For Each TableMappingRow As DataDataSet.TableMappingRow In jobRow.GetChildRows("FK_Jobs_TableMapping")
                Dim NewTableMappingRow As DataDataSet.TableMappingRow = AppDataSet.TableMapping.NewTableMappingRow

                For Each Column As DataColumn In AppDataSet.TableMapping.Columns
                    If Column.ColumnName <> "TableMappingID" Then
                        NewTableMappingRow(Column.ColumnName) = TableMappingRow(Column.ColumnName)
                    End If
                Next

                ' The copied mapping is pointed at the new job; the copied children below are
                ' pointed at this mapping's new ID, which they read after it is added.
                NewTableMappingRow.JobID = NewJobRow.JobID

                AppDataSet.TableMapping.AddTableMappingRow(NewTableMappingRow)

                'Add Field Mappings 
                For Each FieldMappingRow As DataDataSet.FieldMappingRow In TableMappingRow.GetChildRows("FK_TableMapping_FieldMapping")
                    Dim NewFieldMappingRow As DataDataSet.FieldMappingRow = AppDataSet.FieldMapping.NewFieldMappingRow

                    For Each Column As DataColumn In AppDataSet.FieldMapping.Columns
                        If Column.ColumnName <> "FieldMappingID" Then
                            NewFieldMappingRow(Column.ColumnName) = FieldMappingRow(Column.ColumnName)
                        End If
                    Next

                    NewFieldMappingRow.TableMappingID = NewTableMappingRow.TableMappingID

                    AppDataSet.FieldMapping.AddFieldMappingRow(NewFieldMappingRow)
                Next

                'Add Data Filters
                For Each DataFiltersRow As DataDataSet.DataFiltersRow In TableMappingRow.GetChildRows("FK_TableMapping_DataFilters")
                    Dim NewDataFiltersRow As DataDataSet.DataFiltersRow = AppDataSet.DataFilters.NewDataFiltersRow

                    For Each Column As DataColumn In AppDataSet.DataFilters.Columns

                        NewDataFiltersRow(Column.ColumnName) = DataFiltersRow(Column.ColumnName)

                    Next

                    NewDataFiltersRow.TableMappingID = NewTableMappingRow.TableMappingID

                    AppDataSet.DataFilters.AddDataFiltersRow(NewDataFiltersRow)
                Next

                'Add Custom Fields
                For Each CustomFieldRow As DataDataSet.CustomFieldsRow In TableMappingRow.GetChildRows("FK_TableMapping_CustomFields")
                    Dim NewCustomFieldRow As DataDataSet.CustomFieldsRow = AppDataSet.CustomFields.NewCustomFieldsRow

                    For Each Column As DataColumn In AppDataSet.CustomFields.Columns
                        If Column.ColumnName <> "CustomFieldID" Then
                            NewCustomFieldRow(Column.ColumnName) = CustomFieldRow(Column.ColumnName)
                        End If
                    Next

                    NewCustomFieldRow.TableMappingID = NewTableMappingRow.TableMappingID

                    AppDataSet.CustomFields.AddCustomFieldsRow(NewCustomFieldRow)
                Next
            Next

            For Each ThumbnailsRow As DataDataSet.ImageThumbnailsRow In jobRow.GetChildRows("FK_Jobs_ImageThumbnails")
                Dim NewThumbnailsRow As DataDataSet.ImageThumbnailsRow = AppDataSet.ImageThumbnails.NewImageThumbnailsRow

                For Each Column As DataColumn In AppDataSet.ImageThumbnails.Columns
                    If Column.ColumnName <> "ThumbID" Then
                        NewThumbnailsRow(Column.ColumnName) = ThumbnailsRow(Column.ColumnName)
                    End If
                Next

                NewThumbnailsRow.JobID = NewJobRow.JobID

                AppDataSet.ImageThumbnails.AddImageThumbnailsRow(NewThumbnailsRow)
            Next

            'Add Table Relations
            For Each TableRelationsRow As DataDataSet.TableRelationsRow In jobRow.GetChildRows("FK_Jobs_TableRelations")
                Dim NewTableRelationsRow As DataDataSet.TableRelationsRow = AppDataSet.TableRelations.NewTableRelationsRow

                For Each Column As DataColumn In AppDataSet.TableRelations.Columns
                    If Column.ColumnName <> "ID" Then
                        NewTableRelationsRow(Column.ColumnName) = TableRelationsRow(Column.ColumnName)
                    End If
                Next

                NewTableRelationsRow.JobID = NewJobRow.JobID

                AppDataSet.TableRelations.AddTableRelationsRow(NewTableRelationsRow)
            Next

            ' One save covers every copied row, then the tree is rebuilt and the new job selected.
            SaveData(False)
            SyncTreeNodes("Job_" & NewJobRow.JobID)

        End If
    End Sub

    ''' <summary>
    ''' Zips the single data file at DataFilePath into the chosen .bak file; if the write fails, the
    ''' zip library's error text is shown.
    ''' </summary>
    Private Sub Backup()
        SaveFileDialogBackup.Filter = "Backup Files (*.bak)|*.bak"
        SaveFileDialogBackup.FileName = ""

        If SaveFileDialogBackup.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim zip As New Chilkat.Zip()
            zip.UnlockComponent("CHILKAT_UNLOCK_CODE")

            zip.AppendOneFileOrDir(My.Settings.DataFilePath, False)
            zip.FileName = SaveFileDialogBackup.FileName

            If zip.WriteZipAndClose() = False Then
                MsgBox(zip.LastErrorText)
            End If

            zip.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the .bak as a zip and extracts entries to the temp folder one at a time, up to the
    ''' first file entry that extracts successfully. That file is copied over DataFilePath whatever
    ''' its name, deleted from temp, and the dataset is cleared and reloaded from it; the loop then
    ''' stops, so later entries are ignored.
    ''' </summary>
    Private Sub Restore()
        OpenFileDialogRestore.Filter = "Backup Files (*.bak)|*.bak"
        OpenFileDialogRestore.Multiselect = False

        If OpenFileDialogRestore.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim zip As New Chilkat.Zip()
            zip.UnlockComponent("CHILKAT_UNLOCK_CODE")
            zip.OpenZip(OpenFileDialogRestore.FileName)

            Dim i As Int64 = 0
            ' Entries are indexed from 0 to NumEntries - 1, so an empty archive runs no iterations
            ' and changes nothing.
            Do While (i <= (zip.NumEntries - 1))
                Dim entry As Chilkat.ZipEntry
                entry = zip.GetEntryByIndex(i)
                If Not entry.IsDirectory Then
                    entry.Extract(IO.Path.GetTempPath())


                    Dim DatFile As String = IO.Path.Combine(IO.Path.GetTempPath(), entry.FileName)
                    If My.Computer.FileSystem.FileExists(DatFile) Then
                        ' True overwrites the current data file.
                        File.Copy(DatFile, My.Settings.DataFilePath, True)
                        File.Delete(DatFile)


                        'Rebind the data
                        AppDataSet.Clear()
                        LoadData()

                        TreeView1.Nodes.Clear()

                        For Each drv As DataRow In AppDataSet.Jobs.Rows
                            SyncTreeNodes()
                        Next

                        'Set Forms current state
                        RefreshFormState()

                        Exit Do

                    End If
                End If
                i = i + 1
            Loop

            zip.CloseZip()
            zip.Dispose()


        End If

    End Sub

    ''' <summary>
    ''' After a licence transfer that ends with OK, the application exits.
    ''' </summary>
    Public Sub TransferLicense()
        Dim f As New TransferLicense

        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Application.Exit()
            Exit Sub
        End If

        f.Close()
        f.Dispose()
    End Sub

#End Region

#Region "Cancel"
    Private Sub UltraButton1_Click(sender As Object, e As EventArgs)
        CancelTask = True
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' The Delete key deletes the selected item only when no label edit is in progress, so pressing
    ''' Delete inside the rename box only edits the text.
    ''' </summary>
    Private Sub TreeView1_KeyUp(sender As Object, e As KeyEventArgs) Handles TreeView1.KeyUp
        If TreeView1.SelectedNodes.Count > 0 Then
            If TreeView1.SelectedNodes(0).IsEditing = False Then
                If e.KeyCode = Keys.Delete Then
                    DeleteItem()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Export Progress and Error Handling"
    ''' <summary>
    ''' Delegate types used with Me.Invoke to run the handlers below on the UI thread; each matches
    ''' the signature of the method it wraps.
    ''' </summary>
    Private Delegate Sub ShowProgressInvoker(ByVal sender As Object, ByVal e As Exporters.ExportBeginEventArgs)
    Private Delegate Sub HideProgressInvoker(ByVal sender As Object, ByVal e As Exporters.ExportCompleteEventArgs)
    Private Delegate Sub ShowErrorInvoker(ByVal sender As Object, ByVal e As Exporters.ExportErrorEventArgs)
    Private Delegate Sub ShowPageResponseInvoker(ByVal sender As Object, ByVal e As Exporters.ShowPageResponseEventArgs)
    Private Delegate Sub ShowHttpErrorFormInvoker(ByVal Html As String, ByVal StatusText As String, ByVal StatusCode As Integer)

    ''' <summary>
    ''' Shows and selects the Progress tab the first time an export begins; later begin events leave
    ''' the selected tab alone.
    ''' </summary>
    Friend Sub ShowProgress(ByVal sender As System.Object, ByVal e As Exporters.ExportBeginEventArgs)
        If UltraTabControl1.Tabs("Progress").Visible = False Then
            UltraTabControl1.Tabs("Progress").Visible = True
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs("Progress")
        End If
    End Sub

    ''' <summary>
    ''' ExportBegin, ExportComplete, ExportError, ShowPageResponse and ShowHttpError can be called
    ''' from any thread. Each forwards to its UI method through Invoke, which waits until that
    ''' method has finished.
    ''' </summary>
    Friend Sub ExportBegin(ByVal sender As Object, ByVal e As Exporters.ExportBeginEventArgs)
        Me.Invoke(New ShowProgressInvoker(AddressOf ShowProgress), sender, e)
    End Sub

    ''' <summary>
    ''' The Progress tab is hidden only once no progress rows remain, so with several jobs running
    ''' it stays until the last one finishes. The page is re-rendered only when the finished job is
    ''' the active row instance, and the node colour follows the new error count.
    ''' </summary>
    Friend Sub HideProgress(ByVal sender As System.Object, ByVal e As Exporters.ExportCompleteEventArgs)
        If JobMonitor.Progress.Rows.Count = 0 Then

            UltraTabControl1.Tabs("Progress").Visible = False
        End If

        If e.Job Is ActiveJob Then
            DisplayJobDetails(ActiveJob)
        End If

        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeView1.GetNodeByKey("Job_" & e.Job.JobID)

        If Node IsNot Nothing Then
            If e.Job.LastRunErrorCount > 0 Then
                Node.Override.NodeAppearance.ForeColor = Color.Red
            Else
                Node.Override.NodeAppearance.ForeColor = Nothing
            End If
        End If

    End Sub

    Friend Sub ExportComplete(ByVal sender As Object, ByVal e As Exporters.ExportCompleteEventArgs)
        Me.Invoke(New HideProgressInvoker(AddressOf HideProgress), sender, e)
    End Sub

    Friend Sub ShowError(ByVal sender As Object, ByVal e As Exporters.ExportErrorEventArgs)
        ' HTML error details are shown in a browser-based viewer; anything else is shown as plain
        ' text.
        If e.ErrorDetails.IsHtml Then
            Dim f As New HtmlErrorViewer
            f.Text = e.ErrorDetails.ErrorTitle
            f.WebBrowser1.DocumentText = e.ErrorDetails.ErrorMessage

            f.ShowDialog(Me)

            f.Close()
            f.Dispose()

        Else
            Dim f As New ErrorViewer

            ' With an exception, its message, the export data and the stack trace are shown;
            ' without one, the reported title, message and stack trace are used.
            If e.Exception IsNot Nothing Then
                f.Text = e.Exception.Message
                f.TextBox1.Text = e.Exception.Message & vbCrLf & vbCrLf & e.ErrorDetails.ExportData & vbCrLf & vbCrLf & e.Exception.StackTrace
            Else
                f.Text = e.ErrorDetails.ErrorTitle
                f.TextBox1.Text = e.ErrorDetails.ErrorMessage & vbCrLf & vbCrLf & e.ErrorDetails.StackTrace
            End If

            f.ShowDialog(Me)

            f.Close()
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Shown without a modal loop, so several responses can be open at once and the export that
    ''' raised the event is not blocked.
    ''' </summary>
    Friend Sub ShowHtmlResponse(ByVal sender As Object, ByVal e As Exporters.ShowPageResponseEventArgs)
        Dim f As New HtmlErrorViewer

        f.Text = "Http Response: " & e.Job.JobName
        f.UltraGroupBox2.Visible = False
        f.UltraGroupBox1.Text = f.Text
        f.WebBrowser1.DocumentText = e.Html
        f.Show(Me)
    End Sub

    Friend Sub ShowPageResponse(ByVal sender As Object, ByVal e As Exporters.ShowPageResponseEventArgs)
        Me.Invoke(New ShowPageResponseInvoker(AddressOf ShowHtmlResponse), sender, e)
    End Sub

    Friend Sub ExportError(ByVal sender As Object, ByVal e As Exporters.ExportErrorEventArgs)
        ' Errors that have Display set to False are dropped without any UI.
        If e.Display Then
            Me.Invoke(New ShowErrorInvoker(AddressOf ShowError), sender, e)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' A double-click on a job opens its editor; a double-click on a category does nothing here.
    ''' </summary>
    Private Sub TreeView1_DoubleClick(sender As Object, e As EventArgs) Handles TreeView1.DoubleClick
        If TreeView1.SelectedNodes.Count > 0 Then
            If IsJobNode(TreeView1.SelectedNodes(0)) = True Then
                EditJob()
            End If
        End If
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        ' Focus moves into the newly selected tab's page.
        UltraTabControl1.SelectedTab.TabPage.Focus()
    End Sub

    ''' <summary>
    ''' Cancelling only flags the Progress row behind the clicked grid row and relabels it under the
    ''' table lock. Once the grid re-initialises the row, InitializeRow disables the button for it.
    ''' </summary>
    Private Sub UltraGrid1_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "CancelJob"
                SyncLock JobMonitor.Progress
                    Dim ProgRow As JobStatus.ProgressRow = CType(CType(UltraGrid1.ActiveCell.Row.ListObject, DataRowView).Row, JobStatus.ProgressRow)
                    ProgRow.Cancel = True
                    ProgRow.Text = "Cancel Pending..."
                End SyncLock
                Application.DoEvents()
        End Select
    End Sub

#Region "Http Error or Page Response"
    ''' <summary>
    ''' Shown without a modal loop, like the page-response viewer, so an HTTP error does not hold
    ''' the calling export.
    ''' </summary>
    Public Sub ShowHttpErrorForm(ByVal Html As String, ByVal StatusText As String, ByVal StatusCode As Integer)
        Dim f As New HtmlErrorViewer
        f.WebBrowser1.DocumentText = Html
        f.Text = " HTTP Error (" & StatusCode & ") " & StatusText
        f.Show(Me)
    End Sub

    Friend Sub ShowHttpError(ByVal Html As String, ByVal StatusText As String, ByVal StatusCode As Integer)
        Me.Invoke(New ShowHttpErrorFormInvoker(AddressOf ShowHttpErrorForm), Html, StatusText, StatusCode)
    End Sub
#End Region

    Private Sub TreeView1_BeforeLabelEdit(sender As Object, e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles TreeView1.BeforeLabelEdit
        ' Captured before any edit, so a refused rename can put the exact old text back.
        OldLabelValue = e.TreeNode.Text
    End Sub

    ''' <summary>
    ''' Compares the trimmed new text with the old one; a name that is unchanged apart from
    ''' surrounding spaces only switches label editing off. A changed name must pass
    ''' ValidateTextForFileSystem and be unique among its siblings regardless of case, so renaming
    ''' to "stock" clashes with a sibling "Stock". Any failure shows a message and restores the old
    ''' text.
    ''' </summary>
    Private Sub TreeView1_AfterLabelEdit(sender As Object, e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles TreeView1.AfterLabelEdit
        If e.TreeNode.Text.Trim <> OldLabelValue Then
            If ValidateTextForFileSystem(e.TreeNode.Text) = False Then
                MsgBox("This name is invalid, it must be file system safe and cannot contain any of the following characters \/:*?""<>|", vbExclamation, "Rename")
                e.TreeNode.Text = OldLabelValue
                GoTo EndLabelEdit
            End If


            For Each Node As Infragistics.Win.UltraWinTree.UltraTreeNode In e.TreeNode.ParentNodesCollection
                If Node IsNot e.TreeNode Then
                    If Node.Text.ToUpper = e.TreeNode.Text.Trim.ToUpper Then
                        Select Case e.TreeNode.Level
                            Case 0
                                'Category
                                MsgBox("Category """ & e.TreeNode.Text & """ already exists", vbExclamation, "Rename")
                            Case 1
                                'JOb  in category
                                MsgBox("Category """ & e.TreeNode.Parent.Text & """ already contains a job called """ & e.TreeNode.Text & """", vbExclamation, "Rename")
                        End Select
                        e.TreeNode.Text = OldLabelValue
                        GoTo EndLabelEdit
                    End If
                End If
            Next

            'Name has changed, changed it in the database
            Select Case e.TreeNode.Level
                ' The node level decides what is renamed: level 0 updates the category row and
                ' level 1 the job row, in both cases with the trimmed text, followed by a save.
                Case 0
                    'Category
                    Dim Cat As DataDataSet.JobCategoriesRow = GetCategoryFromTreeNode(e.TreeNode)
                    Cat.CategoryName = e.TreeNode.Text.Trim()
                    SaveData(False)
                Case 1
                    'JOb  in category
                    Dim Job As DataDataSet.JobsRow = GetJobFromTreeNode(e.TreeNode)
                    Job.JobName = e.TreeNode.Text.Trim()
                    SaveData(False)
            End Select

        End If

' Every path ends here, switching label editing off again so a rename is only possible through the
' Rename tool.
EndLabelEdit:
        TreeView1.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False

    End Sub

    ''' <summary>
    ''' The Cancel button is disabled once a row's Cancel flag is set, so a job cannot be cancelled
    ''' twice.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If System.Convert.ToBoolean(e.Row.Cells("Cancel").Value) Then
            e.Row.Cells("CancelJob").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Else
            e.Row.Cells("CancelJob").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        End If
    End Sub
End Class
