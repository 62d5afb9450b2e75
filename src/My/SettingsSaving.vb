Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's settings provider writes every setting not read yet as an empty value, which
        ' replaces its default at the next start. Setting each one to itself before a save keeps its value.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
