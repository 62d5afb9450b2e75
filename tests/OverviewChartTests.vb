Imports System.Windows.Forms.DataVisualization.Charting

' The schema overview chart and Advanced Search's chart form (frmSelectedChart), drawn by the chart
' stand-in in stubs/Charting.
Public Class OverviewChartTests
    <Test>
    Public Sub SelectingSchemaDrawsColumnsPerTableChartAndFillsTree()
        ' The table has the four columns id, name, qty and price, as read back from h7_app in the
        ' import test, hence the 4 below.
        MakeTable("h11_items", "a:1")
        Dim m = StartMain()
        ShowPublic("h11_items")
        Dim chart As Chart = Nothing
        ' The chart binds its points when it paints, so they only come once it shows.
        WaitFor(Function()
                    ' Looked up again on each poll, since the chart may not exist at first.
                    chart = AllControls(m).OfType(Of Chart)().FirstOrDefault()
                    Return chart IsNot Nothing AndAlso chart.Series(0).Points.Count > 0
                End Function, 10000)
        Assert.AreEqual("Columns per table", chart.Titles(0).Text)
        Dim pts = chart.Series(0).Points
        ' One point per base table in public, so views are not counted.
        Assert.AreEqual(CInt(Scalar("SELECT count(*) FROM information_schema.tables WHERE table_schema = 'public' AND table_type = 'BASE TABLE'")), pts.Count)
        Assert.AreEqual(4.0, pts.Single(Function(p) p.AxisLabel = "h11_items").YValues(0))
    End Sub

    <Test>
    Public Sub SelectedChartDrawsSearchResultAndSavesPng()
        MakeTable("h11_sales", "apple:5", "pear:9", "plum:3")
        OpenTable("h11_sales")
        Dim file = Path.Combine(Path.GetTempPath(), "h11_chart.png")
        IO.File.Delete(file)
        Dim chart As Chart = Nothing
        ' The filter name like "a" keeps apple and pear but not plum, which gives the expected
        ' "apple 5|pear 9".
        OnDialog(Of frmAdvancedSearch)(Sub(f)
                                           f.cbo1.SelectedItem = "name"
                                           f.cboFilter1.SelectedItem = "like"
                                           f.txtValue1.Text = "a"
                                           f.btnAvSearch.PerformClick()
                                           ' Queued, so the chart button and the close run after
                                           ' the search handler returns.
                                           f.BeginInvoke(Sub()
                                                             f.btnChart.PerformClick()
                                                             f.Close()
                                                         End Sub)
                                       End Sub)
        OnDialog(Of frmSelectedChart)(Sub(f)
                                          chart = f.crt1
                                          f.cboXAxis.SelectedItem = "name"
                                          ' qty is the plotted value against the name axis.
                                          f.clb1.SelectedItem = "qty"
                                          f.lv1.Items(0).Focused = True ' Column
                                          f.btnExecute.PerformClick()
                                          ' Queued before btnPicture so its save dialog gets the
                                          ' temp path, deleted above so the PNG checked is this
                                          ' run's.
                                          AnswerFileDialog(file)
                                          f.BeginInvoke(Sub()
                                                            f.btnPicture.PerformClick()
                                                            f.Close()
                                                        End Sub)
                                      End Sub)
        ' Opening Advanced Search sets off both handlers in turn.
        TestApp.Main.btnOpenAdSearch.PerformClick()
        Assert.AreEqual("apple 5|pear 9", ChartTests.Points(chart))
        Using png As New Bitmap(file)
            ' The saved PNG has the chart's own size.
            Assert.AreEqual(chart.Size, png.Size)
        End Using
    End Sub
End Class
