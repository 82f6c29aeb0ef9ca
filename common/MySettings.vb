Namespace My

    ' Compiled into every part whose My.Settings is saved. Under Mono, Save writes each setting that
    ' still holds its default value back empty, and an empty number or size then fails on the next
    ' start; every value is set anew before it is saved. Mono's provider also reads a text setting
    ' back trimmed; each is taken again, as saved, from the provider's file.
    Partial Class MySettings

        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            Dim provider As Type = Type.GetType("System.Configuration.CustomizableFileSettingsProvider, System")
            Dim file As String = CStr(provider?.GetProperty("UserLocalFullPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing))
            If Not IO.File.Exists(file) Then Return
            Dim section As XElement = XDocument.Load(file, LoadOptions.PreserveWhitespace).Root.Element("userSettings")?.Element(CStr(Context("GroupName")))
            If section Is Nothing Then Return
            For Each setting As XElement In section.Elements("setting")
                Dim value As System.Configuration.SettingsPropertyValue = PropertyValues(setting.@name)
                If value IsNot Nothing AndAlso value.Property.PropertyType Is GetType(String) Then value.PropertyValue = setting.<value>.Value
            Next
        End Sub

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
