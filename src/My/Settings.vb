Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a real value only for settings that were assigned, and an
        ' empty one for those only read, so every setting is assigned its own value before saving.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
