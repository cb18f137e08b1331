Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono writes a setting that was never assigned as an empty value, which then reads back
        ''' as blank instead of its default; assigning each value before saving writes it in full.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
