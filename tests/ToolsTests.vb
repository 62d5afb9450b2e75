' The tools that work on the loaded table.
Public Class ToolsTests
    ''' <summary>
    ''' Every test that calls this starts from the same three rows of h16_tools: names a, b, b with
    ''' qty 1, 2, 2 (the backup test reads ",a,1,"). The second b is the duplicate that the
    ''' distinct-value tests collapse, and the qty total of 5 is what the Sum test expects.
    ''' </summary>
    Private Shared Function OpenItems() As DataGridView
        TestApp.MakeTable("h16_tools", "a:1", "b:2", "b:2")
        TestApp.OpenTable("h16_tools")
        Return TestApp.Grid()
    End Function

    ' Two files imported one after the other, then Save: every line of both reaches the table.
    <Test>
    Public Sub InsertDataFromFileAppendsRowsToGrid()
        ' The grid is taken before the import so that GridNames(g) later reads the rows appended
        ' to this same grid.
        Dim g = OpenItems()
        ' Tab-separated, ending in a line break: one row a line, split on tabs.
        Dim files = {ImportTests.WriteCsv("9" & vbTab & "c" & vbTab & "3" & vbTab & "3.5", "10" & vbTab & "d" & vbTab & "4" & vbTab & "4.5"),
                     ImportTests.WriteCsv("11" & vbTab & "e" & vbTab & "5" & vbTab & "5.5")}
        ' Clicked after the dialog handler returns, so a message box gets answered.
        TestApp.OnDialog(Of frmInsertData)(Sub(f) f.BeginInvoke(Sub()
                                                                   ' Each file gets its own pass: the file dialog is
                                                                   ' answered with that path before Open is clicked,
                                                                   ' and the tab option is ticked before Apply, so the
                                                                   ' two files are appended in turn.
                                                                   For Each csv In files
                                                                       TestApp.AnswerFileDialog(csv)
                                                                       f.btnOpenFile.PerformClick()
                                                                       f.cbDelTab.Checked = True
                                                                       f.btnApplyAction.PerformClick()
                                                                   Next
                                                                   ' Closing the dialog lets the menu click below
                                                                   ' return, so the assertions run after both imports.
                                                                   f.Close()
                                                               End Sub))
        ' Set up before the menu click, so any message box the import raises is answered. The
        ' recorded Messages become the assertion's failure text.
        TestApp.AnswerMessageBoxes()
        TestApp.Main.InsertDataFromFileToolStripMenuItem.PerformClick()
        ' Three original rows plus c and d from the first file and e from the second, in import
        ' order.
        Assert.AreEqual({"a", "b", "b", "c", "d", "e"}, TestApp.GridNames(g), String.Join("|", TestApp.Messages))
        TestApp.Main.btnSave1.PerformClick()
        ' Save writes the appended rows, so the count polled, for up to 20000 ms, is 3 + 2 + 1 =
        ' 6.
        TestApp.WaitFor(Function() CLng(TestApp.Scalar("SELECT count(*) FROM public.h16_tools")) = 6, 20000)
    End Sub

    <Test>
    Public Sub BackupWritesOriginalRows()
        OpenItems()
        ' A GUID in "N" format gives each run its own file name in the temp folder.
        Dim file = Path.Combine(Path.GetTempPath(), "h16_" & Guid.NewGuid().ToString("N") & ".txt")
        TestApp.AnswerMessageBoxes()
        ' Clicked after the dialog handler returns, so the closing message box gets answered.
        TestApp.OnDialog(Of frmBackup)(Sub(f)
                                           ' The save dialog is answered inside the handler,
                                           ' before the deferred Backup click asks for a path.
                                           TestApp.AnswerFileDialog(file)
                                           f.BeginInvoke(Sub()
                                                             f.btnBackup.PerformClick()
                                                             f.Close()
                                                         End Sub)
                                       End Sub)
        Click(TestApp.Main.btnBackup)
        Dim text = IO.File.ReadAllText(file)
        ' The header comes from the table's column names. ",a,1," matches the first row, with its
        ' id before it and its price after it.
        StringAssert.StartsWith("id,name,qty,price", text)
        StringAssert.Contains(",a,1,", text)
    End Sub

    ' Replace All on a grid sorted on that column changes every matching cell, the first row's too, and Save writes them.
    <Test>
    Public Sub FindAndReplaceAllChangesMatchingCells()
        ' This test builds its own four rows (b, a, b, b) instead of calling OpenItems, so that
        ' the first row in id order is one that matches.
        TestApp.MakeTable("h16_tools", "b:1", "a:2", "b:2", "b:2")
        TestApp.OpenTable("h16_tools")
        Dim g = TestApp.Grid()
        ' A click on the name header (row -1) sorts the grid on that column to a, b, b, b before
        ' the replace.
        TestApp.XClick(g, g.GetCellDisplayRectangle(g.Columns("name").Index, -1, False))
        Click(TestApp.Main.btnFindReplace)
        ' The form is still open after the click returns, and the later steps keep using it.
        Dim f = Application.OpenForms.OfType(Of frmFindReplace)().Single()
        f.cboReplace1.Text = "b"
        f.cboReplace2.Text = "z"
        Click(f.btnReplaceAll)
        Assert.AreEqual({"a", "z", "z", "z"}, TestApp.GridNames(g))
        TestApp.AnswerMessageBoxes()
        Click(TestApp.Main.btnSave1)
        ' string_agg with an empty separator joins the names in id order: b, a, b, b after the
        ' replace becomes "zazz".
        TestApp.WaitFor(Function() TestApp.Scalar("SELECT string_agg(name, '' ORDER BY id) FROM public.h16_tools").ToString() = "zazz", 20000)
        ' Find Next and Replace, on part of a cell and on the whole cell, say when the word is nowhere.
        f.cboFind.Text = "zz"
        ' No cell holds "zz", because each holds a single letter. The two Find Next clicks, with
        ' different case and whole-cell options, each report not found.
        Click(f.btnFindNext)
        f.cb1MCase.Checked = False
        f.cb1MAll.Checked = True
        Click(f.btnFindNext)
        f.cboReplace1.Text = "zz"
        ' The two Replace clicks, on part of a cell and then on the whole cell, search for "zz"
        ' too, bringing the not-found count to 4.
        Click(f.BtnReplace)
        f.cbMCase2.Checked = False
        f.cbMCell2.Checked = True
        Click(f.BtnReplace)
        Assert.AreEqual(4, TestApp.Messages.Where(Function(m) m = "'zz' was not found.").Count(), String.Join("|", TestApp.Messages))
        ' Find Next, after a search that found nothing, begins at the top-left cell.
        f.cboFind.Text = CStr(TestApp.Grid().Rows(0).Cells(0).Value)
        Click(f.btnFindNext)
        Assert.AreEqual(New Point(0, 0), TestApp.Grid().CurrentCellAddress)
    End Sub

    <Test>
    Public Sub TopDuplicatesShowsDistinctValuesOfColumn()
        OpenItems()
        Dim shown As String = Nothing
        ' Distinct values of the ticked name column are asked for. Apply is deferred until this
        ' handler has returned, since it opens the next dialog.
        TestApp.OnDialog(Of frmTopDuplicates)(Sub(f)
                                                  f.rb3.Checked = True
                                                  f.cbSelectedColumn.Checked = True
                                                  f.clb1.SelectedItem = "name"
                                                  f.BeginInvoke(Sub()
                                                                    f.btnApply.PerformClick()
                                                                    f.Close()
                                                                End Sub)
                                              End Sub)
        ' Registered before the click. shown stays Nothing until the result grid appears, which
        ' the WaitFor below polls for up to 10000 ms.
        TestApp.OnDialog(Of frmDuplicatesDGV)(Sub(d)
                                                  shown = String.Join("|", TestApp.GridNames(d.dgv)) & " " & d.lbl.Text
                                                  d.Close()
                                              End Sub)
        Click(TestApp.Main.btnTopDuplicate)
        TestApp.WaitFor(Function() shown IsNot Nothing, 10000)
        ' The names a, b, b collapse to a|b, and the label counts 2 unique rows.
        Assert.AreEqual("a|b 2 unique row(s)", shown)
    End Sub

    ' "Show only unique entries" with a column ticked by a click lists its distinct values.
    <Test>
    Public Sub UniqueEntriesOfClickedColumn()
        OpenItems()
        Dim shown As String = Nothing
        TestApp.OnDialog(Of frmDuplicatesDGV)(Sub(d)
                                                  shown = String.Join("|", TestApp.GridNames(d.dgv))
                                                  d.Close()
                                              End Sub)
        Click(TestApp.Main.btnRemoveDuplicates)
        ' The form is looked up after Click returns, so it is still open and its controls can be
        ' set directly.
        Dim f = Application.OpenForms.OfType(Of frmRemoveDuplicates)().Single()
        f.rb2.Checked = True
        ' The column is ticked by a click on its item rather than by setting the check state.
        GridLayoutTests.ClickItem(f.clb1, "name")
        Click(f.btnApply)
        TestApp.WaitFor(Function() shown IsNot Nothing, 10000)
        Assert.AreEqual("a|b", shown)
    End Sub

    <Test>
    Public Sub CalculationSumsColumn()
        OpenItems()
        Dim v As String = Nothing
        TestApp.OnDialog(Of frmCalculation)(Sub(f)
                                                ' Sum over qty: 1 + 2 + 2 = 5. The result is read
                                                ' from txtValue as text.
                                                f.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "qty").Selected = True
                                                f.cboOperationType.SelectedItem = "Sum"
                                                f.btnCalculate.PerformClick()
                                                v = f.txtValue.Text
                                                f.Close()
                                            End Sub)
        Click(TestApp.Main.btnCalculation)
        Assert.AreEqual("5", v)
    End Sub
End Class
