' Stand-in for the Windows Task Scheduler's task properties dialog (Edanmo.TaskScheduler's
' Task.ShowProperties): a plain dialog of the task's fields and of its first trigger.
Namespace Edanmo.TaskScheduler

    ''' <summary>
    ''' Shows a task's program, arguments and comment, and its first trigger's begin day and start
    ''' time, in a fixed dialog; OK copies the edited values back onto the task object, while the
    ''' account line is display only and a task with no triggers gets disabled date pickers and
    ''' untouched triggers.
    ''' </summary>
    Friend Class TaskProperties
        Inherits Form

        Private ReadOnly EditTask As Task
        Private ReadOnly TxtApplication As New TextBox
        Private ReadOnly TxtArguments As New TextBox
        Private ReadOnly TxtComment As New TextBox
        Private ReadOnly DtpBeginDay As New DateTimePicker With {.Format = DateTimePickerFormat.Short}
        Private ReadOnly DtpStartTime As New DateTimePicker With {.Format = DateTimePickerFormat.Time, .ShowUpDown = True}

        Public Sub New(ByVal EditTask As Task)
            Me.EditTask = EditTask
            Name = "TaskProperties"
            Text = EditTask.Name
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(440, 230)

            AddRow(0, "Task:", New Label With {.Text = EditTask.Name, .AutoSize = True})
            AddRow(1, "Run:", TxtApplication)
            AddRow(2, "Arguments:", TxtArguments)
            AddRow(3, "Run as:", New Label With {.Text = EditTask.GetAccountInfo, .AutoSize = True})
            AddRow(4, "Comment:", TxtComment)
            AddRow(5, "Daily from:", DtpBeginDay)
            AddRow(6, "At:", DtpStartTime)
            TxtApplication.Text = EditTask.ApplicationName
            TxtArguments.Text = EditTask.CommandLine
            TxtComment.Text = EditTask.Comment
            If EditTask.Triggers.Items.Count > 0 Then
                DtpBeginDay.Value = EditTask.Triggers.Items(0).BeginDay
                DtpStartTime.Value = EditTask.Triggers.Items(0).StartTime
            Else
                DtpBeginDay.Enabled = False
                DtpStartTime.Enabled = False
            End If

            Dim BtnOK As New Button With {.Name = "BtnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(272, 195), .Size = New Size(75, 23)}
            Dim BtnCancel As New Button With {.Name = "BtnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(353, 195), .Size = New Size(75, 23)}
            AddHandler BtnOK.Click, AddressOf BtnOK_Click
            Controls.AddRange(New Control() {BtnOK, BtnCancel})
            AcceptButton = BtnOK
            CancelButton = BtnCancel
        End Sub

        Private Sub AddRow(ByVal Row As Integer, ByVal Caption As String, ByVal Field As Control)
            Controls.Add(New Label With {.Text = Caption, .AutoSize = True, .Location = New Point(12, 15 + Row * 25)})
            Field.Location = New Point(100, 12 + Row * 25)
            If Not TypeOf Field Is Label Then Field.Width = 328
            Controls.Add(Field)
        End Sub

        Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
            EditTask.ApplicationName = TxtApplication.Text
            EditTask.CommandLine = TxtArguments.Text
            EditTask.Comment = TxtComment.Text
            If EditTask.Triggers.Items.Count > 0 Then
                EditTask.Triggers.Items(0).BeginDay = DtpBeginDay.Value.Date
                EditTask.Triggers.Items(0).StartTime = DtpStartTime.Value
            End If
        End Sub

    End Class

End Namespace
