Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono saves a setting that still holds its default value as an empty one, so after the
        ''' first save the calibration factors read back as "" and every import fails. Writing each
        ''' value back before the save makes it saved as it is.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Properties
                Dim value As Object = Me(p.Name)
                ' A number never set has no value yet; it is saved as its zero, as it reads.
                If value Is Nothing AndAlso p.PropertyType.IsPrimitive AndAlso p.PropertyType IsNot GetType(Char) Then value = Activator.CreateInstance(p.PropertyType)
                If value IsNot Nothing Then Me(p.Name) = value
            Next
        End Sub
    End Class
End Namespace
