' Editing cells, copy / paste / clear, removing rows.
Public Class EditTests
    Private Shared Sub OpenItems(Optional extra As String = Nothing)
        MakeTable("h10_edit", "a:1", "b:2", "c:3", "d:4")
        If extra IsNot Nothing Then Sql("ALTER TABLE public.h10_edit ADD COLUMN " & extra)
        OpenTable("h10_edit")
    End Sub

    ' The rows left in the grid's view (Mono's grid may still paint a removed row).
    Private Shared Function Names() As String()
        Return View().Cast(Of DataRowView).Select(Function(r) r("name").ToString()).ToArray()
    End Function

    ' Typing in the input box writes the current cell; Enter moves to the next row.
    <Test>
    Public Sub InputBoxEditsCurrentCellAndEnterMovesDown()
        OpenItems()
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        Pump(100)
        TestApp.Main.txtCellContent.Text = "edited"
        ' Enter as the keyboard sends it to the box; the next row's cell gets no line break.
        Post(TestApp.Main.txtCellContent, &H100, Keys.Enter)
        Pump(200)
        Assert.AreEqual(1, Grid().CurrentCell.RowIndex)
        CollectionAssert.AreEqual({"edited", "b", "c", "d"}, Names())
    End Sub

    ' The calendar of a date cell writes the picked date; a number cell given text shows an error.
    <Test>
    Public Sub CalendarFillsDateCellAndBadNumberIsRefused()
        OpenItems("due date")
        Dim g = Grid()
        g.CurrentCell = g.Rows(0).Cells("due")
        g.BeginEdit(True)
        Raise(g, "OnCellContentClick", New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, 0))
        Dim mc = g.Controls.OfType(Of MonthCalendar)().Single()
        Raise(mc, "OnDateSelected", New DateRangeEventArgs(#3/4/2021#, #3/4/2021#))
        g.CurrentCell = g.Rows(1).Cells("qty")
        Assert.AreEqual(#3/4/2021#, g.Rows(0).Cells("due").Value)
        g.BeginEdit(True)
        g.EditingControl.Text = "abc"
        g.EndEdit()
        Pump(100)
        Assert.AreEqual(2, g.Rows(1).Cells("qty").Value)
        StringAssert.StartsWith("Update error", g.Rows(1).Cells("qty").ErrorText)
    End Sub

    ' Ctrl+C / Ctrl+V copy a cell, Ctrl+D empties it, Del gives it the new-row default.
    <Test>
    Public Sub CopyPasteAndClearCells()
        OpenItems()
        Dim g = Grid()
        g.CurrentCell = g.Rows(0).Cells("name")
        Press(TestApp.Main, Keys.Control Or Keys.C)
        g.CurrentCell = g.Rows(2).Cells("name")
        Press(TestApp.Main, Keys.Control Or Keys.V)
        Assert.AreEqual("a", CStr(g.Rows(2).Cells("name").Value))
        g.CurrentCell = g.Rows(1).Cells("name")
        Press(TestApp.Main, Keys.Control Or Keys.D)
        Assert.AreEqual("", CStr(g.Rows(1).Cells("name").Value))
        g.CurrentCell = g.Rows(3).Cells("name")
        Press(TestApp.Main, Keys.Delete)
        Assert.AreEqual(DBNull.Value, g.Rows(3).Cells("name").Value)
    End Sub

    ' Ctrl+D on a number cell ends as the grid's DataError does: the cell marked, its value kept, also once
    ' Enter has left it. Del on another one (real click and key) ends the same way, its red mark seen at once.
    <Test>
    Public Sub ClearNumberCellGoesToDataError()
        OpenItems()
        Dim g = Grid()
        ClickCell(g.Rows(0).Cells("qty"))
        Strike(Keys.Control Or Keys.D)
        Strike(Keys.Enter)
        StringAssert.StartsWith("Update error", g.Rows(0).Cells("qty").ErrorText)
        Assert.AreEqual(1, g.Rows(0).Cells("qty").Value)
        XClick(g, g.GetCellDisplayRectangle(g.Columns("qty").Index, 2, False))
        XDo("key Delete")
        StringAssert.StartsWith("Update error", g.Rows(2).Cells("qty").ErrorText)
        Assert.AreEqual(3, g.Rows(2).Cells("qty").Value)
        Assert.IsNotEmpty(Ink(g.Rows(2).Cells("qty"), Function(p) p.ToArgb() = Color.Red.ToArgb()))
    End Sub

    ' The shortcuts follow one another after a click, and work in a cell's editor: Ctrl+D, Del (the
    ' name NULL), F2, Ctrl+F opens Find / Replace.
    <Test>
    Public Sub ShortcutsFollowOneAnotherAndWorkInEditor()
        OpenItems()
        ClickCell(Grid().Rows(1).Cells("name"))
        Strike(Keys.Control Or Keys.D)
        Strike(Keys.Delete)
        Assert.AreEqual(DBNull.Value, View()(1)("name"))
        Strike(Keys.F2)
        Strike(Keys.Control Or Keys.F)
        Assert.IsTrue(Application.OpenForms.OfType(Of frmFindReplace)().Any())
    End Sub

    ' An untyped editor opened by F2 on an empty number cell is left by a click on another cell, and by Tab
    ' (the grid keeps the keys), without a write or a mark.
    <Test>
    Public Sub UntypedEditorOfEmptyNumberIsLeftByClickOrTab()
        MakeTable("h10_edit", "a:1", "b:2", "c:3")
        Sql("UPDATE public.h10_edit SET qty = NULL WHERE name = 'c'")
        OpenTable("h10_edit")
        ClickCell(Grid().Rows(2).Cells("qty"))
        Strike(Keys.F2)
        ClickCell(Grid().Rows(0).Cells("name"))
        Assert.AreEqual(0, Grid().CurrentCell.RowIndex)
        ClickCell(Grid().Rows(2).Cells("qty"))
        Strike(Keys.F2)
        Strike(Keys.Tab)
        Strike(Keys.Up)
        Assert.AreSame(Grid().Rows(1).Cells("price"), Grid().CurrentCell)
        Assert.AreEqual(DBNull.Value, View()(2)("qty"))
        Assert.AreEqual("", Grid().Rows(2).Cells("qty").ErrorText)
    End Sub

    ' The cell menu's Copy, Paste and Delete on the current cell, whose editor Mono opens on the right-click;
    ' pasted lines that end in CR+LF go whole into a row each, and blank no row past them.
    <Test>
    Public Sub CellMenuCopyPasteAndDelete()
        OpenItems()
        MenuOnCell(Grid().Rows(3).Cells("name"), TestApp.Main.cmsCopy)
        MenuOnCell(Grid().Rows(0).Cells("name"), TestApp.Main.cmsPaste)
        MenuOnCell(Grid().Rows(1).Cells("name"), TestApp.Main.cmsDelete)
        Grid().CurrentCell = Grid().Rows(2).Cells("name")
        CollectionAssert.AreEqual({"d", "", "c", "d"}, Names())
        Clipboard.SetText("x" & vbCrLf & "y" & vbCrLf)
        MenuOnCell(Grid().Rows(0).Cells("name"), TestApp.Main.cmsPaste)
        Grid().CurrentCell = Grid().Rows(3).Cells("name")
        CollectionAssert.AreEqual({"x", "y", "c", "d"}, Names())
    End Sub

    ' Makes the cell current, right-clicks it and picks the menu item, with the events Mono raises for the mouse.
    Private Shared Sub MenuOnCell(c As DataGridViewCell, item As ToolStripItem)
        Grid().CurrentCell = c
        Dim r = Grid().GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, False)
        For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            Raise(Grid(), m, New MouseEventArgs(MouseButtons.Right, 1, r.X + 5, r.Y + 5, 0))
        Next
        Raise(TestApp.Main.cmsDataCell, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
        Pump(100)
    End Sub

    ' Main "Remove only selected row" removes the current row (it used to add one) and numbers
    ' the headers again, as the row menu's "Delete only selected row" does; the row stays in the DataSet
    ' as deleted until saved.
    <Test>
    Public Sub RemoveOnlySelectedRowDeletesCurrentRow()
        OpenItems()
        Dim g = Grid()
        g.CurrentCell = g.Rows(1).Cells("name")
        TestApp.Main.RemoveRowsToolStripMenuItem.PerformClick()
        Pump(100)
        CollectionAssert.AreEqual({"a", "c", "d"}, Names())
        CollectionAssert.AreEqual({"1", "2", "3"}, g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.HeaderCell.Value).ToArray())
        g.CurrentCell = g.Rows(0).Cells("name")
        TestApp.Main.DeleteOnlySelectedRowToolStripMenuItem.PerformClick()
        Pump(100)
        CollectionAssert.AreEqual({"c", "d"}, Names())
        Assert.AreEqual(2, View().Table.GetChanges(DataRowState.Deleted).Rows.Count)
    End Sub

    ' A right-click on b's header makes b current, so the row menu's "Delete only selected row"
    ' removes b, not a; then c (id 3), shown current in b's place and named by the address and input boxes, goes
    ' the same way (Mono's grid had left d current behind it).
    <Test>
    Public Sub RowMenuActsOnRightClickedRow()
        OpenItems()
        Dim m = TestApp.Main
        XClick(Grid(), Grid().GetCellDisplayRectangle(-1, 1, False), "3")
        For Each i As ToolStripItem In {m.ToolStripMenuItem13, m.DeleteOnlySelectedRowToolStripMenuItem} : XClick(i.Owner, i.Bounds) : Next
        CollectionAssert.AreEqual({"a", "c", "d"}, Names())
        Assert.AreEqual({"C1R2", "3"}, {m.txtColRow.Text, m.txtCellContent.Text})
        XClick(Grid(), Grid().GetCellDisplayRectangle(-1, 1, False), "3")
        For Each i As ToolStripItem In {m.ToolStripMenuItem13, m.DeleteOnlySelectedRowToolStripMenuItem} : XClick(i.Owner, i.Bounds) : Next
        CollectionAssert.AreEqual({"a", "d"}, Names())
    End Sub

    ' A click on e's header makes e current and selected, so Main "Remove all selected rows"
    ' removes it; so do b and d selected (d current), and the row menu's "Delete all selected rows",
    ' opened by a right-click on c's header, a and c; Save deletes them all.
    <Test>
    Public Sub RemoveAllSelectedRowsAndSave()
        MakeTable("h10_edit", "a:1", "b:2", "c:3", "d:4", "e:5")
        OpenTable("h10_edit")
        ClickHeader(4, MouseButtons.Left)
        TestApp.Main.RemoveAllSelectedRowsToolStripMenuItem.PerformClick()
        CollectionAssert.AreEqual({"a", "b", "c", "d"}, Names())
        SelectRows(1, 3)
        TestApp.Main.RemoveAllSelectedRowsToolStripMenuItem.PerformClick()
        CollectionAssert.AreEqual({"a", "c"}, Names())
        SelectRows(0, 1)
        ClickHeader(1, MouseButtons.Right)
        TestApp.Main.DeleteAllSelectedRowsToolStripMenuItem.PerformClick()
        Assert.IsEmpty(Names())
        AnswerMessageBoxes()
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() CInt(Scalar("SELECT count(*) FROM public.h10_edit")) = 0, 20000)
    End Sub

    ' A click on the row's header, with the events Mono raises for the mouse.
    Private Shared Sub ClickHeader(row As Integer, button As MouseButtons)
        Dim r = Grid().GetRowDisplayRectangle(row, False)
        For Each m In {"OnMouseDown", "OnMouseUp"}
            Raise(Grid(), m, New MouseEventArgs(button, 1, 5, r.Y + 5, 0))
        Next
        Pump(100)
    End Sub

    ' Selects the rows in order, the last one current, as clicks on their headers with Ctrl leave them.
    Private Shared Sub SelectRows(ParamArray rows As Integer())
        Grid().CurrentCell = Grid().Rows(rows.Last()).Cells("name")
        For Each i In rows : Grid().Rows(i).Selected = True : Next
    End Sub

    ' "Advanced Remove Row" removes between two 1-based positions.
    <Test>
    Public Sub AdvancedRemoveBetweenPositions()
        OpenItems()
        OnDialog(Of frmRemoveRow)(Sub(f)
                                      f.rbBetween.Checked = True
                                      f.nudFrom.Value = 2
                                      f.nudTo.Value = 3
                                      f.btnApply.PerformClick()
                                  End Sub)
        TestApp.Main.AdvancedToolStripMenuItem1.PerformClick()
        CollectionAssert.AreEqual({"a", "d"}, Names())
    End Sub
End Class
