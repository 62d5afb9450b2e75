' Paging, reload, preview of the columns, the floating table window.
Public Class PagingTests
    Private Sub Open25()
        Settings.Str_Rows_Show = "1000"
        Dim rows = Enumerable.Range(1, 25).Select(Function(i) "r" & i & ":" & i).ToArray()
        MakeTable("h10_page", rows)
        OpenTable("h10_page")
    End Sub

    ' 10 rows a page from the combo, page 3 from the spinner's arrow, move last / first from the row menu.
    <Test>
    Public Sub PagesThroughTable()
        Open25()
        TestApp.Main.cboRowPage.SelectedItem = "10"
        WaitFor(Function() TestApp.Main.cboRowPage.Enabled AndAlso Grid().Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 10, 20000)
        Assert.AreEqual("10", Settings.Str_Rows_Show)
        ' Two clicks on the spinner's up arrow: each reads its page once (1 s pause), not once per earlier load.
        Dim w = Stopwatch.StartNew()
        TestApp.Main.Nud1.UpButton()
        TestApp.Main.Nud1.UpButton()
        Assert.Less(w.ElapsedMilliseconds, 6000L)
        WaitFor(Function() TestApp.Main.cboRowPage.Enabled AndAlso CStr(Grid().Rows(0).Cells("name").Value) = "r21", 20000)
        Assert.AreEqual("21-25 of 25 rows fetched", TestApp.Main.lblAllCount.Text)
        Assert.AreEqual(3D, TestApp.Main.Nud1.Maximum)
        TestApp.Main.cmsLastRow.PerformClick()
        Pump(200)
        Assert.AreEqual("r25", CStr(Grid().CurrentRow.Cells("name").Value))
        TestApp.Main.cmsFirstRow.PerformClick()
        Pump(200)
        Assert.AreEqual("r21", CStr(Grid().CurrentRow.Cells("name").Value))
    End Sub

    ' From page 2 to a one-page table, a new "Rows" value there, back to the big table: page 2 is reached.
    <Test>
    Public Sub SpinnerReachesPagesAfterOnePageTable()
        MakeTable("h21_one", "s1:1")
        Open25()
        TestApp.Main.cboRowPage.SelectedItem = "10"
        TestApp.Main.Nud1.UpButton()
        WaitFor(Function() TestApp.Main.Nud1.Enabled AndAlso CStr(Grid().Rows(0).Cells("name").Value) = "r11", 20000)
        OpenTable("h21_one")
        TestApp.Main.cboRowPage.SelectedItem = "20"
        Assert.IsTrue(TestApp.Main.cboRowPage.Enabled)
        OpenTable("h10_page")
        TestApp.Main.Nud1.UpButton()
        WaitFor(Function() CStr(Grid().Rows(0).Cells("name").Value) = "r21", 20000)
    End Sub

    ' 100 picked in "Rows" on a big table, Enter, Esc (the combo has the keys, the mouse is over the grid) brings
    ' the tree back, and a double-click there opens another table: its load ends alone, as the user sees it.
    <Test>
    Public Sub OtherTableAfterRowsAndEsc()
        Settings.Str_Rows_Show = "1000"
        MakeTable("h24_big")
        Sql("INSERT INTO public.h24_big (name, qty) SELECT 'b' || g, g FROM generate_series(1, 2500) g")
        MakeTable("h24_small", Enumerable.Range(1, 10).Select(Function(i) "s" & i & ":" & i).ToArray())
        OpenTable("h24_big")
        AnswerMessageBoxes()
        Dim combo = TestApp.Main.cboRowPage
        XClick(combo, New Rectangle(combo.Width - 10, 0, 10, combo.Height))
        XClick(combo, New Rectangle(0, combo.Height + 4 * combo.ItemHeight, combo.Width, combo.ItemHeight))
        WaitFor(Function() combo.Enabled AndAlso Grid().Rows.Count = 100, 20000)
        Dim p = Grid().PointToScreen(New Point(Grid().Width \ 2, Grid().Height \ 2))
        XDo("mousemove " & p.X & " " & p.Y) : XDo("key Return Escape")
        Dim node = FindNode(TestApp.Main.TCTreev, "h24_small")
        node.EnsureVisible() ' as the user scrolls the tree to it
        XClick(node.TreeView, node.Bounds, "--repeat 2 1")
        WaitFor(Function() Messages.Count > 0 OrElse TestApp.Main.txttableshow.Text = "h24_small", 20000)
        Pump(2500)
        CollectionAssert.IsEmpty(Messages)
        Assert.AreEqual(Enumerable.Range(1, 10).Select(Function(i) "s" & i).ToArray(), GridNames())
        Assert.AreEqual("h24_small", TestApp.Main.txthidetable.Text)
    End Sub

    ' Main "Reload" reads the table again from the database.
    <Test>
    Public Sub ReloadShowsRowsAddedInDatabase()
        Open25()
        Sql("INSERT INTO public.h10_page (name, qty) VALUES ('late', 99)")
        TestApp.Main.btnReload.PerformClick()
        WaitFor(Function() TestApp.Main.lblAllCount.Text = "1-26 of 26 rows fetched", 20000)
        Assert.AreEqual("late", CStr(Grid().Rows(25).Cells("name").Value))
    End Sub

    ' Tree menu "Preview Table" lists the table's columns in frmTableInfo.
    <Test>
    Public Sub PreviewListsColumns()
        Open25()
        TestApp.Main.TableInfoToolStripMenuItem.PerformClick()
        Dim f As frmTableInfo = Nothing
        WaitFor(Function()
                    f = Application.OpenForms.OfType(Of frmTableInfo)().FirstOrDefault()
                    Return f IsNot Nothing AndAlso f.dgv1.Rows.Count >= 4
                End Function, 10000)
        CollectionAssert.AreEquivalent({"id", "name", "qty", "price"}, GridNames(f.dgv1))
        ' On the Views tab it previews the view chosen there, though a node of the Tables tab was chosen since.
        f.Close()
        Sql("CREATE VIEW public.h10_view AS SELECT id, name FROM public.h10_page")
        Dim m = TestApp.Main
        m.TCTreev.SelectedIndex = 2
        m.LoadProceduresViewsToolStripMenuItem.PerformClick()
        m.tree3.SelectedNode = FindNode(m.TCTreev, "h10_view")
        m.TCTreev.SelectedIndex = 0
        m.Tree1.SelectedNode = m.Tree1.Nodes(0)
        m.TCTreev.SelectedIndex = 2
        m.TableInfoToolStripMenuItem.PerformClick()
        WaitFor(Function()
                    f = Application.OpenForms.OfType(Of frmTableInfo)().FirstOrDefault()
                    Return f IsNot Nothing AndAlso f.dgv1.Rows.Count >= 2
                End Function, 10000)
        CollectionAssert.AreEquivalent({"id", "name"}, GridNames(f.dgv1))
        Assert.IsNotNull(FindNode(m.TCTreev, "h10_view"), "the node keeps its name")
    End Sub

    ' Tree menu "Open > In floating tab" shows the table's rows and columns in frmFloatTable.
    <Test>
    Public Sub FloatingWindowShowsTable()
        Open25()
        TestApp.Main.InFloatingTabToolStripMenuItem.PerformClick()
        Dim f As frmFloatTable = Nothing
        WaitFor(Function()
                    f = Application.OpenForms.OfType(Of frmFloatTable)().FirstOrDefault()
                    Return f IsNot Nothing AndAlso f.dgv1.Rows.Count >= 25
                End Function, 10000)
        Assert.AreEqual("r1", CStr(f.dgv1.Rows(0).Cells("name").Value))
        Assert.AreEqual(4, f.dgv2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' On the Views tab no node is selected yet: the tree menu's floating tab and Preview Table open nothing.
        TestApp.Main.TCTreev.SelectedIndex = 2
        TestApp.Main.InFloatingTabToolStripMenuItem.PerformClick()
        TestApp.Main.TableInfoToolStripMenuItem.PerformClick()
        Pump(300)
        Assert.AreEqual(1, Application.OpenForms.OfType(Of frmFloatTable)().Count())
        Assert.IsEmpty(Application.OpenForms.OfType(Of frmTableInfo)())
    End Sub
End Class
