Namespace My
    Partial Friend NotInheritable Class MySettings

        ' These settings only carry objects from one form to another (a binding source, tables, a
        ' picture box, a proxy); they can't be written to the settings file, so Save leaves them out.
        Private Shared ReadOnly InMemory As String() = {"str_Row_in_Window", "ds_Row_in_Windows", "DataTable_value",
            "Save_Ds_Test", "Proxy_FTP", "Dataset_Chart", "DataSourceBindingSource", "Load_Image_Cell"}

        ''' <summary>
        ''' Mono's settings provider writes every setting still at its default as an empty value,
        ''' which replaces the default at the next start, so each setting is set to itself first.
        ''' The settings above are kept out of the save and put back after it.
        ''' </summary>
        Public Overrides Sub Save()
            Dim kept As New List(Of System.Configuration.SettingsPropertyValue)
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
                If InMemory.Contains(p.Name) Then kept.Add(Me.PropertyValues(p.Name))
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
