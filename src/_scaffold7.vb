' TEMPORARY scaffold (issue 7)
Partial Class frmWizard
    Function import_data(a As String, b As Boolean, c As String, d As Integer) As DataTable
Return Nothing
End Function
    Sub setrownumber(d As DataGridView)
End Sub
    Function Decrypt(a As String, b As String) As String
Return ""
End Function
    Sub create_table_schema_Timer2()
End Sub
    Sub fill_table_schema_Timer2()
End Sub
End Class
