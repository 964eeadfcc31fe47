Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Runs before My.Settings is saved on exit. Mono writes a setting that still holds its default
        ''' as an empty value, which the next start cannot parse; a setting given its value again is
        ''' written with that value.
        ''' </summary>
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
            For Each value As System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
