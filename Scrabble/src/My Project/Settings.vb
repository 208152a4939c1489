Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes each setting that was not changed in this run as an
        ' empty value. Setting every property to its own value before the save makes it write
        ' them all, so a save keeps the language, the high score and the word check.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
