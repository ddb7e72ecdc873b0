Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Assigns each value to itself before a save, so that a provider that writes only the
        ''' values assigned since loading (Mono's) writes them all, the lists changed in place too.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
