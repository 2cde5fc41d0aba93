' Linked into the parts whose My.Settings must survive Mono's Save: Mono writes a blank for each
' text setting not set since the start, and reads the blanks back at the next start, so every
' setting is set to its value first.
Namespace My
    Partial Class MySettings
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
