Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a setting that still holds its default value as empty text; giving each such
        ''' setting its value first saves it as it is.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Configuration.SettingsPropertyValue In PropertyValues
                If value.UsingDefaultValue Then value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
