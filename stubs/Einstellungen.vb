' Stand-in for the part of .NET's settings provider that Mono gets wrong. Mono writes a setting that
' the program has not read since the start as an empty value, which a text setting (UpdateServer,
' GrafikFormat, ...) then reads back as "" instead of its default; and it writes a list setting
' (StringCollection) whose items were changed in place as empty, so the channels' series (ProbenName,
' ProbenEnde, MaxTemp, ...) would be lost at the next start. Before each save every setting is read
' once, and every list setting is handed to the settings again, which marks it changed, as .NET does.
Namespace My

    Partial Friend NotInheritable Class MySettings

        Private Sub Alle_Speichern(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each eigenschaft As System.Configuration.SettingsProperty In Properties.Cast(Of System.Configuration.SettingsProperty)().ToList()
                Dim wert As Object = Me(eigenschaft.Name)
                If TypeOf wert Is System.Collections.Specialized.StringCollection Then
                    Me(eigenschaft.Name) = Nothing
                    Me(eigenschaft.Name) = wert
                End If
            Next
        End Sub
    End Class
End Namespace
