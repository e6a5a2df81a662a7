Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's Save writes every user setting not assigned since the start as empty, and it reads back
        ' empty afterwards: each setting is assigned its own value before the save.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub

    End Class

End Namespace
