Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono's settings provider writes a setting that still holds its default as an empty value,
        ''' which the next start reads back as blank (the live settings would no longer prefill the
        ''' login); giving each setting its value again before the save writes it out.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each oValue As System.Configuration.SettingsPropertyValue In PropertyValues
                oValue.PropertyValue = oValue.PropertyValue
            Next
        End Sub
    End Class
End Namespace
