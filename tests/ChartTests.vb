' Job 40: the main window's Chart button opens frmchart (frmSelectedChart fed from the main grid),
' drawn by the chart stand-in in stubs/Charting. Chart types are reached late-bound: the test
' project also references the framework's assembly of the same namespace.
Public Class ChartTests
    <Test>
    Public Sub ChartButtonDrawsGridColumns()
        MakeTable("h13_chart", "apple:5", "pear:9", "plum:3")
        Dim m = StartMain()
        OpenTable("h13_chart")
        Dim chart As Object = Nothing
        OnDialog(Of frmchart)(Sub(f)
                                  f.cboXAxis.SelectedItem = "name"
                                  f.clb1.SelectedItem = "qty"
                                  f.lv1.Items(0).Focused = True ' Column
                                  f.btnExecute.PerformClick()
                                  chart = f.crt1
                                  ' The chart binds its points when it paints.
                                  WaitFor(Function() Points(chart).Count > 0, 10000)
                                  f.Close()
                              End Sub)
        m.btnOpenChart.PerformClick()
        Dim pts = Points(chart)
        Assert.AreEqual({"apple", "pear", "plum"}, pts.Select(Function(p) CStr(p.AxisLabel)).ToArray())
        Assert.AreEqual({5.0, 9.0, 3.0}, pts.Select(Function(p) CDbl(p.YValues(0))).ToArray())
    End Sub

    Private Shared Function Points(chart As Object) As List(Of Object)
        Return CType(CType(chart.Series, IEnumerable).Cast(Of Object)().First().Points, IEnumerable).Cast(Of Object)().ToList()
    End Function
End Class
