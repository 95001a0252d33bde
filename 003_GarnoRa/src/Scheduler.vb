' Lists the scheduled tasks whose program is this executable and lets the user create, edit and
' remove them. It also picks the job codes each task passes on its command line, either "/S:ALL"
' or "/S:" followed by comma-separated codes taken from the tags of the checked leaf nodes in
' TreeJobs. Before any task is saved, the account from TxtUser and TxtPassword is set on it, and
' the OK button stores that account encrypted. While code changes check states, tree events are
' switched off and bSelecting is raised, so the handlers do not save the task again halfway
' through an update.
Imports Infragistics.Win.Misc
Imports Edanmo.TaskScheduler

Public Class Scheduler

    ''' <summary>
    ''' Every Task fetched from this collection by name is disposed once the handler has finished
    ''' with it.
    ''' </summary>
    Dim Tasks As New Edanmo.TaskScheduler.TaskCollection
    ''' <summary>
    ''' True while AfterSelect sets UltraOptionSet1 from a loaded task, so that ValueChanged neither
    ''' resets the checks nor saves the task.
    ''' </summary>
    Dim bSelecting As Boolean

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If My.Settings.SchedulerUser <> "" Then
            TxtUser.Text = My.Settings.SchedulerUser
        End If

        ' The stored password fills both boxes so that the match check in HasCredentials passes. It
        ' is kept encrypted for this Windows user; one saved before that is read as it stands.
        If My.Settings.SchedulerPass <> "" Then
            Dim Password As String = My.Settings.SchedulerPass
            Try
                Password = System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Password), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
            Catch ex As Exception
            End Try
            TxtPassword.Text = Password
            TxtConfirnPassword.Text = Password
        End If
        ' Hard Coded
        Dim AllTableNode As Infragistics.Win.UltraWinTree.UltraTreeNode = TreeJobs.Nodes.Add("ALL", "Jobs")
        AllTableNode.Tag = "ALL"
        AllTableNode.Override.NodeAppearance.Image = My.Resources.CopyFile
        AllTableNode.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox

        ' Counts down because Reposition takes each node out of the top-level collection, and
        ' indexes not yet visited stay valid; only the group level and its direct children get
        ' checkboxes.
        For x As Integer = (TreeJobs.Nodes.Count - 1) To 0 Step -1
            If TreeJobs.Nodes(x) IsNot AllTableNode Then
                TreeJobs.Nodes(x).Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
                Dim SubNodeEnum As Infragistics.Win.UltraWinTree.NodeEnumerator = TreeJobs.Nodes(x).Nodes.GetEnumerator
                While SubNodeEnum.MoveNext
                    SubNodeEnum.Current.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
                End While
                TreeJobs.Nodes(x).Reposition(AllTableNode.Nodes)
            End If
        Next

        ' Machine Name
        If My.Settings.SchedulerUser = "" Then TxtUser.Text = System.Environment.MachineName & "\" & System.Environment.UserName

        UltraTree1.Nodes.Clear()

        ' Only tasks whose application path starts with this executable's path, ignoring case, are
        ' shown; each Task is disposed whether it is listed or not.
        For Each sTaskName As String In Tasks
            Dim oListTask As Task = Tasks(sTaskName)
            If oListTask.ApplicationName.StartsWith(Application.ExecutablePath, StringComparison.OrdinalIgnoreCase) Then
                UltraTree1.Nodes.Add(sTaskName, sTaskName).Override.NodeAppearance.Image = My.Resources.SESchedule
            End If
            oListTask.Dispose()
        Next
        TreeJobs.ExpandAll(Infragistics.Win.UltraWinTree.ExpandAllType.Always)

        ' Enable/Disable
        UltraOptionSet1.Enabled = (UltraTree1.SelectedNodes.Count > 0)
        ' No task is selected yet, so both controls start disabled; the job tree is enabled only
        ' when option index 1 (pick jobs) is chosen.
        TreeJobs.Enabled = (UltraTree1.SelectedNodes.Count > 0 AndAlso UltraOptionSet1.CheckedIndex = 1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If HasCredentials() Then

            Dim sTaskName As String = Microsoft.VisualBasic.InputBox("Type the task name", "New Task", "New Task")
            If sTaskName.Trim <> "" Then
                'see if the task already exists
                Dim oTask As Task
                ' Item throws when no task has this name, and the empty Catch treats that as "name
                ' is free"; a task that is found is disposed and the name rejected.
                Try
                    oTask = Tasks.Item(sTaskName)
                    oTask.Dispose()
                    MsgBox("A task called """ & sTaskName & """ already exists, please choose a different name!", MsgBoxStyle.Exclamation, "Cannot Create Task")
                    Exit Sub
                Catch ex As Exception
                End Try

                Try
                    oTask = Tasks.Add(sTaskName, "Sage Exporter")

                    With oTask

                        .ApplicationName = Application.ExecutablePath
                        .Comment = "Sage Exporter Task"

                        Dim oTrigger As Trigger = .Triggers.Add

                        ' A daily trigger that starts now; no command line is set here, so the new
                        ' task has no "/S:" part until a job or option is chosen.
                        With oTrigger
                            .TriggerType = Trigger.Types.Daily
                            .BeginDay = Now()
                            .StartTime = Now()
                            ' daily, every day
                            .Flags = 0
                        End With

                        ' set the username and password
                        oTask.SetAccountInfo(TxtUser.Text, TxtPassword.Text)

                        ' save the task
                        Try
                            ' The task is saved before its properties dialog opens; a failure from
                            ' either is reported here and the node below is still added.
                            oTask.Save()
                            .ShowProperties()
                        Catch ex2 As Exception
                            MsgBox(ex2.Message, vbExclamation, "Error")
                        End Try

                    End With

                    Dim AddNode As Infragistics.Win.UltraWinTree.UltraTreeNode = UltraTree1.Nodes.Add(sTaskName, sTaskName)
                    AddNode.Override.NodeAppearance.Image = My.Resources.SESchedule
                    AddNode.Selected = True
                    AddNode.BringIntoView()
                Catch exSave As Exception
                    MsgBox(exSave.Message, vbExclamation, "Error")
                Finally
                    If oTask IsNot Nothing Then oTask.Dispose()
                End Try

            End If

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If UltraTree1.SelectedNodes.Count > 0 Then
            Dim snode As Infragistics.Win.UltraWinTree.UltraTreeNode = UltraTree1.SelectedNodes(0)
            ' Walks up to the top-level node, whose text is the task name used for removal.
            Do While Not IsNothing(snode.Parent)
                snode = snode.Parent
            Loop

            If MsgBox("Are you sure you want to remove """ & snode.Text & """?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Remove Task") = MsgBoxResult.Yes Then
                Tasks.Remove(snode.Text)
                snode.Remove()
            End If

        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        EditTask()
    End Sub

    ''' <summary>
    ''' Checks in a fixed order: user, then password, then the match. Emptiness is tested on trimmed
    ''' text but the match compares exact text, and a mismatch clears both boxes.
    ''' </summary>
    Function HasCredentials() As Boolean
        If TxtUser.Text.Trim = "" Then
            MsgBox("Please provide the windows machine\user details", MsgBoxStyle.Exclamation, "User Credentials")
            TxtUser.Focus()
            Return False
        ElseIf TxtPassword.Text.Trim = "" Then
            MsgBox("Please provide the user password", MsgBoxStyle.Exclamation, "User Credentials")
            TxtPassword.Focus()
            Return False
        ElseIf TxtPassword.Text <> TxtConfirnPassword.Text Then
            MsgBox("The passwords do not match", MsgBoxStyle.Exclamation, "User Credentials")
            TxtPassword.Text = ""
            TxtConfirnPassword.Text = ""
            TxtPassword.Focus()
            Return False
        End If

        Return True
    End Function
    Sub EditTask()

        If (UltraTree1.SelectedNodes.Count > 0) AndAlso HasCredentials() Then

            Dim snode As Infragistics.Win.UltraWinTree.UltraTreeNode = UltraTree1.SelectedNodes(0)
            Do While Not IsNothing(snode.Parent)
                snode = snode.Parent
            Loop

            Dim oTask As Task = Tasks.Item(snode.Text)

            ' The account is set before the dialog so that the later Save uses the credentials on
            ' the form.
            oTask.SetAccountInfo(TxtUser.Text, TxtPassword.Text)
            oTask.ShowProperties(Me)
            ' Read after the dialog so a rename made there shows in the list.
            snode.Text = oTask.Name ' If renamed

            Try
                oTask.Save()
            Catch ex2 As Exception
                MsgBox(ex2.Message, vbExclamation, "Error")
            End Try

            oTask.Dispose()
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' All three boxes must be non-empty; the confirm box is not compared here.
        If TxtUser.Text <> "" And TxtPassword.Text <> "" And TxtConfirnPassword.Text <> "" Then
            My.Settings.SchedulerUser = TxtUser.Text
            ' Protected for the current Windows user and stored as Base64, the form that
            ' Form1_Load unprotects.
            My.Settings.SchedulerPass = Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(TxtPassword.Text), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
            My.Settings.Save()
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub LstTasks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree1.DoubleClick
        If UltraTree1.SelectedNodes.Count > 0 Then
            EditTask()
        End If
    End Sub

    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect

        ' Switched off so the check changes below do not fire BeforeCheck (credential prompts) or
        ' AfterCheck (which would rebuild and save the command line).
        TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, False)

        UltraOptionSet1.Enabled = (UltraTree1.SelectedNodes.Count > 0)

        ' uncheck all the nodes
        TreeJobs.Nodes(0).CheckedState = CheckState.Unchecked
        ToggleNodes(TreeJobs.Nodes(0))

        If e.NewSelections.Count > 0 Then

            Dim snode As Infragistics.Win.UltraWinTree.UltraTreeNode = e.NewSelections(0)

            Dim oTask As Task = Tasks.Item(snode.Text)

            Dim JobCodes As New List(Of String)

            ' Get comand line arguments
            Dim lTablesStartPos As Integer = oTask.CommandLine.IndexOf("/S:")
            If lTablesStartPos > -1 Then
                lTablesStartPos = lTablesStartPos + 3
                Dim sJobs As String = oTask.CommandLine.Substring(lTablesStartPos)
                JobCodes.AddRange(sJobs.Split(","))

            End If

            ' ALL jobs
            If JobCodes.Contains("ALL") Then
                ' bSelecting makes ValueChanged skip its reset-and-save block while the option is
                ' set to match the stored task.
                bSelecting = True
                UltraOptionSet1.CheckedIndex = 0
                bSelecting = False
                TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, False)
                TreeJobs.Nodes(0).CheckedState = CheckState.Checked
                ToggleNodes(TreeJobs.Nodes(0))
            Else
                ' Tick to select nodes
                bSelecting = (lTablesStartPos > -1)
                UltraOptionSet1.CheckedIndex = 1
                bSelecting = False
                ' Only the second level (leaves under each group) carries job-code tags; group
                ' nodes stay unchecked from the reset above.
                Dim TableEnum As Infragistics.Win.UltraWinTree.NodeEnumerator = TreeJobs.Nodes(0).Nodes.GetEnumerator
                While TableEnum.MoveNext
                    Dim SubEnum As Infragistics.Win.UltraWinTree.NodeEnumerator = TableEnum.Current.Nodes.GetEnumerator
                    While SubEnum.MoveNext
                        With SubEnum.Current
                            If JobCodes.Contains(.Tag.ToString) Then
                                .CheckedState = CheckState.Checked
                                .Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            Else
                                .CheckedState = CheckState.Unchecked
                                .Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
                            End If
                        End With
                    End While
                End While

            End If

            ' Shows the account stored on the task in place of what was typed.
            TxtUser.Text = oTask.GetAccountInfo

            oTask.Dispose()
        End If

        TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, True)
        ' Same rule as at load: the job tree is enabled only with a selected task and option index
        ' 1.
        TreeJobs.Enabled = (UltraTree1.SelectedNodes.Count > 0 AndAlso UltraOptionSet1.CheckedIndex = 1)
    End Sub

    ''' <summary>
    ''' Copies the parent's check state to every descendant, recursively, and bolds checked nodes;
    ''' callers switch tree events off first so each child change does not fire AfterCheck.
    ''' </summary>
    Sub ToggleNodes(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        If ParentNode.CheckedState = CheckState.Checked Then
            ParentNode.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            ParentNode.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
        End If
        Dim oEnum As Infragistics.Win.UltraWinTree.NodeEnumerator = ParentNode.Nodes.GetEnumerator
        While (oEnum.MoveNext)
            Dim ChildNode As Infragistics.Win.UltraWinTree.UltraTreeNode = oEnum.Current
            ChildNode.CheckedState = ParentNode.CheckedState
            ToggleNodes(ChildNode)
        End While
    End Sub
    ''' <summary>
    ''' With option 0 the command line is "/S:ALL". Otherwise the tags of checked leaves are joined
    ''' in tree order; checked A1 and C3 give "/S:A1,C3", and none checked gives "/S:". The task is
    ''' saved either way.
    ''' </summary>
    Sub RefreshCommandLine(ByVal oTask As Task)
        ' Check the selected nodes and set that to the command line
        If UltraOptionSet1.CheckedIndex = 0 Then
            oTask.CommandLine = "/S:ALL"
        Else
            ' Rebuild the JobCode string
            Dim JobCodeList As New List(Of String)
            Dim TableEnum As Infragistics.Win.UltraWinTree.NodeEnumerator = TreeJobs.Nodes(0).Nodes.GetEnumerator
            While TableEnum.MoveNext
                Dim SubEnum As Infragistics.Win.UltraWinTree.NodeEnumerator = TableEnum.Current.Nodes.GetEnumerator
                While SubEnum.MoveNext
                    With SubEnum.Current
                        If .CheckedState = CheckState.Checked Then
                            JobCodeList.Add(.Tag.ToString)
                        End If
                    End With
                End While
            End While

            oTask.CommandLine = "/S:" & String.Join(",", JobCodeList.ToArray)
        End If

        Try
            oTask.Save()
        Catch ex2 As Exception
            MsgBox(ex2.Message, vbExclamation, "Error")
        End Try

    End Sub
    Private Sub TreeJobs_AfterCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles TreeJobs.AfterCheck
        ' Events stay off while ToggleNodes changes children, so this handler is not re-entered
        ' for each of them.
        TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, False)
        ToggleNodes(e.TreeNode)

        ' Rebuild the command line
        If UltraTree1.SelectedNodes.Count > 0 Then

            Dim sTaskname As String = UltraTree1.SelectedNodes(0).Text
            Dim oTask As Task = Tasks.Item(sTaskname)

            ' BeforeCheck already required valid credentials, so they are set on the task before
            ' RefreshCommandLine saves it.
            oTask.SetAccountInfo(TxtUser.Text, TxtPassword.Text)

            RefreshCommandLine(oTask)

            oTask.Dispose()
        End If

        TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, True)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://support.microsoft.com/default.aspx?scid=kb;%5BLN%5D;310715")
    End Sub

    Private Sub TreeJobs_BeforeCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCheckEventArgs) Handles TreeJobs.BeforeCheck

        ' Checking is refused with no task selected or when HasCredentials fails; HasCredentials
        ' shows its own message.
        If UltraTree1.SelectedNodes.Count = 0 OrElse Not HasCredentials() Then
            e.Cancel = True
        End If

    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        TreeJobs.Enabled = (UltraTree1.SelectedNodes.Count > 0 AndAlso UltraOptionSet1.CheckedIndex = 1)

        ' Runs only for a change made by the user (bSelecting false) with valid credentials.
        ' Option 0 checks every job and option 1 clears them all, so switching to 1 saves "/S:"
        ' until jobs are ticked.
        If UltraTree1.SelectedNodes.Count > 0 AndAlso Not bSelecting AndAlso HasCredentials() Then

            TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, False)

            If UltraOptionSet1.CheckedIndex = 0 Then
                ' Select all
                TreeJobs.Nodes(0).CheckedState = CheckState.Checked
            Else
                ' Unselect all
                TreeJobs.Nodes(0).CheckedState = CheckState.Unchecked
            End If
            ToggleNodes(TreeJobs.Nodes(0))

            ' Turned back on before the save; RefreshCommandLine reads only check states, so
            ' events are not needed off for it.
            TreeJobs.EventManager.SetEnabled(Infragistics.Win.UltraWinTree.EventGroups.AllEvents, True)

            Dim sTaskname As String = UltraTree1.SelectedNodes(0).Text
            Dim oTask As Task = Tasks.Item(sTaskname)
            oTask.SetAccountInfo(TxtUser.Text, TxtPassword.Text)

            RefreshCommandLine(oTask)

            oTask.Dispose()
        End If
    End Sub

End Class
