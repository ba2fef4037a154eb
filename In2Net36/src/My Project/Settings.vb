Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Assigns every setting to itself before it is written, so that values only read and the
        ''' lists changed in place (Bookmarks_Menu.Add and the like) are saved as they stand.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
