Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Under Mono a setting that was never read is saved empty, and the next start would read ""
        ''' for the window's size: every setting is set again to its value before the settings are saved.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
