Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a setting that was never set in this run as an empty
        ' value, which then reads back as "" instead of "True" or "False". Setting each value to
        ' itself before the save writes every one as it reads.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class
End Namespace
