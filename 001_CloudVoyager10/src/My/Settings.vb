Namespace My

    'Mono's settings provider writes a setting that was never read as an empty value, and does
    'not write a collection that was changed in place: each value is set again before it is saved.
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
