Imports System.Configuration

Namespace My

    ' Mono loses a setting's default (yahoo_url, ...) where .NET keeps it: a setting first read after another
    ' was set reads as empty, and one still at its default is saved empty and read back so at the next start.
    ' So every setting is read at once, and a default is saved as the setting's value.
    Partial Friend NotInheritable Class MySettings

        Public Sub New()
            For Each p As SettingsProperty In Properties
                Dim value As Object = Me(p.Name)
            Next
        End Sub

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As SettingsPropertyValue In PropertyValues
                If v.UsingDefaultValue Then v.PropertyValue = v.PropertyValue
            Next
        End Sub

    End Class

End Namespace
