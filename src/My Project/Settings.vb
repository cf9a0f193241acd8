Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a user setting still holding its default as an empty value; assigning each its own value keeps it.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                If p.Attributes.Contains(GetType(System.Configuration.UserScopedSettingAttribute)) Then Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
