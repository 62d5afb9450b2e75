' The object tree and its search box, opening a table in the current tab and in a new tab, the tab menu.
Public Class TreeTests
    ' The main window on the public schema, its Tables tree filled.
    Private Sub StartOnPublic()
        TestApp.MakeTable("h3_items", "apple:1", "pear:2")
        TestApp.MakeTable("h3_other", "x:3")
        TestApp.StartMain()
        TestApp.ShowPublic("h3_other")
        TestApp.Pump(300)
    End Sub

    Private Sub OpenWith(item As ToolStripMenuItem, table As String)
        TestApp.Main.Tree1.SelectedNode = TestApp.FindNode(TestApp.Main.TCTreev, table)
        item.PerformClick()
        TestApp.WaitFor(Function() TestApp.Main.txthidetable.Text = table AndAlso TestApp.Grid() IsNot Nothing AndAlso TestApp.Grid().Rows.Count > 0, 20000)
        TestApp.Pump(300)
    End Sub

    <Test>
    Public Sub SearchBoxMarksMatchingTablesAndClearResets()
        StartOnPublic()
        TestApp.Main.txtSearchTree.Text = "h3_o"
        Dim other = TestApp.FindNode(TestApp.Main.TCTreev, "h3_other")
        Assert.AreSame(other, TestApp.Main.Tree1.SelectedNode)
        Assert.AreEqual(Color.Orange, other.BackColor)
        Assert.AreEqual(Color.White, TestApp.FindNode(TestApp.Main.TCTreev, "h3_items").BackColor)
        TestApp.Main.btnClearSearch.PerformClick()
        Assert.AreEqual(Color.White, other.BackColor)
        Assert.AreEqual("", TestApp.Main.txtSearchTree.Text)
    End Sub

    ' On the Functions tab the toolbar's refresh shows a new function, the search box selects it, Clear resets it.
    <Test>
    Public Sub FunctionsTabRefreshesAndSearches()
        TestApp.Sql("DROP FUNCTION IF EXISTS public.h21_fb()")
        StartOnPublic()
        TestApp.Main.TCTreev.SelectedIndex = 3
        TestApp.Sql("CREATE FUNCTION public.h21_fb() RETURNS int LANGUAGE sql AS 'SELECT 2'")
        TestApp.Main.ToolStripbtnRefresh.PerformClick()
        Dim fb = TestApp.FindNode(TestApp.Main.TCTreev, "h21_fb")
        Assert.IsNotNull(fb)
        TestApp.Main.txtSearchTree.Text = "h21_f"
        Assert.AreSame(fb, fb.TreeView.SelectedNode)
        Assert.AreEqual(Color.Orange, fb.BackColor)
        TestApp.Main.btnClearSearch.PerformClick()
        Assert.AreEqual(Color.White, fb.BackColor)
    End Sub

    <Test>
    Public Sub OpenInCurrentTabFillsDataAndMetadataTabs()
        TestApp.Sql("CREATE SCHEMA IF NOT EXISTS h3_more; CREATE TABLE IF NOT EXISTS h3_more.h3_items (other text)")
        StartOnPublic()
        OpenWith(TestApp.Main.InCurrentTabToolStripMenuItem, "h3_items")
        Assert.AreEqual(1, TestApp.Main.tcTables.TabPages.Count)
        Assert.AreEqual("h3_items", TestApp.Main.tcTables.SelectedTab.Text)
        Assert.AreEqual({"Data", "Columns", "Constraints", "Privileges"}, TestApp.Main.tcTabInsideTables.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray())
        Assert.AreEqual("pear", TestApp.Grid().Rows(1).Cells("name").Value)
        Dim cols = DirectCast(TestApp.Main.tcTabInsideTables.TabPages(1).Controls(0), DataGridView)
        Assert.AreEqual(4, cols.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
    End Sub

    ' With a table open, the tree panel's strip covers none of the Columns grid's cells (Mono laid it out 92
    ' pixels wide); a click on it shows the tree, another hides it.
    <Test>
    Public Sub TreeStripCoversNoCellAndShowsAndHidesTree()
        TestApp.MakeTable("h3_wide", "a:1")
        TestApp.Sql("ALTER TABLE public.h3_wide ADD COLUMN c1 text, ADD COLUMN c2 text, ADD COLUMN c3 text, ADD COLUMN c4 text")
        StartOnPublic()
        OpenWith(TestApp.Main.InCurrentTabToolStripMenuItem, "h3_wide")
        Dim m = TestApp.Main
        m.Left = 0 ' wider than the screen, it starts left of it
        m.tcTabInsideTables.SelectedIndex = 1
        TestApp.Pump(300)
        Dim g = DirectCast(m.tcTabInsideTables.TabPages(1).Controls(0), DataGridView)
        Dim strip = m.ToolStrip8.RectangleToScreen(m.ToolStrip8.ClientRectangle)
        For Each r As DataGridViewRow In g.Rows
            Assert.IsFalse(strip.IntersectsWith(g.RectangleToScreen(g.GetCellDisplayRectangle(0, r.Index, False))), "row " & r.Index)
        Next
        For Each shown In {True, False}
            TestApp.XClick(m.ToolStrip8, m.ToolStrip8.Items.Cast(Of ToolStripItem)().First(Function(i) i.Visible).Bounds)
            Assert.AreEqual(shown, Not m.spc1.Panel1Collapsed)
        Next
    End Sub

    <Test>
    Public Sub OpenInNewTabMarksOldTabReadOnlyAndTabMenuAddsRenamesRemoves()
        StartOnPublic()
        OpenWith(TestApp.Main.InCurrentTabToolStripMenuItem, "h3_items")
        OpenWith(TestApp.Main.InANewTabToolStripMenuItem, "h3_other")
        Dim tabs = Function() TestApp.Main.tcTables.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray()
        Assert.AreEqual({"h3_items (RO)", "h3_other"}, tabs())
        Assert.AreEqual(1, TestApp.Main.tcTables.SelectedIndex)
        Assert.AreEqual("x", TestApp.Grid().Rows(0).Cells("name").Value)
        TestApp.Main.tsmAdd.PerformClick()
        Assert.AreEqual(2, TestApp.Main.tcTables.SelectedIndex)
        TestApp.Main.txtTabRename.Text = "Mine"
        Assert.AreEqual({"h3_items (RO)", "h3_other", "Mine"}, tabs())
        TestApp.Main.tsmRemove.PerformClick()
        Assert.AreEqual({"h3_items (RO)", "h3_other"}, tabs())
        Assert.AreEqual(1, TestApp.Main.tcTables.SelectedIndex)
        ' The next table opened goes into the grid of the tab left selected.
        OpenWith(TestApp.Main.InCurrentTabToolStripMenuItem, "h3_items")
        Dim shown = DirectCast(TestApp.Main.tcTables.SelectedTab.Controls(0), TabControl).TabPages(0).Controls(0)
        Assert.AreEqual("apple", DirectCast(shown, DataGridView).Rows(0).Cells("name").Value)
        ' From a tab that is not the last, a new tab is added at the end and shown.
        TestApp.Main.tsmAdd.PerformClick()
        TestApp.Main.tcTables.SelectedIndex = 1
        OpenWith(TestApp.Main.InANewTabToolStripMenuItem, "h3_other")
        Assert.AreEqual(3, TestApp.Main.tcTables.SelectedIndex)
        Assert.AreEqual("h3_other", tabs().Last())
    End Sub
End Class
