' One row in its own window, edited in its input box: apply writes it back to the main
' grid; print goes to the preview.
Public Class RowDialogTests
    Private Shared Function OpenRowWindow(Optional extra As String = Nothing, Optional rows As String() = Nothing, Optional sortColumn As Integer = -1) As frmRownInWindow
        MakeTable("h10_row", If(rows, {"a:1", "b:2", "c:3"}))
        If extra IsNot Nothing Then Sql("ALTER TABLE public.h10_row ADD COLUMN " & extra)
        OpenTable("h10_row")
        If sortColumn >= 0 Then Raise(Grid(), "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(sortColumn, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Grid().CurrentCell = Grid().Rows(1).Cells("name")
        Click(TestApp.Main.btnRowInWindow)
        Dim f As frmRownInWindow = Nothing
        WaitFor(Function()
                    f = Application.OpenForms.OfType(Of frmRownInWindow)().FirstOrDefault()
                    Return f IsNot Nothing AndAlso f.dgv1.Rows.Count > 0
                End Function, 10000)
        Return f
    End Function

    <Test>
    Public Sub ApplyWritesRowBackToMainGrid()
        Dim f = OpenRowWindow()
        Assert.AreEqual("b", f.dgv1.Rows(0).Cells("name").Value)
        TypeKeys(f.txtCellContent, "7")
        f.dgv1.CurrentCell = f.dgv1.Rows(0).Cells("name")
        TypeKeys(f.txtCellContent, "win")
        f.dgv1.CurrentCell = f.dgv1.Rows(0).Cells("qty")
        TypeKeys(f.txtCellContent, "42")
        f.dgv1.EndEdit()
        AnswerMessageBoxes()
        f.btnApply.PerformClick()
        Assert.AreEqual(7, Grid().Rows(1).Cells("id").Value)
        Assert.AreEqual("win", Grid().Rows(1).Cells("name").Value)
        Assert.AreEqual(42, Grid().Rows(1).Cells("qty").Value)
        Assert.AreEqual("a", Grid().Rows(0).Cells("name").Value)
    End Sub

    ' On a grid sorted by a header click, the window holds the row shown, not the one at that place in the table.
    <Test>
    Public Sub SortedGridOpensTheRowShown()
        Dim f = OpenRowWindow(rows:={"c:1", "a:2", "b:3"}, sortColumn:=1)
        Assert.AreEqual("b", f.dgv1.Rows(0).Cells("name").Value)
    End Sub

    ' Cells only clicked through in the window (a NULL, a time to the millisecond) are applied as they were.
    <Test>
    Public Sub CellsOnlyClickedApplyUnchanged()
        Dim f = OpenRowWindow("note text, ADD COLUMN t timestamp DEFAULT '2021-03-04 10:11:12.345'")
        For Each c As DataGridViewCell In f.dgv1.Rows(0).Cells
            f.dgv1.CurrentCell = c
        Next
        AnswerMessageBoxes()
        f.btnApply.PerformClick()
        Assert.AreEqual(DBNull.Value, Grid().Rows(1).Cells("note").Value)
        Assert.AreEqual(#3/4/2021 10:11:12 AM#.AddMilliseconds(345), Grid().Rows(1).Cells("t").Value)
    End Sub

    ' Keys typed into the box over its text, as Mono delivers them; the first go to the cell current on opening.
    Private Shared Sub TypeKeys(box As TextBox, text As String)
        box.SelectAll()
        For Each ch In text
            Raise(box, "WndProc", Message.Create(box.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero))
        Next
    End Sub

    ' The page is drawn below through the document's own PrintPage handler.
    <Test>
    Public Sub PrintOpensPreviewOfTheRow()
        Dim f = OpenRowWindow()
        Dim doc As Printing.PrintDocument = Nothing
        AnswerMessageBoxes()
        OnDialog(Of PrintPreviewDialog)(Sub(p)
                                            doc = p.Document
                                            Dim t As New Timer With {.Interval = 1000}
                                            AddHandler t.Tick, Sub()
                                                                   t.Stop()
                                                                   p.Close()
                                                               End Sub
                                            t.Start()
                                        End Sub)
        f.btnPrint.PerformClick()
        Assert.AreEqual("Edit Row in Window", doc.DocumentName)
        Using bmp As New Bitmap(f.dgv1.Width, f.dgv1.Height), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            Dim r As New Rectangle(0, 0, bmp.Width, bmp.Height)
            Raise(doc, "OnPrintPage", New Printing.PrintPageEventArgs(g, r, r, Nothing))
            Assert.AreEqual(f.dgv1.BackgroundColor.ToArgb(), bmp.GetPixel(bmp.Width - 2, bmp.Height - 2).ToArgb())
        End Using
    End Sub
End Class
