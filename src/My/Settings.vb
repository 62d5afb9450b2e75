Namespace My

    Partial Friend NotInheritable Class MySettings

        ' These settings only carry objects from one form to another (a binding source, tables, a
        ' picture box, a proxy); they can't be written to the settings file, so Save leaves them out.
        Private Shared ReadOnly InMemory As String() = {"str_Row_in_Window", "ds_Row_in_Windows", "DataTable_value",
            "Save_Ds_Test", "Proxy_FTP", "Dataset_Chart", "DataSourceBindingSource", "Load_Image_Cell"}

        Public Overrides Sub Save()
            Dim kept = InMemory.ToDictionary(Function(n) n, Function(n) Me(n))
            ' Every other setting is read first: one never read would be written empty.
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                If Not kept.ContainsKey(p.Name) Then Dim v = Me(p.Name)
            Next
            For Each n In InMemory
                Me(n) = Nothing
            Next
            MyBase.Save()
            For Each n In InMemory
                Me(n) = kept(n)
            Next
        End Sub
    End Class
End Namespace
