' Search a word, sort, show/hide columns and the row height of the main grid.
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

    ' "Row Height" sets the rows at once, a smaller height after a larger one too, but not below a line of
    ' the font (Mono draws no text there).
    <Test>
    Public Sub RowHeightSetsRowsAndIsSaved()
        Settings.Str_Value_Zoom = 9
        Open()
        Dim first As Integer
        OnDialog(Of frmRowHeight)(Sub(d)
                                      d.txtHeight.Text = "40"
                                      d.btnOK.PerformClick()
                                      first = Grid().Rows(0).Height
                                      d.txtHeight.Text = "10"
                                      d.btnOK.PerformClick()
                                      d.Close()
                                  End Sub)
        TestApp.Main.RowHeightToolStripMenuItem.PerformClick()
        Assert.AreEqual(40, first)
        Assert.AreEqual(Grid().DefaultCellStyle.Font.Height + 6, Grid().Rows(0).Height)
        Pump(200)
        Assert.IsNotEmpty(Ink(Grid().Rows(0).Cells("name")))
        Settings.Reload()
        Assert.AreEqual(10, CInt(Settings.RowHeight))
    End Sub

    ' "Word cell font", "Word row font", "Word cell font", each with another size: all are drawn.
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

    ' Ctrl+numpad + / - zoom the grid press after press, type nothing and open no editor; with the cell's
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

    ' At the default row height and zoom every cell's text is drawn. Each zoom step, by Ctrl+numpad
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

    ' At a zoom of 16 the other grids draw their text too: the Columns tab, Row
    ' in Window, the rows shown vertically in the panel and in their window, Preview Table, the floating table's
    ' Columns tab, the duplicates search and Advanced Search's results. The main grid's row numbers are seen on their
    ' black headers.
    <Test>
    Public Sub OtherGridsDrawTextAtLargeZoomAndRowNumbersAreSeen()
        Settings.Str_Value_Zoom = 16
        Open()
        Dim m = TestApp.Main
        m.Left = 0 ' wider than the screen, it starts left of it
        Pump(200)
        Assert.IsNotEmpty(Ink(Grid().Rows(1).HeaderCell, Function(p) p.GetBrightness() > 0.7), "row number")
        m.tcTabInsideTables.SelectedIndex = 1
        Drawn(DirectCast(m.tcTabInsideTables.TabPages(1).Controls(0), DataGridView), "Columns tab")
        m.tcTabInsideTables.SelectedIndex = 0
        Grid().CurrentCell = Grid().Rows(1).Cells("name")
        Click(m.btnRowInWindow)
        Drawn(Opened(Of frmRownInWindow)().dgv1, "Row in Window")
        m.InConfrontedTabToolStripMenuItem.PerformClick()
        Drawn(m.dgv1, "vertical rows")
        m.InConfrontedTabToolStripMenuItem.PerformClick()
        m.ToolStripMenuItem9.PerformClick()
        Drawn(Opened(Of frmVerticalRow)().dgv1, "vertical rows' window")
        Dim found As New List(Of Integer)
        OnDialog(Of frmAdvancedSearch)(Sub(search) search.BeginInvoke(Sub()
                                                                          search.cbo1.SelectedItem = "name"
                                                                          search.cboFilter1.SelectedItem = "like"
                                                                          search.txtValue1.Text = "a"
                                                                          search.btnAvSearch.PerformClick()
                                                                          found = FirstCellInk(search.dgv1)
                                                                          search.Close()
                                                                      End Sub))
        Click(m.btnOpenAdSearch)
        Assert.IsNotEmpty(found, "Advanced Search")
        m.TableInfoToolStripMenuItem.PerformClick()
        Drawn(Opened(Of frmTableInfo)().dgv1, "Preview Table")
        m.InFloatingTabToolStripMenuItem.PerformClick()
        Dim float = Opened(Of frmFloatTable)()
        float.tcTables.SelectedTab = float.tb2
        Drawn(float.dgv2, "floating Columns tab")
        Dim dup As New List(Of Integer)
        OnDialog(Of frmDuplicatesDGV)(Sub(d)
                                          dup = FirstCellInk(d.dgv)
                                          d.Close()
                                      End Sub)
        Click(m.btnRemoveDuplicates)
        Dim f = Opened(Of frmRemoveDuplicates)()
        f.rb2.Checked = True
        ClickItem(f.clb1, "name")
        Click(f.btnApply)
        f.Close()
        Assert.IsNotEmpty(dup, "duplicates")
    End Sub

    Private Function Opened(Of T As Form)() As T
        WaitFor(Function() Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible), 10000)
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ' The grid's first cell shows text; a window of its own is closed then.
    Private Sub Drawn(g As DataGridView, what As String)
        Assert.IsNotEmpty(FirstCellInk(g), what)
        If g.FindForm() IsNot TestApp.Main Then g.FindForm().Close()
    End Sub

    ' The text pixels of the grid's first cell, read once the grid has rows; a modal dialog's handler keeps them to
    ' assert after the dialog has closed.
    Private Function FirstCellInk(g As DataGridView) As List(Of Integer)
        WaitFor(Function() g.Rows.Count > 0, 10000)
        g.ClearSelection() ' white on Sienna is not dark
        Pump(300)
        Return Ink(g.Rows(0).Cells(0))
    End Function

    ' Answers the next font dialog (Mono's DialogForm): picks the size in its list, then OK.
    Private Sub AnswerFontDialog(size As String)
        OnDialog(Of Form)(Sub(f)
                              Dim sizes = AllControls(f).OfType(Of ListBox)().First(Function(l) l.Items.Contains(size))
                              sizes.SelectedIndex = sizes.Items.IndexOf(size)
                              AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                          End Sub, "DialogForm")
    End Sub

    ' A right-click on a column header opens its menu and leaves the rows as they are; a left one sorts.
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
