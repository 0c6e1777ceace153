Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingChanging event is raised before a setting's value is changed.
    ' The PropertyChanged event is raised after a setting's value is changed.
    ' The SettingsLoaded event is raised after the setting values are loaded.
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes a setting that still holds its default as an empty value,
        ''' so the next start would read "" or Color.Empty instead of the default. Assigning every
        ''' value to itself before the save makes each one be written as it stands.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Setting As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                Setting.PropertyValue = Setting.PropertyValue
            Next
        End Sub

    End Class
End Namespace
