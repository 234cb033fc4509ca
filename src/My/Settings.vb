Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a setting that still holds its default as an empty value, which the next run
        ''' then reads: each such setting is given its default text before it is written.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each valore As System.Configuration.SettingsPropertyValue In PropertyValues
                ' Reading the value first is what sets UsingDefaultValue for a setting never read.
                Dim letto As Object = valore.PropertyValue
                If valore.UsingDefaultValue Then valore.SerializedValue = valore.Property.DefaultValue
            Next
        End Sub

    End Class

End Namespace
