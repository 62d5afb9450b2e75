' Jobs 24, 26, 27 and 28: search a word, sort, show/hide columns and the row height of the main grid.
Public Class GridLayoutTests
    <Test>
    Public Sub SearchWordSelectsMatchingCells()
        Open()
        TestApp.Main.txtSearchWord.Text = "PEAR"
        TestApp.Main.btnSearchWord.PerformClick()
        Dim hits = Grid().SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value.ToString()).ToArray()
        Assert.AreEqual({"pear"}, hits)
    End Sub

    <Test>
    Public Sub SortPanelSortsCheckedColumnEachWay()
        Open()
        TestApp.Main.SortColumnToolStripMenuItem.PerformClick()
        For Each col In {"qty", "qty", "name", "name"}
            ClickItem(TestApp.Main.clb2, col)
        Next
        TestApp.Main.rb1.Checked = True
        TestApp.Main.btnApplySort.PerformClick()
        Assert.AreEqual({"apple", "fig", "pear"}, GridNames())
        TestApp.Main.rb2.Checked = True
        TestApp.Main.btnApplySort.PerformClick()
        Assert.AreEqual({"pear", "fig", "apple"}, GridNames())
    End Sub

    <Test>
    Public Sub ShowHidePanelHidesUncheckedColumn()
        Open()
        Click(TestApp.Main.btnShowColumn)
        Dim clb = TestApp.Main.clb1
        clb.SetItemChecked(clb.Items.IndexOf("price"), False)
        TestApp.Main.btnApply.PerformClick()
        Assert.IsFalse(Grid().Columns("price").Visible)
        Assert.IsTrue(Grid().Columns("name").Visible)
    End Sub

    <Test>
    Public Sub RowHeightSetsRowsAndIsSaved()
        Open()
        OnDialog(Of frmRowHeight)(Sub(d)
                                      d.txtHeight.Text = "40"
                                      d.btnOK.PerformClick()
                                      d.Close()
                                  End Sub)
        TestApp.Main.RowHeightToolStripMenuItem.PerformClick()
        Assert.AreEqual(40, Grid().Rows(0).Height)
        Settings.Reload()
        Assert.AreEqual(40, CInt(Settings.RowHeight))
    End Sub

    ' Job 30: "Word cell font", "Word row font", "Word cell font", each with another size: all are drawn.
    <Test>
    Public Sub CellAndRowFontsStayUsableWhenFontDialogIsUsedAgain()
        Open()
        Dim shown As String = Nothing
        OnDialog(Of frmExceptionMsg)(Sub(f)
                                         shown = f.txtError.Text
                                         f.Close()
                                     End Sub)
        Dim items = {TestApp.Main.ToolStripMenuItem7, TestApp.Main.ToolStripMenuItem12, TestApp.Main.ToolStripMenuItem7}
        For r = 0 To 2
            Grid().CurrentCell = Grid().Rows(r).Cells("name")
            Grid().Rows(r).Selected = True
            AnswerFontDialog(If(r = 1, "6", "11"))
            items(r).PerformClick()
        Next
        Grid().Refresh()
        Assert.IsNull(shown)
        Assert.AreEqual(6, Grid().Rows(1).Cells("qty").Style.Font.Size)
    End Sub

    ' Job 29: Ctrl+numpad + / - zoom the grid press after press, type nothing and open no editor; with the cell's
    ' editor open (F2) they zoom too.
    <Test>
    Public Sub CtrlPlusZoomsWithoutTypingIntoCell()
        Open()
        ClickCell(Grid().Rows(0).Cells("name"))
        Dim size = Grid().DefaultCellStyle.Font.Size
        For Each k In {Keys.Add, Keys.Add, Keys.Subtract}
            Strike(Keys.Control Or k, If(k = Keys.Add, "+"c, "-"c))
        Next
        Assert.IsFalse(Grid().IsCurrentCellInEditMode)
        Strike(Keys.F2)
        Strike(Keys.Control Or Keys.Add, "+"c)
        Assert.AreEqual(size + 2, Grid().DefaultCellStyle.Font.Size)
        Assert.AreEqual("apple", Grid().EditingControl.Text)
    End Sub

    ' Jobs 7, 13 and 29: at the default row height and zoom every cell's text is drawn. Each zoom step, by Ctrl+numpad
    ' + / -, the cell menu's "Zoom +" / "Zoom -" or the Table Layout slider, is drawn at once with the text, and a
    ' reload keeps the size shown.
    <Test>
    Public Sub TextDrawnAtDefaultsAndEachZoomStepShownAndKept()
        Settings.Str_Value_Zoom = 9
        Dim m = TestApp.Main
        Dim steps As Action() = {Sub() Strike(Keys.Control Or Keys.Add, "+"c), Sub() Strike(Keys.Control Or Keys.Subtract, "-"c),
            Sub() m.ZoomToolStripMenuItem1.PerformClick(), Sub() m.ZoomToolStripMenuItem2.PerformClick(),
            Sub()
                m.tbZoom.Value += 3
                Raise(m.tbZoom, "OnScroll", EventArgs.Empty)
            End Sub}
        For Each height In {17, 40} ' no step changes the height of rows of 40
            Settings.RowHeight = height
            Open()
            For Each zoom In steps
                ClickCell(Grid().Rows(0).Cells("name"))
                Dim before = Ink(Grid().Rows(1).Cells("name"))
                Assert.IsNotEmpty(before)
                zoom()
                Pump(200)
                CollectionAssert.AreNotEqual(before, Ink(Grid().Rows(1).Cells("name")))
                Dim size = Grid().DefaultCellStyle.Font.Size
                m.btnReload.PerformClick()
                Assert.AreEqual(size, Grid().DefaultCellStyle.Font.Size)
            Next
        Next
    End Sub

    ' The dark pixels (the text) that the screen shows inside the cell.
    Private Function Ink(c As DataGridViewCell) As List(Of Integer)
        Dim r = c.DataGridView.GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, False)
        r.Inflate(-2, -2)
        Dim dark As New List(Of Integer)
        Using b As New Bitmap(r.Width, r.Height), g = Graphics.FromImage(b)
            g.CopyFromScreen(c.DataGridView.PointToScreen(r.Location), Point.Empty, r.Size)
            For i = 0 To r.Width * r.Height - 1
                If b.GetPixel(i Mod r.Width, i \ r.Width).GetBrightness() < 0.3 Then dark.Add(i)
            Next
        End Using
        Return dark
    End Function

    ' Answers the next font dialog (Mono's DialogForm): picks the size in its list, then OK.
    Private Sub AnswerFontDialog(size As String)
        OnDialog(Of Form)(Sub(f)
                              Dim sizes = AllControls(f).OfType(Of ListBox)().First(Function(l) l.Items.Contains(size))
                              sizes.SelectedIndex = sizes.Items.IndexOf(size)
                              AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                          End Sub, "DialogForm")
    End Sub

    ' Job 27: a right-click on a column header opens its menu and leaves the rows as they are; a left one sorts.
    <Test>
    Public Sub HeaderRightClickOpensMenuWithoutSorting()
        Open()
        Dim r = Grid().GetCellDisplayRectangle(Grid().Columns("name").Index, -1, False)
        For Each m In {&H204, &H205, &H201, &H202} ' right down and up, then left
            Raise(Grid(), "WndProc", Message.Create(Grid().Handle, m, New IntPtr(If(m = &H204, 2, If(m = &H201, 1, 0))), New IntPtr((r.Y + 5) << 16 Or (r.X + 5))))
            Pump(100)
            If m = &H205 Then
                Assert.IsTrue(TestApp.Main.cmsColumnHeader.Visible, "header menu open")
                Assert.AreEqual({"apple", "pear", "fig"}, GridNames())
                TestApp.Main.cmsColumnHeader.Close()
            End If
        Next
        Assert.AreEqual({"apple", "fig", "pear"}, GridNames())
    End Sub

    ' A mouse click on the item, with the events Mono raises for it.
    Friend Shared Sub ClickItem(clb As CheckedListBox, item As String)
        Dim r = clb.GetItemRectangle(clb.Items.IndexOf(item))
        For Each m In {"OnMouseDown", "OnMouseUp"}
            Raise(clb, m, New MouseEventArgs(MouseButtons.Left, 1, r.X + 20, r.Y + 2, 0))
        Next
    End Sub

    Private Sub Open()
        MakeTable("h6_layout", "apple:1", "pear:5", "fig:9")
        OpenTable("h6_layout")
    End Sub
End Class
