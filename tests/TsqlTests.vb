' The T-SQL window runs typed SQL on the main window's connection.
Public Class TsqlTests
    <Test>
    Public Sub SelectFillsGridAndBadStatementShowsServerError()
        ' Two rows, a and b, read back through the T-SQL window.
        MakeTable("h4_tsql", "a:1", "b:2")
        Dim m = StartMain()
        AnswerMessageBoxes()
        Dim names As String() = Nothing
        OnDialog(Of frmTSQL)(Sub(f)
                                 f.rtbQuery.Text = "SELECT name FROM h4_tsql ORDER BY id"
                                 f.btnExecute.PerformClick()
                                 ' The first query runs inside the handler, so its result grid is
                                 ' read at once. Cell 0 is name, ordered by id, giving a and b.
                                 names = f.dgvResult.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
                                 ' "SELEC" is misspelt so that the server rejects the statement.
                                 ' The resulting error box is recorded in Messages.
                                 f.rtbQuery.Text = "SELEC name FROM h4_tsql"
                                 ' Outside this handler, so that the error box gets answered.
                                 f.BeginInvoke(Sub()
                                                   f.btnExecute.PerformClick()
                                                   f.Close()
                                               End Sub)
                             End Sub)
        m.TSQLToolStripMenuItem.PerformClick()
        Assert.AreEqual(New String() {"a", "b"}, names)
        ' The server's own error text is expected among the joined messages.
        StringAssert.Contains("syntax error", String.Join("|", Messages))
    End Sub
End Class
