Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's LocalFileSettingsProvider saves a setting that still holds its default value as an empty value;
        ' assigned to itself, every user-scoped setting is saved with its value.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            If Type.GetType("Mono.Runtime") Is Nothing Then Return
            For Each wert As System.Configuration.SettingsPropertyValue In PropertyValues
                wert.PropertyValue = wert.PropertyValue
            Next
        End Sub

    End Class

End Namespace
