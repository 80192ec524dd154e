Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a list that still holds its default value as empty, however many Add calls
        ' changed it, unless the list is set again: setting it marks it changed, as .NET does itself.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Me.favList = Me.favList
        End Sub
    End Class
End Namespace
