Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a user setting still at its default as an empty value, which then reads back
        ''' as "" (pcolor1, plogow, palign...) instead of its default. Assigning each one its own
        ''' value before saving makes every setting be written as it is.
        ''' </summary>
        Protected Overrides Sub OnSettingsSaving(sender As Object, e As Global.System.ComponentModel.CancelEventArgs)
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                If p.Attributes.ContainsKey(GetType(Global.System.Configuration.UserScopedSettingAttribute)) Then Me(p.Name) = Me(p.Name)
            Next
            MyBase.OnSettingsSaving(sender, e)
        End Sub
    End Class
End Namespace
