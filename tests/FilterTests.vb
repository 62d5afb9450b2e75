' The per-column auto-filter header cells of the main grid.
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

    ' After a choice in the list, a click on a cell gives the grid the keys again (Mono left them
    ' nowhere with the list gone), so Alt+Down opens the list once more.
    <Test>
    Public Sub AltDownOpensListAgainAfterClick()
        MakeTable("h6_fruit", "apple:1", "pear:2", "apple:3")
        OpenTable("h6_fruit")
        Dim g = Grid()
        g.CurrentCell = g.Rows(0).Cells("name")
        Press(g, Keys.Alt Or Keys.Down)
        Dim list = g.Controls.OfType(Of ListBox)().Single()
        list.SelectedItem = "pear"
        Press(list, Keys.Enter)
        Post(g, &H201, 1) ' mouse down and up
        Post(g, &H202, 0)
        Pump(200)
        Assert.IsTrue(g.Focused, "the clicked grid has the keys")
        Press(g, Keys.Alt Or Keys.Down)
        Assert.AreEqual(1, g.Controls.OfType(Of ListBox)().Count())
    End Sub

    ' Down and Enter choose in the open list, not in the grid. The keys go as Mono's message loop sends
    ' them: PreProcessControlMessage, then the list.
    <Test>
    Public Sub ListTakesDownAndEnter()
        MakeTable("h6_fruit", "apple:1", "pear:2", "apple:3")
        OpenTable("h6_fruit")
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        Press(Grid(), Keys.Alt Or Keys.Down)
        Dim list = Grid().Controls.OfType(Of ListBox)().Single()
        list.SelectedItem = "apple"
        For Each k In {Keys.Down, Keys.Enter}
            Dim m = Message.Create(list.Handle, &H100, New IntPtr(k), IntPtr.Zero)
            If list.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then Raise(list, "WndProc", m)
        Next
        Pump(200)
        Assert.AreEqual({"pear"}, GridNames())
    End Sub

    ' On a grid sorted by a header click: "(Blanks)" of a column with none leaves no row, and no error.
    <Test>
    Public Sub BlanksOnSortedGridLeavesNoRow()
        MakeTable("h6_fruit", "apple:1", "pear:2")
        OpenTable("h6_fruit")
        Raise(Grid(), "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(1, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        Press(Grid(), Keys.Alt Or Keys.Down)
        Dim list = Grid().Controls.OfType(Of ListBox)().Single()
        list.SelectedItem = "(Blanks)"
        Press(list, Keys.Enter)
        Assert.AreEqual(0, GridNames().Length)
    End Sub
End Class
