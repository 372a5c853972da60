Namespace My

    ' Both programs compile this piece (NewCalsaFen links it): their settings are the same.
    Partial Friend NotInheritable Class MySettings

        Public Sub New()
            AddHandler Me.SettingsSaving, AddressOf Me.SettingsSavingEventHandler
        End Sub

        ' Under Mono a setting that still holds its default is saved as an empty value. Assigning
        ' each setting its own value has the default written as it is.
        Private Sub SettingsSavingEventHandler(sender As Object, e As System.ComponentModel.CancelEventArgs)
            For Each objProperty As System.Configuration.SettingsProperty In Me.Properties
                Me(objProperty.Name) = Me(objProperty.Name)
            Next
        End Sub

    End Class

End Namespace
