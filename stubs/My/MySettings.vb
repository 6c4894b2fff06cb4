' Stands in for what .NET's settings provider does and Mono's (6.8) does not: Mono writes every
' setting still at its default value as an empty value to user.config, so from the first Save on,
' string defaults (IVA, IT, Puerto ...) read back as "". Each setting is given its own value before
' saving, which makes Mono write it out. Compiled into the program (My.MySettings is its own class).
#If _MyType = "WindowsForms" Then
Namespace My
    Partial Friend NotInheritable Class MySettings
        Private Sub GuardarValores(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Propiedad As System.Configuration.SettingsProperty In Me.Properties
                Me(Propiedad.Name) = Me(Propiedad.Name)
            Next
        End Sub
    End Class
End Namespace
#End If
