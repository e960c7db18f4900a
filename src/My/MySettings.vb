Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider saves a setting that was read but never assigned as an empty
        ' value, so each value is assigned to itself before saving to have Mono write it.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
