' Stands in for a member of Mono's settings classes that fails here: ApplicationSettingsBase.Save
' writes a value that was never set as empty, so a default such as "Output.pdf" is lost.
Namespace My

    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Setting each value again makes Mono write it as it is.
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
