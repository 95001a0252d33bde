Namespace My

    ''' <summary>
    ''' The start: the licence is checked before anything else. Without one the program says so and
    ''' ends; with one it loads the jobs and connections, and the main form opens.
    ''' </summary>
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Applicense.ApplicationBuildNumber = My.Application.Info.Version.ToString
            If Applicense.Validate() Is Nothing Then
                MsgBox(My.Settings.AppTitle & " has no valid licence on this computer, so it cannot start.", MsgBoxStyle.Critical, "License")
                e.Cancel = True
                Return
            End If

            AppDataSet = New DataDataSet
            LoadData()
            CanConnectToSage = True
        End Sub

    End Class

End Namespace
