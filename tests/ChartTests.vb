Imports System.Windows.Forms.DataVisualization.Charting

' The main window's Chart button opens frmchart (frmSelectedChart fed from the main grid),
' drawn by the chart stand-in in stubs/Charting.
Public Class ChartTests
    <Test>
    Public Sub ChartButtonDrawsGridColumns()
        MakeTable("h13_chart", "apple:5", "pear:9", "plum:3")
        OpenTable("h13_chart")
        Dim chart As Chart = Nothing
        OnDialog(Of frmchart)(Sub(f)
                                  f.cboXAxis.SelectedItem = "name"
                                  f.clb1.SelectedItem = "qty"
                                  f.lv1.Items(0).Focused = True ' Column
                                  f.btnExecute.PerformClick()
                                  chart = f.crt1
                                  ' The chart binds its points when it paints.
                                  WaitFor(Function() chart.Series(0).Points.Count > 0, 10000)
                                  f.Close()
                              End Sub)
        TestApp.Main.btnOpenChart.PerformClick()
        Assert.AreEqual("apple 5|pear 9|plum 3", Points(chart))
    End Sub

    ' The label and value of each point of the chart's first series.
    Friend Shared Function Points(chart As Chart) As String
        Return String.Join("|", chart.Series(0).Points.Select(Function(p) p.AxisLabel & " " & p.YValues(0)))
    End Function
End Class
