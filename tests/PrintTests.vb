' The cell menu's "Print Current Rows" opens the print preview of the grid (CUPS' PDF printer here).
Public Class PrintTests
    <Test>
    Public Sub PrintCurrentRowsPreviewsTheGrid()
        TestApp.MakeTable("h17_print", "a:1", "b:2")
        TestApp.OpenTable("h17_print")
        Dim corner As Color = Color.Empty
        TestApp.AnswerMessageBoxes()
        TestApp.OnDialog(Of PrintPreviewDialog)(Sub(p)
                                                    ' Mono keeps the drawn pages in the preview control's page_infos.
                                                    Dim pages = p.PrintPreviewControl.GetType().GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                    TestApp.WaitFor(Function() pages.GetValue(p.PrintPreviewControl) IsNot Nothing, 10000)
                                                    corner = CType(CType(pages.GetValue(p.PrintPreviewControl), Printing.PreviewPageInfo())(0).Image, Bitmap).GetPixel(0, 0)
                                                    p.Close()
                                                End Sub)
        TestApp.Main.PrintCurrentRowsToolStripMenuItem1.PerformClick()
        Assert.IsEmpty(TestApp.Messages)
        ' The grid's bitmap sits at the page's top left: its corner is the grid's border, not paper white.
        Assert.AreNotEqual(Color.White.ToArgb(), corner.ToArgb())
    End Sub
End Class
