Namespace My
    ' Settings events (SettingsSaving).
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Mono writes a value that was only read (still its default) as empty; assigned, each is written.
            For Each Wert As Configuration.SettingsPropertyValue In PropertyValues : Wert.PropertyValue = Wert.PropertyValue : Next
        End Sub
    End Class
End Namespace
