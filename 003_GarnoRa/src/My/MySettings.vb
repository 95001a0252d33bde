Namespace My

    ''' <summary>
    ''' Mono's settings provider writes a setting that is still at its default as an empty value, so
    ''' the next Reload or start reads "" instead of the default (an empty LiveUpdateKey, for one).
    ''' Each such value is set to itself before a save, so that it is written as it is.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Setting As System.Configuration.SettingsProperty In Properties
                Dim Value As Object = Me(Setting.Name)
                If PropertyValues(Setting.Name).UsingDefaultValue Then PropertyValues(Setting.Name).PropertyValue = Value
            Next
        End Sub

    End Class

End Namespace
