Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono's settings provider writes every setting still at its default as an empty value,
        ''' which replaces the default at the next start, so each setting is set to itself first.
        ''' Settings that hold a live BindingSource or control cannot be written; they are kept out
        ''' of the save and put back after it.
        ''' </summary>
        Public Overrides Sub Save()
            Dim kept As New List(Of System.Configuration.SettingsPropertyValue)
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
                Dim v As System.Configuration.SettingsPropertyValue = Me.PropertyValues(p.Name)
                If TypeOf v.PropertyValue Is BindingSource OrElse TypeOf v.PropertyValue Is Control Then kept.Add(v)
            Next
            For Each v In kept
                Me.PropertyValues.Remove(v.Name)
            Next
            MyBase.Save()
            For Each v In kept
                Me.PropertyValues.Add(v)
            Next
        End Sub
    End Class
End Namespace
