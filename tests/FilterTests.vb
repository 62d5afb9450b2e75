' Job 25 and issue 6: the per-column auto-filter header cells of the main grid.
Public Class FilterTests
    <Test>
    Public Sub HeaderDropDownFiltersRowsAndColumnsClearShowsAll()
        MakeTable("h6_fruit", "apple:1", "pear:2", "apple:3")
        OpenTable("h6_fruit")
        Dim g = Grid()
        Assert.IsTrue(g.Visible, "table grid shown")
        g.CurrentCell = g.Rows(0).Cells("name")
        Press(g, Keys.Alt Or Keys.Down)
        Dim list = g.Controls.OfType(Of ListBox)().Single()
        list.SelectedItem = "apple"
        Press(list, Keys.Enter)
        Pump(200)
        Assert.AreEqual({"apple", "apple"}, GridNames())
        Assert.AreEqual("2 of 3 records found", DataGridViewAutoFilterColumnHeaderCell.GetFilterStatus(g))
        Assert.AreEqual("2 of 3 records found", TestApp.Main.lblAllcount2.Text)
        TestApp.Main.btnFilterMain.PerformClick()
        Pump(200)
        Assert.AreEqual(3, GridNames().Length)
        Assert.AreEqual("", DataGridViewAutoFilterColumnHeaderCell.GetFilterStatus(g))
    End Sub
End Class
