Namespace My

    ''' <summary>
    ''' The start: the licence is checked before anything else. Without one the program says so and
    ''' ends; with one the main form opens, or a scheduled run (/S:) exports without it. A data file
    ''' path that was never set gets its default place under the user's local application data.
    ''' </summary>
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Applicense.ApplicationBuildNumber = My.Application.Info.Version.ToString
            If Applicense.Validate() Is Nothing Then
                MsgBox(My.Settings.AppTitle & " has no valid licence on this computer, so it cannot start.", MsgBoxStyle.Critical, "License")
                e.Cancel = True
                Return
            End If

            If My.Settings.DataFilePath = "" Then
                My.Settings.DataFilePath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NorvaTor", "Sage Exporter", "Data.xml")
                ' Saved at once: the main window's first start upgrades the settings, which reloads them.
                My.Settings.Save()
            End If

            ' A scheduled run (/S:ALL or /S:<JobID>,<JobID>, as the Scheduler writes it) exports those
            ' jobs, or every job, without a window and ends. Export itself skips disabled jobs.
            If e.CommandLine.Count > 0 AndAlso e.CommandLine(0).StartsWith("/S:") Then
                LoadData()
                Dim JobIDs() As String = e.CommandLine(0).Substring(3).Split(","c)
                For Each Job As DataDataSet.JobsRow In AppDataSet.Jobs.Select("", "SortOrder")
                    If JobIDs.Contains("ALL") OrElse JobIDs.Contains(CStr(Job.JobID)) Then Export(Job, Nothing)
                Next
                e.Cancel = True
            End If
        End Sub

    End Class

End Namespace
