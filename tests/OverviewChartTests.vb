' Job 5 (schema overview chart) and job 39's chart form (frmSelectedChart), drawn by the chart
' stand-in in stubs/Charting. The chart types are reached late-bound: the test project also
' references the framework's assembly of the same namespace.
Public Class OverviewChartTests
    <Test>
    Public Sub SelectingSchemaDrawsColumnsPerTableChartAndFillsTree()
        MakeTable("h11_items", "a:1")
        Dim m = StartMain()
        m.cboSelectdb.SelectedItem = "public"
        WaitFor(Function() FindNode(m.TCTreev, "h11_items") IsNot Nothing, 20000)
        Dim chart As Object = Nothing
        ' The chart binds its points when it paints, so they only come once it shows.
        WaitFor(Function()
                    chart = AllControls(m).FirstOrDefault(Function(c) c.GetType().Name = "Chart")
                    Return chart IsNot Nothing AndAlso Points(chart).Count > 0
                End Function, 10000)
        Assert.AreEqual("Columns per table", Items(chart.Titles)(0).Text)
        Dim pts = Points(chart)
        Assert.AreEqual(CInt(Scalar("SELECT count(*) FROM information_schema.tables WHERE table_schema = 'public' AND table_type = 'BASE TABLE'")), pts.Count)
        Assert.AreEqual(4.0, pts.Single(Function(p) p.AxisLabel = "h11_items").YValues(0))
    End Sub

    Private Shared Function Items(collection As Object) As List(Of Object)
        Return CType(collection, IEnumerable).Cast(Of Object)().ToList()
    End Function

    Private Shared Function Points(chart As Object) As List(Of Object)
        Return Items(Items(chart.Series)(0).Points)
    End Function
End Class
