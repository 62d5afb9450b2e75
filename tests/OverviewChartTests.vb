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

    <Test>
    Public Sub SelectedChartDrawsSearchResultAndSavesPng()
        MakeTable("h11_sales", "apple:5", "pear:9", "plum:3")
        Dim m = StartMain()
        m.cboSelectdb.SelectedItem = "public"
        WaitFor(Function() FindNode(m.TCTreev, "h11_sales") IsNot Nothing, 20000)
        OpenTable("h11_sales")
        Dim file = Path.Combine(Path.GetTempPath(), "h11_chart.png")
        IO.File.Delete(file)
        Dim adv As frmAdvancedSearch = Nothing, sc As frmSelectedChart = Nothing
        OnDialog(Of frmAdvancedSearch)(Sub(f)
                                           adv = f
                                           f.cbo1.SelectedItem = "name"
                                           f.cboFilter1.SelectedItem = "like"
                                           f.txtValue1.Text = "a"
                                           f.btnAvSearch.PerformClick()
                                           f.BeginInvoke(Sub() f.btnChart.PerformClick())
                                       End Sub)
        OnDialog(Of frmSelectedChart)(Sub(f)
                                          sc = f
                                          f.cboXAxis.SelectedItem = "name"
                                          f.clb1.SelectedItem = "qty"
                                          f.lv1.Items(0).Focused = True ' Column
                                          f.btnExecute.PerformClick()
                                          f.BeginInvoke(Sub() f.btnPicture.PerformClick())
                                      End Sub)
        ' The picture button asks for the file in Mono's save dialog: type the path, press Save.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                               If d IsNot Nothing Then
                                   AllControls(d).OfType(Of ComboBox)().First(Function(c) c.Text = "MyChart").Text = file
                                   AllControls(d).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                               ElseIf IO.File.Exists(file) Then
                                   t.Stop()
                                   sc.Close()
                                   adv.Close()
                               End If
                           End Sub
        t.Start()
        m.btnOpenAdSearch.PerformClick()
        t.Dispose()
        Using png As New Bitmap(file)
            Dim colours = Enumerable.Range(0, png.Width * png.Height).Select(Function(i) png.GetPixel(i Mod png.Width, i \ png.Width).ToArgb()).ToList()
            ' The columns of apple and pear in the first two colours of the Excel palette (the default choice).
            Assert.Contains(Color.FromArgb(153, 153, 255).ToArgb(), colours)
            Assert.Contains(Color.FromArgb(153, 51, 102).ToArgb(), colours)
        End Using
    End Sub

    Private Shared Function Items(collection As Object) As List(Of Object)
        Return CType(collection, IEnumerable).Cast(Of Object)().ToList()
    End Function

    Private Shared Function Points(chart As Object) As List(Of Object)
        Return Items(Items(chart.Series)(0).Points)
    End Function
End Class
