Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a setting that still holds its default, never serialized, as an empty value,
        ''' and the next load reads "" for a String setting. Giving such a setting its default text
        ''' keeps the default in the saved file. On .NET every loaded setting already has its text.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each prop As Configuration.SettingsPropertyValue In PropertyValues
                If prop.SerializedValue Is Nothing Then prop.SerializedValue = prop.Property.DefaultValue
            Next
        End Sub

    End Class

End Namespace
