Namespace My

    'Diese Klasse ermöglicht die Behandlung bestimmter Ereignisse der Einstellungsklasse.
    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that still holds its default as an empty value; set again, each one keeps it.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
