' Jobs 9-12: paging, reload, preview of the columns, the floating table window.
Public Class PagingTests
    Private Sub Open25()
        Settings.Str_Rows_Show = "1000"
        Dim rows = Enumerable.Range(1, 25).Select(Function(i) "r" & i & ":" & i).ToArray()
        MakeTable("h10_page", rows)
        StartMain()
        TestApp.Main.cboSelectdb.SelectedItem = "public"
        Try
        WaitFor(Function() FindNode(TestApp.Main.TCTreev, "h10_page") IsNot Nothing, 20000)
        Catch
            For Each tv In AllControls(TestApp.Main.TCTreev).OfType(Of TreeView)()
                Console.WriteLine("TV " & tv.Name & " " & tv.GetNodeCount(True))
            Next
            Process.Start("import", "-window root /tmp/h10x/s.png").WaitForExit()
            Throw
        End Try
        OpenTable("h10_page")
    End Sub

    ' Job 9: 10 rows a page from the combo, page 3 from the spinner, move last / first from the row menu.
    <Test>
    Public Sub PagesThroughTable()
        Open25()
        TestApp.Main.cboRowPage.SelectedItem = "10"
        WaitFor(Function() TestApp.Main.cboRowPage.Enabled AndAlso Grid().Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 10, 20000)
        Assert.AreEqual("10", Settings.Str_Rows_Show)
        TestApp.Main.Nud1.Value = 3
        WaitFor(Function() TestApp.Main.cboRowPage.Enabled AndAlso CStr(Grid().Rows(0).Cells("name").Value) = "r21", 20000)
        Assert.AreEqual("21-25 of 25 rows fetched", TestApp.Main.lblAllCount.Text)
        TestApp.Main.cmsLastRow.PerformClick()
        Pump(200)
        Assert.AreEqual("r25", CStr(Grid().CurrentRow.Cells("name").Value))
        TestApp.Main.cmsFirstRow.PerformClick()
        Pump(200)
        Assert.AreEqual("r21", CStr(Grid().CurrentRow.Cells("name").Value))
    End Sub
End Class
