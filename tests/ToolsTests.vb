' Jobs 23, 38, 41, 42, 43: the tools that work on the loaded table.
Public Class ToolsTests
    Private Shared Function OpenItems() As DataGridView
        TestApp.MakeTable("h12_tools", "a:1", "b:2", "b:2")
        ' As the other table tests: rows per page set as the Rows combo sets it (Mono's first settings
        ' Save leaves it empty), and the grid's BindingSource kept out of the saved settings.
        TestApp.Settings.Str_Rows_Show = "1000"
        TestApp.Settings.DataSourceBindingSource = Nothing
        TestApp.StartMain()
        TestApp.Main.cboSelectdb.SelectedItem = "public"
        TestApp.WaitFor(Function() TestApp.FindNode(TestApp.Main.TCTreev, "h12_tools") IsNot Nothing, 20000)
        TestApp.OpenTable("h12_tools")
        Return TestApp.Grid()
    End Function

    Private Shared Function Names(g As DataGridView) As String
        Return String.Join("|", g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("name").Value)))
    End Function

    <Test>
    Public Sub InsertDataFromFileAppendsRowsToGrid()
        Dim g = OpenItems()
        ' Tab-separated, ending in a line break: one row, split on tabs.
        Dim csv = ImportTests.WriteCsv("9" & vbTab & "c" & vbTab & "3" & vbTab & "3.5")
        TestApp.OnDialog(Of frmInsertData)(Sub(f)
                                                ImportTests.ChooseFile(csv)
                                                f.btnOpenFile.PerformClick()
                                                f.cbDelTab.Checked = True
                                                f.btnApplyAction.PerformClick()
                                                f.Close()
                                            End Sub)
        TestApp.AnswerMessageBoxes()
        TestApp.Main.InsertDataFromFileToolStripMenuItem.PerformClick()
        Assert.AreEqual("a|b|b|c", Names(g), String.Join("|", TestApp.Messages))
    End Sub

End Class
