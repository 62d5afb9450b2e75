' Rows added through "Advanced Add Row" and "How many?" and saved, and the
' Management "Tables" dialogs (create, delete, update).
Public Class TableDdlTests

    ' FrmAddRow adds the rows asked for; the main Save writes them.
    <Test>
    Public Sub AdvancedAddRowAddsRowsThatSaveWrites()
        MakeTable("h5_addrow", "a:1", "b:2")
        OpenTable("h5_addrow")
        Dim m = TestApp.Main
        AnswerMessageBoxes(DialogResult.Yes)
        OnDialog(Of frmAddRow)(Sub(f) f.BeginInvoke(Sub()
                                                       f.rbAddN.Checked = True
                                                       f.nudCount.Value = 3
                                                       f.btnApply.PerformClick()
                                                   End Sub))
        m.AdvancedToolStripMenuItem.PerformClick()
        Assert.AreEqual(5, CType(Settings.DataSourceBindingSource.List, DataView).Table.Rows.Count)
        For i = 2 To 4
            Grid().Rows(i).Cells("name").Value = "n" & i
        Next
        m.btnSave1.PerformClick()
        WaitFor(Function() CLng(Scalar("SELECT count(*) FROM public.h5_addrow")) = 5, 15000)
        Assert.AreEqual(3L, Scalar("SELECT count(*) FROM public.h5_addrow WHERE name LIKE 'n%'"))
    End Sub

    ' Main "Add multiple rows > How many?" and the row menu's "Add more than one row" add the number typed
    ' into the box of the open drop-down, on Enter (keypad's too), and say a text is no number; the row menu's
    ' "Add one row" adds one.
    <Test>
    Public Sub HowManyAddsRowsAskedFor()
        MakeTable("h5_many", "a:1", "b:2")
        OpenTable("h5_many")
        Dim m = TestApp.Main
        AnswerMessageBoxes()
        ' The pointer crosses a "How many?" caption without a click, as a hand moves to the box below it.
        Dim clickItems = Sub(items As ToolStripItem()) Array.ForEach(items, Sub(i) XClick(i.Owner, i.Bounds, If(i.Text = "How many?", "", "1")))
        clickItems({m.tsddbAdd, m.ToolStripMenuItem3, m.HowMuchToolStripMenuItem, m.tstxtHowMuch})
        XDo("type 2") : XDo("key Return")
        Assert.AreEqual(4, View().Count)
        clickItems({m.tsddbAdd, m.ToolStripMenuItem3, m.tstxtHowMuch})
        XDo("key BackSpace") : XDo("type abc") : XDo("key KP_Enter")
        CollectionAssert.AreEqual({"Please write a positive number"}, Messages)
        XClick(Grid(), Grid().GetCellDisplayRectangle(-1, 0, False), "3")
        clickItems({m.ToolStripMenuItem6, m.ToolStripMenuItem11, m.ToolStripMenuItem8, m.tstxtHowManyFromMenu})
        XDo("type 1") : XDo("key Return")
        Assert.AreEqual(5, View().Count)
        m.AddOneRowToolStripMenuItem.PerformClick()
        Assert.AreEqual(6, View().Count)
    End Sub

    ' Table_new builds CREATE TABLE in the current schema from the column grid and runs it.
    <Test>
    Public Sub CreateTableThroughTableNew()
        Sql("DROP TABLE IF EXISTS public.h5_made")
        Login()
        AnswerMessageBoxes()
        Dim preview = ""
        OnDialog(Of table_new)(Sub(f) f.BeginInvoke(Sub()
                                                        Dim g = f.dgvColumns
                                                        ' Into the cell of the column whose header the user sees: text typed, a check box clicked.
                                                        Dim type = Sub(r As Integer, col As String, text As String)
                                                                       g.CurrentCell = g.Rows(r).Cells(col)
                                                                       g.BeginEdit(True)
                                                                       If text Is Nothing Then
                                                                           Raise(g, "OnCellContentClick", New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, r))
                                                                       Else
                                                                           g.EditingControl.Text = text
                                                                       End If
                                                                       g.EndEdit()
                                                                   End Sub
                                                        ' Mono makes the form's BindingContext at the first edit of a combo cell and rebinds the grid then, which ends that edit.
                                                        Dim made = f.BindingContext
                                                        f.txtTableName.Text = "h5_made"
                                                        f.nudColumns.Value = 2
                                                        type(0, "colName", "code") : type(0, "colType", "integer") : type(0, "colNotNull", Nothing) : type(0, "colPK", Nothing)
                                                        type(1, "colName", "label") : type(1, "colType", "character varying") : type(1, "colLength", "30")
                                                        f.btnCreate.PerformClick()
                                                        preview = f.txtpreview.Text
                                                        f.Close()
                                                    End Sub))
        TestApp.Main.CreateToolStripMenuItem.PerformClick()
        StringAssert.StartsWith("CREATE TABLE ""public"".""h5_made""", preview)
        Dim cols = Table("SELECT column_name, data_type, character_maximum_length, is_nullable FROM information_schema.columns WHERE table_schema = 'public' AND table_name = 'h5_made' ORDER BY ordinal_position")
        Assert.AreEqual(2, cols.Rows.Count)
        Assert.AreEqual("integer|NO", cols.Rows(0)("data_type") & "|" & cols.Rows(0)("is_nullable"))
        Assert.AreEqual("character varying|30", cols.Rows(1)("data_type") & "|" & cols.Rows(1)("character_maximum_length"))
        Assert.AreEqual(1L, Scalar("SELECT count(*) FROM information_schema.table_constraints WHERE table_name = 'h5_made' AND constraint_type = 'PRIMARY KEY'"))
    End Sub

    ' Table_delete lists the current schema's tables and drops the one chosen in its tree from that schema.
    <Test>
    Public Sub DeleteTableThroughTableDelete()
        MakeTable("h5_drop", "a:1")
        Sql("DROP SCHEMA IF EXISTS h5_del CASCADE")
        Sql("CREATE SCHEMA h5_del")
        Sql("CREATE TABLE h5_del.h5_drop (x integer)")
        StartMain().cboSelectdb.SelectedItem = "h5_del"
        WaitFor(Function() FindNode(TestApp.Main.TCTreev, "h5_drop") IsNot Nothing, 20000)
        Dim listed = 0
        AnswerMessageBoxes(DialogResult.Yes)
        OnDialog(Of table_delete)(Sub(f) f.BeginInvoke(Sub()
                                                           listed = f.TreeView1.Nodes(0).Nodes.Count
                                                           f.TreeView1.SelectedNode = FindNode(f, "h5_drop")
                                                           f.btnAdd.PerformClick()
                                                           f.Close()
                                                       End Sub))
        TestApp.Main.DeleteToolStripMenuItem.PerformClick()
        Assert.AreEqual(1, listed)
        Assert.AreEqual(0L, Scalar("SELECT count(*) FROM information_schema.tables WHERE table_schema = 'h5_del'"))
        Assert.AreEqual(1L, Scalar("SELECT count(*) FROM information_schema.tables WHERE table_name = 'h5_drop'"))
        Sql("DROP SCHEMA h5_del")
        Login()
        AnswerMessageBoxes(DialogResult.Yes)
        OnDialog(Of table_delete)(Sub(f) f.BeginInvoke(Sub()
                                                           f.TreeView1.SelectedNode = FindNode(f, "h5_drop")
                                                           f.btnAdd.PerformClick()
                                                           f.Close()
                                                       End Sub))
        TestApp.Main.DeleteToolStripMenuItem.PerformClick()
        Assert.AreEqual(0L, Scalar("SELECT count(*) FROM information_schema.tables WHERE table_name = 'h5_drop'"))
    End Sub

    ' Adds column to table through Management's table_update: Add, Select, the column and what choose sets, Add, Execute.
    Private Shared Sub AddColumn(table As String, column As String, choose As Action(Of table_update), Optional schema As String = Nothing)
        Login()
        If schema IsNot Nothing Then StartMain().cboSelectdb.SelectedItem = schema
        Settings.Login_Table_Cnn = table
        AnswerMessageBoxes()
        OnDialog(Of table_update)(Sub(f) f.BeginInvoke(Sub()
                                                           f.rbAdd.Checked = True
                                                           f.btnSelect.PerformClick()
                                                           f.txtcolumn.Text = column
                                                           choose(f)
                                                           f.btnAdd.PerformClick()
                                                           f.btnAdd1.PerformClick()
                                                           f.btnExecute.PerformClick()
                                                           f.Close()
                                                       End Sub))
        TestApp.Main.UpdateToolStripMenuItem.PerformClick()
    End Sub

    ' Table_update adds a NOT NULL column with a length to the current table.
    <Test>
    Public Sub AddColumnThroughTableUpdate()
        MakeTable("h5_upd")
        AddColumn("h5_upd", "note", Sub(f)
                                        f.cboDataType.SelectedItem = "character varying"
                                        f.txtlength.Text = "20"
                                        f.cbNotNull.Checked = True
                                    End Sub)
        Dim col = Table("SELECT data_type, character_maximum_length, is_nullable FROM information_schema.columns WHERE table_name = 'h5_upd' AND column_name = 'note'")
        Assert.AreEqual(1, col.Rows.Count, "column added")
        Assert.AreEqual("character varying|20|NO", col.Rows(0)(0) & "|" & col.Rows(0)(1) & "|" & col.Rows(0)(2))
        ' With another schema chosen, its table of that name gets the column, not public's.
        Sql("DROP SCHEMA IF EXISTS h5_sch CASCADE")
        Sql("CREATE SCHEMA h5_sch")
        Sql("CREATE TABLE h5_sch.h5_upd (x integer)")
        AddColumn("h5_upd", "n2", Sub(f) f.cboDataType.SelectedItem = "integer", "h5_sch")
        Assert.AreEqual("h5_sch", Scalar("SELECT string_agg(table_schema, ',') FROM information_schema.columns WHERE table_name = 'h5_upd' AND column_name = 'n2'"))
        Sql("DROP SCHEMA h5_sch CASCADE")
    End Sub

    ' With "Primary Key" ticked (no data type then), Add builds the ADD COLUMN ... BIGSERIAL PRIMARY KEY.
    <Test>
    Public Sub AddPrimaryKeyColumnThroughTableUpdate()
        Sql("DROP TABLE IF EXISTS public.h21_nopk")
        Sql("CREATE TABLE public.h21_nopk (name varchar(50))")
        AddColumn("h21_nopk", "nr", Sub(f) f.cbPK.Checked = True)
        Dim col = Table("SELECT data_type FROM information_schema.columns WHERE table_name = 'h21_nopk' AND column_name = 'nr'")
        Assert.AreEqual(1, col.Rows.Count, "column added")
        Assert.AreEqual("bigint", col.Rows(0)(0))
        ' Remove with "Primary Key" ticked drops the key and keeps the column.
        AddColumn("h21_nopk", "nr", Sub(f)
                                        f.rbRemove.Checked = True
                                        f.btnSelect.PerformClick()
                                        f.txtcolumn.Text = "nr"
                                        f.cbPK.Checked = True
                                    End Sub)
        Assert.AreEqual(1L, Scalar("SELECT count(*) FROM information_schema.columns WHERE table_name = 'h21_nopk' AND column_name = 'nr'"), "column kept")
        Assert.AreEqual(0L, Scalar("SELECT count(*) FROM information_schema.table_constraints WHERE table_name = 'h21_nopk' AND constraint_type = 'PRIMARY KEY'"), "key dropped")
    End Sub
End Class
