Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's settings provider writes a user setting that holds its default, or that was not
        ' read in this run, as an empty value, which then reads back as "" (the font name, the
        ' live-test dictation address): each one is read and given its value before the save.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Properties
                If setting.Attributes.Contains(GetType(System.Configuration.UserScopedSettingAttribute)) Then Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
