Namespace My

    Partial Public NotInheritable Class MySettings

        ' Mono saves a setting that has not been read as an empty value, which the next start reads
        ' back as empty; each value given to itself is saved as it is.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each valor As System.Configuration.SettingsPropertyValue In PropertyValues
                valor.PropertyValue = valor.PropertyValue
            Next
        End Sub
    End Class
End Namespace
