Namespace My

    ' Compiled into every part whose My.Settings is saved. Under Mono, Save writes each setting that
    ' still holds its default value back empty, and an empty number or size then fails on the next
    ' start; every value is set anew before it is saved.
    Partial Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
