Imports ClosedXML.Excel

' Exports to .xlsx through the Excel stand-in, read back with ClosedXML.
Public Class ExportTests
    ' Opens a two-row table and exports it to file through Data > Export to, with the choices pick makes.
    Private Shared Sub ExportThroughOption(table As String, file As String, pick As Action(Of frmExportOption))
        TestApp.MakeTable(table, "apple:3", "pear:5")
        TestApp.OpenTable(table)
        ' The file is deleted first so the asserts read what this export wrote, not a file left
        ' from an earlier run; File.Delete does nothing when the file is absent.
        IO.File.Delete(file)
        ' The answers to the file dialog and the message boxes are set up before the menu click at
        ' the end, because that click returns only once the export has finished its dialogs.
        TestApp.AnswerFileDialog(file)
        TestApp.AnswerMessageBoxes(DialogResult.No)
        TestApp.OnDialog(Of frmExportOption)(Sub(f)
                                                 pick(f)
                                                 ' Apply and Close are posted with BeginInvoke, so
                                                 ' they run on the form's thread after this handler,
                                                 ' and pick's choices, have returned.
                                                 f.BeginInvoke(Sub()
                                                                   f.btnApply.PerformClick()
                                                                   f.Close()
                                                               End Sub)
                                             End Sub)
        ' This opens frmExportOption, which the handler above answers.
        TestApp.Main.cmsExcel.PerformClick()
    End Sub

    <Test>
    Public Sub ExportsWholeTableToXlsxFromExportOption()
        Dim file = Path.Combine(Path.GetTempPath(), "h9_exp.xlsx")
        ExportThroughOption("h9_exp", file, Sub(f)
                                                ' Item 0 is focused for the whole-table export; the
                                                ' TXT test at the end focuses item 1 for the current
                                                ' worksheet instead.
                                                f.lv1.Items(0).Focused = True
                                                f.rb2.Checked = True
                                            End Sub)
        ' Row 2 holds the headers and rows 3 and 4 the two records, so pear, the second record, is
        ' in row 4, with its qty 5 one column to the right.
        Dim ws = New XLWorkbook(file).Worksheet(1)
        Assert.AreEqual("name", ws.Cell(2, 2).GetString())
        Assert.AreEqual("pear", ws.Cell(4, 2).GetString())
        Assert.AreEqual(5, ws.Cell(4, 3).GetDouble())
    End Sub

    <Test>
    Public Sub ExportsColumnsGridFromItsMenu()
        TestApp.MakeTable("h9_meta", "apple:3")
        TestApp.OpenTable("h9_meta")
        Dim file = Path.Combine(Path.GetTempPath(), "h9_meta.xlsx")
        IO.File.Delete(file)
        TestApp.AnswerFileDialog(file)
        TestApp.AnswerMessageBoxes(DialogResult.No)
        ' Index 1 is the Columns tab, whose grid of the table's columns is exported by its own
        ' menu item.
        TestApp.Main.tcTabInsideTables.SelectedIndex = 1
        TestApp.Main.ExportGridToolStripMenuItem.PerformClick()
        Dim ws = New XLWorkbook(file).Worksheet(1)
        ' Any used cell is searched, since only the listing of qty is checked here, not where this
        ' sheet places it.
        Assert.IsTrue(ws.CellsUsed().Any(Function(c) c.GetString() = "qty"), "column qty listed")
    End Sub

    <Test>
    Public Sub ExportsAdvancedSearchResult()
        TestApp.MakeTable("h9_adv", "apple:3", "pear:5")
        TestApp.OpenTable("h9_adv")
        Dim file = Path.Combine(Path.GetTempPath(), "h9_adv.xlsx")
        IO.File.Delete(file)
        TestApp.AnswerMessageBoxes(DialogResult.No)
        ' The search steps are posted with BeginInvoke so they run once the form is shown; its
        ' Export button then opens frmAdSearchExport, which the next handler answers.
        TestApp.OnDialog(Of frmAdvancedSearch)(Sub(f)
                                                   f.BeginInvoke(Sub()
                                                                     f.cbo1.SelectedItem = "name"
                                                                     f.cboFilter1.SelectedItem = "like"
                                                                     f.txtValue1.Text = "pear"
                                                                     f.btnAvSearch.PerformClick()
                                                                     f.btnExport.PerformClick()
                                                                     f.Close()
                                                                 End Sub)
                                               End Sub)
        TestApp.OnDialog(Of frmAdSearchExport)(Sub(f)
                                                   ' The file answer is set up inside this handler, so
                                                   ' it is waiting once the export dialog is open.
                                                   TestApp.AnswerFileDialog(file)
                                                   f.BeginInvoke(Sub()
                                                                     ' With item 1 focused, the sheet holds only the row
                                                                     ' that the like "pear" search found: headers in row
                                                                     ' 2, pear in row 3, and row 4 empty.
                                                                     f.lv1.Items(1).Focused = True
                                                                     f.btnSearch.PerformClick()
                                                                     f.Close()
                                                                 End Sub)
                                               End Sub)
        TestApp.Main.btnOpenAdSearch.PerformClick()
        Dim ws = New XLWorkbook(file).Worksheet(1)
        Assert.AreEqual("name", ws.Cell(2, 2).GetString())
        Assert.AreEqual("pear", ws.Cell(3, 2).GetString())
        Assert.IsTrue(ws.Cell(4, 2).IsEmpty(), "only the found row")
        ' Five conditions, the first "is not blank": refused for a missing filter, then run, it finds the rows and turns Export on.
        Dim s As New frmAdvancedSearch
        ' The form is shown modelessly and driven directly, with no OnDialog handler; Dispose
        ' frees it at the end.
        s.Show()
        For Each plus In {s.cb1Plus, s.cb2Plus, s.cb3Plus, s.cb4Plus} : plus.Checked = True : Next
        For Each c In {s.cbo1, s.cbo2, s.cbo3, s.cbo4, s.cbo5} : c.SelectedItem = "name" : Next
        s.cboFilter1.SelectedItem = "is not blank"
        For Each c In {s.cboFilter2, s.cboFilter3, s.cboFilter4} : c.SelectedItem = "like" : Next
        s.btnAvSearch.PerformClick()
        s.cboFilter5.SelectedItem = "like"
        s.btnAvSearch.PerformClick()
        Assert.AreEqual("Total records found 2 of 2", s.lblCountDv.Text)
        Assert.IsTrue(s.btnExport.Enabled, "Export on")
        s.Dispose()
    End Sub

    ' "Export only current worksheet" as TXT writes every row of the page.
    <Test>
    Public Sub ExportsCurrentSheetToTxtWithItsLastRow()
        Dim file = Path.Combine(Path.GetTempPath(), "h20_txt.txt")
        ExportThroughOption("h20_txt", file, Sub(f) f.lv1.Items(1).Focused = True)
        ' The output is comma-separated lines with the header first and prices written with two
        ' decimals, and it ends with pear, the last row.
        Assert.AreEqual({"id,name,qty,price", "1,apple,3,3.50", "2,pear,5,5.50"}, IO.File.ReadAllLines(file))
    End Sub
End Class
