Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a setting that was never assigned as an empty value, which then no longer
        ''' loads; assigning each its own value first makes it save what it holds.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As CancelEventArgs) Handles Me.SettingsSaving
            For Each eigenschaft As Configuration.SettingsProperty In Properties
                Me(eigenschaft.Name) = Me(eigenschaft.Name)
            Next
        End Sub
    End Class
End Namespace
