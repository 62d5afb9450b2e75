' The picture form, zoom, temporary styling, vertical rows, quick statistics and
' window control, on a table opened in the main window.
Public Class ViewTests
    <Test>
    Public Sub ReplacesPictureInBlobCell()
        ' Row 0, cell 1 holds the picture that the double-click opens.
        MailTests.MakePicture("h9_img", Color.Red)
        TestApp.OpenTable("h9_img")
        Dim png = Path.Combine(Path.GetTempPath(), "h9_blue.png")
        ' A new 2x2 bitmap differs from the red picture, so a byte-for-byte match proves the cell
        ' was replaced.
        Using bm As New Bitmap(2, 2)
            bm.Save(png, Imaging.ImageFormat.Png)
        End Using
        TestApp.OnDialog(Of frmLoadPictureFromCell)(Sub(f)
                                                        TestApp.AnswerFileDialog(png)
                                                        f.BeginInvoke(Sub()
                                                                          f.btnLoad.PerformClick()
                                                                          f.btnDownload.PerformClick()
                                                                      End Sub)
                                                    End Sub)
        MailTests.DoubleClickPicture()
        CollectionAssert.AreEqual(File.ReadAllBytes(png), TestApp.Grid().Rows(0).Cells(1).Value)
    End Sub

    <Test>
    Public Sub ZoomsGridFontFromTrackbarAndMenu()
        TestApp.MakeTable("h9_zoom", "a:1")
        TestApp.OpenTable("h9_zoom")
        TestApp.Main.tbZoom.Value = 15
        ' Setting Value raises no Scroll event, so the handler is raised directly.
        TestApp.Raise(TestApp.Main.tbZoom, "OnScroll", EventArgs.Empty)
        Assert.AreEqual(15, TestApp.Grid().DefaultCellStyle.Font.Size)
        Assert.AreEqual("50 %", TestApp.Main.lblPercentZoom.Text)
        ' The zoom value is also stored in the settings.
        Assert.AreEqual(15, CInt(TestApp.Settings.Str_Value_Zoom))
        TestApp.Main.ZoomToolStripMenuItem1.PerformClick()
        ' The menu item then sets the font to 16.
        Assert.AreEqual(16, TestApp.Grid().DefaultCellStyle.Font.Size)
    End Sub

    <Test>
    Public Sub ColoursSelectedCellBack()
        TestApp.MakeTable("h9_col", "a:1", "b:2")
        TestApp.OpenTable("h9_col")
        Dim g = TestApp.Grid()
        g.CurrentCell = g.Rows(1).Cells(1)
        TestApp.Main.ColorDialog1.Color = Color.Red
        ' The colour dialog is matched as a Form named "DialogForm". Its OK accepts the Color.Red
        ' preset above.
        TestApp.OnDialog(Of Form)(Sub(f) TestApp.AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick(), "DialogForm")
        TestApp.Main.BackcolorCellToolStripMenuItem.PerformClick()
        ' The colours are compared by ToArgb, because Color equality also compares names and a
        ' named Red differs from an equal ARGB value.
        Assert.AreEqual(Color.Red.ToArgb(), g.Rows(1).Cells(1).Style.BackColor.ToArgb())
        Assert.IsTrue(g.Rows(0).Cells(1).Style.BackColor.IsEmpty, "other cells keep theirs")
    End Sub

    <Test>
    Public Sub ShowsRowsVerticallyInPanelAndFloatingWindow()
        TestApp.MakeTable("h9_vert", "a:1", "b:2")
        TestApp.OpenTable("h9_vert")
        TestApp.Main.InConfrontedTabToolStripMenuItem.PerformClick()
        Dim v = TestApp.Main.dgv1
        ' Rows become columns here: row 1 describes the name column, and "Record 2" holds the
        ' second record, b.
        Assert.AreEqual("name", v.Rows(1).Cells("Column Name").Value)
        Assert.AreEqual("b", v.Rows(1).Cells("Record 2").Value)
        TestApp.Main.ToolStripMenuItem9.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmVerticalRow)().Single()
        Assert.AreEqual("b", f.dgv1.Rows(1).Cells("Record 2").Value)
    End Sub

    <Test>
    Public Sub SumsSelectedCellsInStatusLabel()
        TestApp.MakeTable("h9_sum", "a:2", "b:4")
        TestApp.OpenTable("h9_sum")
        Dim g = TestApp.Grid()
        g.ClearSelection()
        g.CurrentCell = g.Rows(0).Cells(2)
        g.Rows(1).Cells(2).Selected = True
        ' The selection is built by hand, so the handler is raised to recompute the label: qty 2 +
        ' 4 gives Sum 6, Avg 3, Count 2.
        TestApp.Raise(g, "OnSelectionChanged", EventArgs.Empty)
        StringAssert.Contains("Sum: 6", TestApp.Main.lblSumAvg.Text)
        StringAssert.Contains("Avg: 3", TestApp.Main.lblSumAvg.Text)
        StringAssert.Contains("Count: 2", TestApp.Main.lblSumAvg.Text)
    End Sub

    ' A double-click on a number cell opens its column's summary once, also after a page change.
    <Test>
    Public Sub DoubleClickOnNumberShowsSummaryOnceAfterPaging()
        ' Two rows a page over three rows, so the second page holds only c.
        TestApp.Settings.Str_Rows_Show = "2"
        TestApp.MakeTable("h9_sum", "a:2", "b:4", "c:6")
        TestApp.OpenTable("h9_sum")
        TestApp.Main.Nud1.UpButton()
        TestApp.WaitFor(Function() TestApp.Main.Nud1.Enabled AndAlso CStr(TestApp.Grid().Rows(0).Cells("name").Value) = "c", 20000)
        Dim opened = 0
        ' Three handlers are queued. Any extra opening of the summary would also be counted, so
        ' opened must end at 1.
        For i = 1 To 3
            TestApp.OnDialog(Of frmResumeData)(Sub(d)
                                                   opened += 1
                                                   d.Close()
                                               End Sub)
        Next
        Dim g = TestApp.Grid()
        g.CurrentCell = g.Rows(0).Cells("qty")
        ' Raised directly on row 0 of the second page, in the qty column.
        TestApp.Raise(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, 0))
        TestApp.Pump(500)
        Assert.AreEqual(1, opened)
    End Sub

    ' An empty number cell opens its column's summary as a filled one does.
    <Test>
    Public Sub DoubleClickOnEmptyNumberShowsSummary()
        TestApp.MakeTable("h9_sum", "a:2", "b:4")
        ' Row b's qty becomes NULL, so the summary covers only a's 2.
        TestApp.Sql("UPDATE h9_sum SET qty = NULL WHERE name = 'b'")
        TestApp.OpenTable("h9_sum")
        Dim sum As String = Nothing
        TestApp.OnDialog(Of frmResumeData)(Sub(d)
                                               sum = CType(d.pg1.SelectedObject, ResumeData)?.Sum
                                               d.Close()
                                           End Sub)
        ' If an error dialog appears, it is closed and a handler is left for a summary that may
        ' follow it, so the test does not wait on an open dialog.
        TestApp.OnDialog(Of frmExceptionMsg)(Sub(f)
                                                 f.Close()
                                                 TestApp.OnDialog(Of frmResumeData)(Sub(d) d.Close())
                                             End Sub)
        Dim g = TestApp.Grid()
        g.CurrentCell = g.Rows(1).Cells("qty")
        TestApp.Raise(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, 1))
        TestApp.Pump(500)
        ' The sum of the qty values, with the empty cell left out, is 2.
        Assert.AreEqual("2", sum)
    End Sub

    <Test>
    Public Sub HidesAndShowsRibbon()
        TestApp.StartMain()
        Dim m = TestApp.Main
        m.btnhideMenu.PerformClick()
        Assert.IsFalse(m.tbcMenu.Visible, "ribbon hidden")
        m.btnShowMenu.PerformClick()
        Assert.IsTrue(m.tbcMenu.Visible, "ribbon shown")
    End Sub
End Class
