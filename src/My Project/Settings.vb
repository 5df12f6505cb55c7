Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's Save writes a setting still at its default, never assigned, as an empty value.
        ' Assigning each value to itself first makes every one of them serialized.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
