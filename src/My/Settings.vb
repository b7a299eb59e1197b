Namespace My

    Partial Friend NotInheritable Class MySettings

        'Mono writes a setting that still holds its default as an empty value, which then reads back
        'empty on the next start. Setting each value to itself has it written as it is.
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Value As Configuration.SettingsPropertyValue In Me.PropertyValues
                Value.PropertyValue = Value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
