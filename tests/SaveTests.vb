' Saving, autosave, discarding and the overview of pending changes.
Public Class SaveTests
    Private Shared Sub OpenItems(Optional beforeOpen As Action = Nothing)
        MakeTable("h10_save", "a:1", "b:2", "c:3")
        StartMain()
        If beforeOpen IsNot Nothing Then beforeOpen()
        OpenTable("h10_save")
    End Sub

    Private Shared Sub SetName(i As Integer, value As Object)
        View()(i)("name") = value
        View()(i).EndEdit()
    End Sub

    Private Shared Function DbNames() As String()
        Return Table("SELECT name FROM public.h10_save ORDER BY id").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray()
    End Function

    ' Main "Save" writes the edited row to the table.
    <Test>
    Public Sub SaveWritesEditToDatabase()
        OpenItems()
        ' Left as a user's click on Save leaves it under Mono: the cell's edit ended, its row's not.
        Grid().CurrentCell = Grid().Rows(1).Cells("name")
        Dim r = View()(1)
        r.BeginEdit()
        r("name") = "saved"
        AnswerMessageBoxes()
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() DbNames()(1) = "saved", 20000)
        Assert.IsNull(View().Table.GetChanges())
    End Sub

    ' "Add one row", values typed into the new row's cells by keyboard, then Save inserts it.
    <Test>
    Public Sub AddedRowTypedIntoIsSaved()
        OpenItems()
        TestApp.Main.AddRowToolStripMenuItem.PerformClick()
        TypeInto(3, "name", "d", Keys.Tab)
        TypeInto(3, "qty", "4", Keys.Enter)
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        CollectionAssert.AreEqual({"a", "b", "c", "d"}, GridNames())
        AnswerMessageBoxes()
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() DbNames().Length = 4, 20000)
        CollectionAssert.AreEqual({"a", "b", "c", "d"}, DbNames())
        Assert.AreEqual(4, Scalar("SELECT qty FROM public.h10_save WHERE name = 'd'"))
    End Sub

    ' On a grid sorted by a click on a header: the added row is current where the sort puts it, and
    ' what is typed into it or into another row stays in that row, which moves when it is left (the text
    ' went into other rows, and the grid threw).
    <Test>
    Public Sub AddedRowTypedIntoOnSortedGrid()
        OpenItems()
        Dim h = Grid().GetCellDisplayRectangle(Grid().Columns("name").Index, -1, False)
        For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            Raise(Grid(), m, New MouseEventArgs(MouseButtons.Left, 1, h.X + 5, h.Y + 5, 0))
        Next
        Pump(100)
        TestApp.Main.AddRowToolStripMenuItem.PerformClick()
        TypeInto(Grid().CurrentCell.RowIndex, "name", "d", Keys.Enter)
        TypeInto(3, "qty", "4", Keys.Enter)
        TypeInto(1, "name", "e", Keys.Tab)
        TypeInto(1, "qty", "5", Keys.Enter)
        CollectionAssert.AreEqual({"a", "c", "d", "e"}, GridNames())
        CollectionAssert.AreEqual({1, 3, 4, 5}, View().Cast(Of DataRowView).Select(Function(r) r("qty")))
    End Sub

    ' A click on the cell, the text typed into its editor, then the key that ends the edit.
    Private Shared Sub TypeInto(row As Integer, column As String, text As String, key As Keys)
        Grid().CurrentCell = Grid().Rows(row).Cells(column)
        Grid().BeginEdit(True)
        Grid().EditingControl.Text = text
        Raise(Grid().EditingControl, "ProcessDialogKey", key)
        Pump(100)
    End Sub

    ' Nothing to save is said so; a save the database refuses is reported and the edit
    ' stays pending, also when it is refused as the table is opened again or the window closed (which stays);
    ' opening a table again offers to save pending edits first.
    <Test>
    Public Sub SaveWithNothingRefusedAndOnReopen()
        OpenItems()
        Sql("ALTER TABLE public.h10_save ADD CHECK (name <> 'bad')")
        AnswerMessageBoxes(DialogResult.Yes)
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() Messages.Count = 1, 10000)
        Assert.AreEqual("No changes found!", Messages(0))

        SetName(0, "bad")
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() Messages.Count = 2, 20000)
        StringAssert.Contains("could not be updated", Messages(1))
        Assert.AreEqual("a", DbNames()(0))
        Assert.IsNotNull(View().Table.GetChanges())
        OpenTable("h10_save")
        StringAssert.Contains("could not be updated", Messages(3))
        Assert.AreEqual("bad", View()(0)("name"))
        Dim asked = Messages.Count
        Post(TestApp.Main, &H10, 0) ' the window's close
        WaitFor(Function() Messages.Count = asked + 2, 20000)
        StringAssert.Contains("check", Messages.Last())
        Assert.IsTrue(TestApp.Main.Visible)
        Assert.AreEqual("bad", View()(0)("name"))

        SetName(0, "good")
        OpenTable("h10_save")
        WaitFor(Function() DbNames()(0) = "good", 20000)
        StringAssert.Contains("Do you want to save them?", Messages(2))
    End Sub

    ' What is typed into the row the user is still in is saved when another table is opened
    ' (a row added and typed into) and when the window is closed (a cell's editor still open), both asked first.
    <Test>
    Public Sub RowStillInEditSavedOnTableChangeAndClose()
        OpenItems()
        TestApp.Main.AddRowToolStripMenuItem.PerformClick()
        TypeInto(3, "name", "d", Keys.Enter)
        TypeInto(3, "qty", "4", Keys.Enter)
        AnswerMessageBoxes(DialogResult.Yes)
        Dim g = Grid()
        OpenTable("h10_save")
        WaitFor(Function() Grid() IsNot g, 20000)
        Assert.AreEqual("Saved records: 1", Messages(1))
        Assert.AreEqual(4, Scalar("SELECT qty FROM public.h10_save WHERE name = 'd'"))
        TypeInto(0, "name", "x", Keys.Tab)
        Grid().BeginEdit(True)
        Grid().EditingControl.Text = "9"
        Post(TestApp.Main, &H10, 0) ' the window's close
        WaitFor(Function() Not TestApp.Main.Visible, 20000)
        Assert.AreEqual({"x", "9"}, Table("SELECT name, qty FROM public.h10_save WHERE id = 1").Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    ' "Auto-Save" set to 2 minutes arms the timer; its tick saves the pending edit.
    <Test>
    Public Sub AutosaveTimerSavesEdit()
        Settings.AutoSave_Time = 300000
        Settings.AutoSave_Enabled = False
        AnswerMessageBoxes()
        ' Before a table is open: frmTimerSave's Settings.Save cannot store the grid's BindingSource.
        OpenItems(Sub()
                      OnDialog(Of frmTimerSave)(Sub(f)
                                                    f.rb2m.Checked = True
                                                    f.cbEnabled.Checked = True
                                                    ' Clicked after the poll's tick, so its message box can be answered.
                                                    f.BeginInvoke(New Action(AddressOf f.btnOK.PerformClick))
                                                End Sub)
                      Click(TestApp.Main.btnAutoSaving)
                  End Sub)
        Assert.AreEqual(120000, Settings.AutoSave_Time)
        Assert.IsTrue(TestApp.Main.Timersave.Enabled)
        Assert.AreEqual(120000, TestApp.Main.Timersave.Interval)
        ' The row typed into is still the current one, and its next cell's editor is still open.
        TypeInto(2, "name", "auto", Keys.Tab)
        Grid().BeginEdit(True)
        Grid().EditingControl.Text = "9"
        Raise(TestApp.Main.Timersave, "OnTick", EventArgs.Empty) ' the armed timer's tick, once
        Assert.AreEqual({"auto", "9"}, Table("SELECT name, qty FROM public.h10_save WHERE id = 3").Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    ' "Revert all changes" (its shortcut Ctrl+R, as the form's key handling gets it) rejects every
    ' edit; "Revert partially > modified" reverts the ticked row.
    <Test>
    Public Sub DiscardRevertsEdits()
        OpenItems()
        SetName(0, "x")
        Dim m = Message.Create(Grid().Handle, &H100, New IntPtr(Keys.R), IntPtr.Zero)
        Raise(TestApp.Main, "ProcessCmdKey", m, Keys.Control Or Keys.R)
        Assert.AreEqual("a", View()(0)("name"))
        SetName(1, "y")
        SetName(2, "z")
        Dim revertFirstItem = Sub()
                                  OnDialog(Of frmDiscardOnly)(Sub(f)
                                                                  f.lv1.Items(0).Checked = True
                                                                  f.btnApply.PerformClick()
                                                                  f.Close()
                                                              End Sub)
                                  TestApp.Main.tsmiRevertModified.PerformClick()
                                  Assert.AreEqual({"a", "b", "z"}, View().Cast(Of DataRowView).Select(Function(r) r("name").ToString()).ToArray())
                              End Sub
        revertFirstItem()
        ' Only the ticked row goes back, though another row holds the same new value.
        SetName(1, "z")
        revertFirstItem()
    End Sub

    ' Ctrl+S from the grid saves whichever ribbon tab is shown, also after the ribbon's "How many?" box
    ' was used (Mono left the keys in it; a click on the grid gives them back). Ctrl+S goes as Mono's message
    ' loop sends it, to the ProcessCmdKey of the control that has the keys; the ribbon shows Main, then Data.
    <Test>
    Public Sub CtrlSFromGridSavesOnAnyRibbonTab()
        OpenItems()
        SetName(1, "saved")
        Dim m = TestApp.Main
        m.tsddbAdd.ShowDropDown()
        m.ToolStripMenuItem3.ShowDropDown()
        m.tstxtHowMuch.Focus()
        m.tstxtHowMuch.Text = "1"
        Post(m.tstxtHowMuch.TextBox, &H101, Keys.Enter)
        Pump(100)
        m.tsddbAdd.HideDropDown() ' as the click on the grid closes it
        For Each page In {1, 3}
            m.tbcMenu.SelectedIndex = page
            Post(Grid(), &H201, 1) ' mouse down and up
            Post(Grid(), &H202, 0)
            Pump(300)
            Assert.IsTrue(Grid().Focused, "the clicked grid has the keys")
        Next
        AnswerMessageBoxes()
        Raise(Grid(), "ProcessCmdKey", Message.Create(Grid().Handle, &H100, New IntPtr(Keys.S), IntPtr.Zero), Keys.Control Or Keys.S)
        WaitFor(Function() DbNames().Length = 4 AndAlso DbNames()(1) = "saved", 20000)
    End Sub

    ' "Overview" counts the deleted and modified rows.
    <Test>
    Public Sub OverviewCountsPendingChanges()
        OpenItems()
        SetName(0, "x")
        View()(2).Delete()
        Dim deleted = "", modified = ""
        OnDialog(Of frmComparisonChanges)(Sub(f)
                                              deleted = f.lblDeletedRows.Text
                                              modified = f.lblModifiedRows.Text
                                              f.Close()
                                          End Sub)
        TestApp.Main.btnTableOfChanges.PerformClick()
        StringAssert.EndsWith("(1 row(s) deleted)", deleted)
        StringAssert.EndsWith("(1 row(s) modified)", modified)
    End Sub

    ' Cells only clicked (a date, NULLs, numbers, text) leave their rows unchanged; the row typed
    ' into through the input box is the one modified.
    <Test>
    Public Sub OnlyTypedRowIsModified()
        OpenItems(Sub() Sql("ALTER TABLE public.h10_save ADD COLUMN due date; UPDATE public.h10_save SET due = '2021-03-04' WHERE id = 1"))
        For Each r As DataGridViewRow In Grid().Rows
            For Each c As DataGridViewCell In r.Cells
                Grid().CurrentCell = c
            Next
        Next
        Grid().CurrentCell = Grid().Rows(1).Cells("name")
        TestApp.Main.txtCellContent.Text = "typed"
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        Assert.AreEqual("typed", View().Table.GetChanges(DataRowState.Modified).Rows.Cast(Of DataRow).Single()("name"))
    End Sub

    ' "Revert partially > deleted", on a grid sorted by name, all items of the two removed rows ticked, brings
    ' each row back with each value in its own column, and changes no other row, into the grid of this table though
    ' the dialog was used on an earlier one.
    <Test>
    Public Sub DiscardRevertsDeletedRow()
        OpenItems()
        XClick(Grid(), Grid().GetCellDisplayRectangle(Grid().Columns("name").Index, -1, False))
        For Each r In {1, 0}
            XClick(Grid(), Grid().GetCellDisplayRectangle(Grid().Columns("name").Index, r, False))
            TestApp.Main.DeleteOnlySelectedRowToolStripMenuItem.PerformClick()
        Next
        OnDialog(Of frmDiscardOnly)(Sub(f)
                                        For Each it As ListViewItem In f.lv2.Items
                                            it.Checked = True
                                        Next
                                        f.btnApply.PerformClick()
                                        f.Close()
                                    End Sub)
        TestApp.Main.tsmiRevertDeleted.PerformClick()
        Assert.AreEqual({"2", "b", "2", "2.50"}, View()(1).Row.ItemArray.Select(Function(v) v.ToString()).ToArray())
        CollectionAssert.AreEqual({"a", "b", "c"}, GridNames())
        ' Main "Save" then keeps the rows in the table (it deleted them); their serial ids are new ones.
        Dim g = Grid()
        AnswerMessageBoxes()
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() Grid() IsNot g, 20000)
        Assert.AreEqual("c33.50 a11.50 b22.50", Scalar("SELECT string_agg(name || qty || price, ' ' ORDER BY id) FROM public.h10_save"))
    End Sub

    ' "Revert only added", on a grid sorted by name, removes the rows whose lines (one per column) are ticked,
    ' each once, and only those: first two of four added rows, then one more of those the list still shows. Save
    ' writes the fourth. The dialog, last closed on its Deleted page, opens on its Added page.
    <Test>
    Public Sub RevertOnlyAddedRemovesTickedRowsOnce()
        OpenItems()
        XClick(Grid(), Grid().GetCellDisplayRectangle(Grid().Columns("name").Index, -1, False))
        For Each n In {"a2", "b2", "c2", "d2"}
            TestApp.Main.AddRowToolStripMenuItem.PerformClick()
            TypeInto(Grid().CurrentCell.RowIndex, "name", n, Keys.Enter)
        Next
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        OnDialog(Of frmDiscardOnly)(Sub(f) f.BeginInvoke(Sub() f.Close()))
        TestApp.Main.tsmiRevertDeleted.PerformClick()
        AnswerMessageBoxes()
        Dim shown As String() = Nothing
        ' Clicked after the dialog handler returns, so a message box gets answered.
        OnDialog(Of frmDiscardOnly)(Sub(f) f.BeginInvoke(Sub()
                                                             shown = f.tc1.TabPages.Cast(Of TabPage).Where(Function(p) p.Visible).Select(Function(p) p.Text).ToArray()
                                                             For Each name In {"a2 c2", "d2"}
                                                                 Dim rows = f.lv3.Items.Cast(Of ListViewItem).Where(Function(i) name.Split(" "c).Contains(i.SubItems(2).Text)).Select(Function(i) i.Text).ToList()
                                                                 For Each it As ListViewItem In f.lv3.Items
                                                                     it.Checked = rows.Contains(it.Text)
                                                                 Next
                                                                 f.btnApply.PerformClick()
                                                             Next
                                                             f.Close()
                                                         End Sub))
        TestApp.Main.RevertOnlyAddedRowsToolStripMenuItem.PerformClick()
        CollectionAssert.AreEqual({"Added Row(s)"}, shown)
        CollectionAssert.AreEqual({"a", "b", "b2", "c"}, GridNames())
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() DbNames().Length = 4, 20000)
        CollectionAssert.AreEqual({"a", "b", "c", "b2"}, DbNames())
    End Sub

    ' Editors opened on every cell of two rows (a date, NULLs, numbers, text) and left untyped leave
    ' those rows as they were; the row typed into is the one modified.
    <Test>
    Public Sub EditorLeftUntypedLeavesRowUnchanged()
        OpenItems(Sub() Sql("ALTER TABLE public.h10_save ADD COLUMN due date, ADD COLUMN note text; UPDATE public.h10_save SET due = '2021-03-04', note = 'n' WHERE id = 3"))
        TypeInto(0, "name", "typed", Keys.Enter)
        For Each r In {1, 2}
            For Each c As DataGridViewCell In Grid().Rows(r).Cells
                Grid().CurrentCell = c
                Grid().BeginEdit(True)
            Next
        Next
        Grid().CurrentCell = Grid().Rows(0).Cells("name")
        Assert.AreEqual("typed", View().Table.GetChanges(DataRowState.Modified).Rows.Cast(Of DataRow).Single()("name"))
    End Sub
End Class
