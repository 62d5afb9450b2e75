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

    <Test>
    Public Sub BackupWritesOriginalRows()
        OpenItems()
        Dim file = Path.Combine(Path.GetTempPath(), "h12_" & Guid.NewGuid().ToString("N") & ".txt")
        TestApp.OnDialog(Of frmBackup)(Sub(f)
                                           ImportTests.ChooseFile(file)
                                           f.btnBackup.PerformClick()
                                           f.Close()
                                       End Sub)
        TestApp.Main.btnBackup.PerformClick()
        Dim text = IO.File.ReadAllText(file)
        StringAssert.StartsWith("id,name,qty,price", text)
        StringAssert.Contains(",a,1,", text)
    End Sub

    <Test>
    Public Sub FindAndReplaceAllChangesMatchingCells()
        Dim g = OpenItems()
        TestApp.Main.btnFindReplace.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmFindReplace)().Single()
        f.cboReplace1.Text = "b"
        f.cboReplace2.Text = "z"
        f.btnReplaceAll.PerformClick()
        Assert.AreEqual("a|z|z", Names(g))
    End Sub

    <Test>
    Public Sub RemoveDuplicatesCountsDuplicatesOfColumn()
        OpenItems()
        TestApp.AnswerMessageBoxes()
        TestApp.Main.btnRemoveDuplicates.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmRemoveDuplicates)().Single()
        f.rb1.Checked = True
        f.clb1.SelectedItem = "name"
        f.btnApply.PerformClick()
        TestApp.Pump(300)
        Assert.Contains("Duplicates found: 1", TestApp.Messages)
    End Sub

    <Test>
    Public Sub CalculationSumsColumn()
        OpenItems()
        Dim v As String = Nothing
        TestApp.OnDialog(Of frmCalculation)(Sub(f)
                                                f.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "qty").Selected = True
                                                f.cboOperationType.SelectedItem = "Sum"
                                                f.btnCalculate.PerformClick()
                                                v = f.txtValue.Text
                                                f.Close()
                                            End Sub)
        TestApp.Main.btnCalculation.PerformClick()
        Assert.AreEqual("5", v)
    End Sub
End Class
