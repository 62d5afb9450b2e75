' The save's branch through frmPrimaryKey: saving edits to a table without a key offers to add one;
' after the key is added and the table reloaded, the next save writes the edit.
Public Class PrimaryKeyTests
    ' Edits a row of the grid's view and ends the row's edit, as leaving the row does.
    Private Shared Sub SetQty(name As String, qty As Integer)
        Dim r = View().Cast(Of DataRowView)().First(Function(x) CStr(x("name")) = name)
        r("qty") = qty
        r.EndEdit()
    End Sub

    <Test>
    Public Sub SaveWithoutKeyAddsKeyThenSaves()
        Sql("DROP TABLE IF EXISTS public.h14_nokey")
        Sql("CREATE TABLE public.h14_nokey (name varchar(50), qty integer)")
        Sql("INSERT INTO public.h14_nokey VALUES ('a', 1), ('b', 2)")
        OpenTable("h14_nokey")
        AnswerMessageBoxes(DialogResult.Yes)
        ' Clicked after the poll's tick, so the message boxes it opens can be answered.
        OnDialog(Of frmPrimaryKey)(Sub(f) f.BeginInvoke(Sub()
                                                           f.rbNewColumn.Checked = True
                                                           f.txtColumnName.Text = "id"
                                                           f.btnApply.PerformClick()
                                                       End Sub))
        SetQty("a", 10)
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() Grid() IsNot Nothing AndAlso Grid().Columns.Contains("id"), 20000)
        StringAssert.Contains("does not have a primary key", Messages(0))
        Assert.AreEqual("id", Scalar("SELECT a.attname FROM pg_index i JOIN pg_attribute a ON a.attrelid = i.indrelid AND a.attnum = i.indkey[0] WHERE i.indrelid = 'public.h14_nokey'::regclass AND i.indisprimary"))
        SetQty("b", 20)
        TestApp.Main.btnSave1.PerformClick()
        WaitFor(Function() CInt(Scalar("SELECT qty FROM public.h14_nokey WHERE name = 'b'")) = 20, 20000)
    End Sub
End Class
