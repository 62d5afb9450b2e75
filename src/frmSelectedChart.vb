' Shows a data set stored in application settings as a single-series chart that the user
' configures through a chart-type list, two axis pickers, a palette list and a label-format list.
' On load, the first table's column names fill both axis pickers and the two owner-drawn combo
' boxes get their entries. Pressing Execute maps the focused list item to one of seven builder
' methods. Each builder binds the table, clears series and titles, and calls a 3D or 2D styling
' helper that creates the "NORVEDEX" series. It then looks that series up and sets its type,
' palette, members and label format. The finished chart can be saved as a PNG or previewed and
' printed, and the options panel can be collapsed and restored.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

Public Class frmSelectedChart
    ''' <summary>
    ''' Loaded once in the Load handler from My.Settings; every builder reads only its first table,
    ''' so that table must exist before Execute is pressed.
    ''' </summary>
    Dim ds As DataSet
    Dim inst As String = Nothing
    ''' <summary>
    ''' Holds the palette chosen by color_palette. Builders call color_palette just before reading
    ''' it, so it matches the current combo selection unless that selection is outside 0 to 10, in
    ''' which case the previous value stays.
    ''' </summary>
    Dim ColorPalette As System.Windows.Forms.DataVisualization.Charting.ChartColorPalette


    Private Sub btnExecute_Click(sender As Object, e As EventArgs) Handles btnExecute.Click

        Try
            Dim opt As Integer = 0
            ' The position of the focused item in lv1 selects the chart: 0 column, 1 pie, 2
            ' funnel, 3 bar, 4 pyramid, 5 line, 6 area; any other index draws nothing. With no
            ' focused item, FocusedItem is Nothing and the empty Catch leaves the chart unchanged
            ' with no message. Reordering the list items changes which builder runs.
            opt = lv1.FocusedItem.Index
            If opt = 0 Then
                view_column()
            ElseIf opt = 1 Then
                view_pie()
            ElseIf opt = 2 Then
                view_funnel()
            ElseIf opt = 3 Then
                view_bar()
            ElseIf opt = 4 Then
                view_pyramid()
            ElseIf opt = 5 Then
                line()
            ElseIf opt = 6 Then
                area()
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The 3D and 2D builders differ only in Enable3D. Errors inside are swallowed, so a failure
    ''' surfaces in the caller when it looks up "NORVEDEX".
    ''' </summary>
    Private Sub custom_chart_3D()
        Try

            'chart series--------------------------------------------------------------------------
            Dim serie As New System.Windows.Forms.DataVisualization.Charting.Series()
            ' Every builder looks the series up by this exact name right after calling the helper,
            ' so a new name here must be mirrored in all seven builders.
            serie.Name = "NORVEDEX"
            crt1.Series.Add(serie)
            ' must to have at least one series

            'chart Area--------------------------------------------------------------------------
            Dim chartarea1 As ChartArea = crt1.ChartAreas(0)

            ' ChartAreas(0) comes from the form's designer and is never cleared, so the same area
            ' is restyled on each run; without it the indexer throws, and the swallowed error
            ' leaves the series added but unstyled.
            chartarea1.BackColor = Color.Beige
            chartarea1.ShadowColor = Color.LightYellow

            'do the area 3d
            chartarea1.Area3DStyle.Enable3D = True

            chartarea1.AxisX.MajorGrid.Enabled = False
            chartarea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Italic)
            chartarea1.AxisX.Title = cboXAxis.Text
            chartarea1.AxisX.TitleFont = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
            ' An interval of 1 puts a label on every X category rather than letting the chart skip
            ' some.
            chartarea1.AxisX.Interval = 1


            chartarea1.AxisY.MajorGrid.Enabled = False
            chartarea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Italic)
            ' For the list control, Text is the text of its highlighted item, the same item the
            ' builder later binds as the Y member.
            chartarea1.AxisY.Title = clb1.Text
            chartarea1.AxisY.TitleFont = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
            ' With the axis starting at 0, Interval 1000, IntervalOffset 20 and StripWidth 40 give
            ' translucent bands from 20 to 60, 1020 to 1060, 2020 to 2060 and so on; alpha 80 of
            ' 255 lets the data show through.
            chartarea1.AxisY.StripLines.Add(New StripLine())
            chartarea1.AxisY.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
            chartarea1.AxisY.StripLines(0).StripWidth = 40
            chartarea1.AxisY.StripLines(0).Interval = 1000
            chartarea1.AxisY.StripLines(0).IntervalOffset = 20


            'Set chart title
            Dim titulo = crt1.Titles.Add(txtTitle.Text)

            ' The builders clear Titles beforehand, so this is the only title on the chart.
            With titulo
                .ForeColor = Color.White
                .BackColor = Color.Sienna
                .Font = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
                .Font = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Underline)
                .BorderColor = Color.Black
                .BorderDashStyle = ChartDashStyle.Solid

            End With

            'Chart legend
            '-----------------------------------------------------------------------------------------
            Dim legend1 As Legend = crt1.Legends.Add("Query")

            With legend1
                .BackColor = Color.Gainsboro
                .ForeColor = Color.White
                .Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
                .Title = "Legend"
            End With


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Steps run in order inside one Try, so an exception partway leaves the series added but the
    ''' area, title or legend only partly styled, and the user sees no message.
    ''' </summary>
    Private Sub custom_chart_2D()
        Try
            'chart series--------------------------------------------------------------------------
            Dim serie As New System.Windows.Forms.DataVisualization.Charting.Series()
            serie.Name = "NORVEDEX"
            crt1.Series.Add(serie)
            ' must to have at least one series
            'chart Area--------------------------------------------------------------------------
            Dim chartarea1 As ChartArea = crt1.ChartAreas(0)
            chartarea1.BackColor = Color.Beige
            chartarea1.ShadowColor = Color.LightYellow
            'do the area 2d
            chartarea1.Area3DStyle.Enable3D = False
            chartarea1.AxisX.MajorGrid.Enabled = False
            chartarea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Italic)
            chartarea1.AxisX.Title = cboXAxis.Text
            chartarea1.AxisX.TitleFont = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
            chartarea1.AxisX.Interval = 1
            chartarea1.AxisY.MajorGrid.Enabled = False
            chartarea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Italic)
            chartarea1.AxisY.Title = clb1.Text
            chartarea1.AxisY.TitleFont = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
            chartarea1.AxisY.StripLines.Add(New StripLine())
            chartarea1.AxisY.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
            chartarea1.AxisY.StripLines(0).StripWidth = 40
            chartarea1.AxisY.StripLines(0).Interval = 1000
            chartarea1.AxisY.StripLines(0).IntervalOffset = 20

            'Set chart title
            Dim titulo = crt1.Titles.Add(txtTitle.Text)

            With titulo
                .ForeColor = Color.White
                .BackColor = Color.Sienna
                .Font = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
                .Font = New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Underline)
                .BorderColor = Color.Black
                .BorderDashStyle = ChartDashStyle.Solid

            End With

            'Chart legend
            '-----------------------------------------------------------------------------------------
            Dim legend1 As Legend = crt1.Legends.Add("Query")

            With legend1
                .BackColor = Color.Gainsboro
                .ForeColor = Color.White
                .Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
                .Title = "Legend"
            End With

        Catch ex As Exception
        End Try
    End Sub

    Private Sub color_palette()

        ' Indexes follow the order of the cboPalette strings set in Load, so the two lists must be
        ' edited together; the default index 4 gives Excel.
        Select Case cboPalette.SelectedIndex

            Case 0
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry

            Case 1
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright

            Case 2
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Chocolate
            Case 3
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
            Case 4
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
            Case 5
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Fire
            Case 6
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Grayscale
            Case 7
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Light
            Case 8
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
            Case 9
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
            Case 10
                ColorPalette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        End Select
    End Sub

    Private Sub view_pie()

        Try


            ' If the settings data set has no table, or ds is Nothing, this line throws and the
            ' Catch below reports it in a message box.
            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            ' Clearing titles removes the designer's Title1 and the previous run's title, and
            ' custom_chart_* then adds one from txtTitle. Series.Clear must come before
            ' custom_chart_* so the new "NORVEDEX" series is the only one.
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            ' Renaming to "Query" only changes the lookup key; the remaining lines index by
            ' serKPI.Name, so they follow the new name.
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            serKPI.Name = "Query"

            'SET THING PALETTE

            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            ' SelectedItem is Nothing when no X column is picked, and ToString then throws, which
            ' ends the build with the error message. The Y member is the highlighted item of clb1,
            ' not its checked items.
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            ' Values of the chosen Y column are treated as Double, so that column is expected to
            ' hold numbers.
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Pie
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            ' Takes the single character after the first "[" as the .NET format string. For
            ' example, "Money [C]" has "[" at index 6, so Substring(7, 1) is "C". The default
            ' "Integer [0]" yields "0", which rounds labels to whole numbers.
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            ' Unlike the styling helpers, builder errors reach the user with the exception text.
            MsgBox("Error generating chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as view_pie but with SeriesChartType.Column; a change to a shared step has to
    ''' be repeated in all seven builders.
    ''' </summary>
    Private Sub view_column()
        Try

            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            ' A missing "NORVEDEX" series, left when the styling helper failed early, makes this
            ' lookup throw and lands in the Catch.
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            serKPI.Name = "Query"

            'SET THING PALETTE

            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Column
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            MsgBox("Error displaying chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as view_pie but with SeriesChartType.Funnel, where each row becomes one
    ''' segment sized by its Y value.
    ''' </summary>
    Private Sub view_funnel()
        Try

            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            serKPI.Name = "Query"
            'SET THING PALETTE
            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Funnel
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            MsgBox("Error displaying chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as view_pie but with SeriesChartType.Bar, which plots horizontally, so the
    ''' category column runs along the vertical axis while the axis titles keep their X and Y
    ''' assignment.
    ''' </summary>
    Private Sub view_bar()
        Try

            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            ' Here the series is not renamed and stays "NORVEDEX"; the lookups below use
            ' serKPI.Name, so they work either way.
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            'SET THING PALETTE
            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Bar
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            MsgBox("Error displaying chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub



    ''' <summary>
    ''' Same sequence as view_pie but with SeriesChartType.Pyramid, where each row becomes one layer
    ''' sized by its Y value.
    ''' </summary>
    Private Sub view_pyramid()
        Try

            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            serKPI.Name = "Query"
            'SET THING PALETTE
            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Pyramid
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            MsgBox("Error displaying chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as view_pie but with SeriesChartType.Line; points are joined in the order the
    ''' table's rows are bound.
    ''' </summary>
    Private Sub line()
        Try

            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            serKPI.Name = "Query"
            'SET THING PALETTE
            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Line
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            MsgBox("Error generating chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as view_pie but with SeriesChartType.Area, which fills below the line through
    ''' the bound rows.
    ''' </summary>
    Private Sub area()
        Try

            Dim dt As DataTable = ds.Tables(0)
            crt1.DataSource = dt
            crt1.Series.Clear()
            crt1.Titles.Clear()

            If rb3d.Checked = True Then
                custom_chart_3D()
            Else
                custom_chart_2D()
            End If
            Dim serKPI As Series = crt1.Series("NORVEDEX")
            serKPI.Name = "Query"

            'SET THING PALETTE

            color_palette()

            crt1.Series(serKPI.Name).Palette = ColorPalette
            crt1.Series(serKPI.Name).XValueMember = cboXAxis.SelectedItem.ToString
            crt1.Series(serKPI.Name).YValueMembers = clb1.SelectedItem.ToString
            crt1.Series(serKPI.Name).Font = New System.Drawing.Font("Times New Roman", 11, System.Drawing.FontStyle.Bold)
            crt1.Series(serKPI.Name).YValueType = DataVisualization.Charting.ChartValueType.Double
            crt1.BorderlineDashStyle = ChartDashStyle.Solid
            crt1.BorderSkin.SkinStyle = BorderSkinStyle.Emboss
            crt1.Series(serKPI.Name).ChartType = SeriesChartType.Area
            crt1.Series(serKPI.Name).IsValueShownAsLabel = True
            crt1.Series(serKPI.Name).LabelForeColor = Color.Green
            'obtain lable format inside brackets
            Dim p As Integer = 0
            Dim c As String = ""
            p = cboLabelFormat.Text.IndexOf("[")
            c = cboLabelFormat.Text.Substring(p + 1, 1)
            crt1.Series(serKPI.Name).LabelFormat = c

        Catch ex As Exception
            MsgBox("Error generating chart" & vbCrLf & "Cause :" & ex.Message, MsgBoxStyle.Information, "Error Chart info")
        End Try
    End Sub

    Private Sub frmSelectedChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The data set must be stored in My.Settings before this form opens. This handler has no
        ' Try, so a missing table throws during Load.
        ds = My.Settings.Dataset_Chart
        Dim dt As DataTable = ds.Tables(0)
        'fill obtaining columns from dt.columns

        For Each dc As DataColumn In dt.Columns

            ' Both pickers list every column of the first table in column order, text and numeric
            ' alike, so a text column can be picked as the Y member.
            cboXAxis.Items.Add(dc.ColumnName)
            clb1.Items.Add(dc.ColumnName)

        Next

        ' The form starts with the panel expanded: tssl1 collapses it, and tssl2, hidden here,
        ' restores it.
        tssl2.Visible = False

        'LABEL FORMAT---------------------->
        cboLabelFormat.DataSource = New String() {
               "Percent [P]",
               "Money [C]",
               "Decimal [N]",
               "Fixed-point [F]",
               "Integer [0]",
               "Round-trip [R]"
            }.ToList()
        ' Index 4 is "Integer [0]", so labels default to whole numbers.
        cboLabelFormat.SelectedIndex = 4


        ' DropDownList blocks typed entries, so Text is always one of the bracketed strings that
        ' the builders parse.
        cboLabelFormat.DropDownStyle = ComboBoxStyle.DropDownList

        ' OwnerDrawFixed hands painting to cbo1_DrawItem, and the item height taken from the image
        ' list makes each icon fit one row.
        cboLabelFormat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        cboLabelFormat.ItemHeight = Me.imgList.ImageSize.Height


        'set the palletes
        cboPalette.DataSource = New String() {
               "Berry",
               "Bright",
               "Chocolate",
               "Earth tonnes",
               "Excel",
               "Fire",
               "Gray scale",
               "Light",
               "Nonne",
               "Sea green",
               "Semi-transparent"}.ToList()
        ' Index 4 is "Excel", matching case 4 in color_palette.
        cboPalette.SelectedIndex = 4


        cboPalette.DropDownStyle = ComboBoxStyle.DropDownList

        cboPalette.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        cboPalette.ItemHeight = Me.imgList.ImageSize.Height

    End Sub
    ''' <summary>
    ''' Paints each cboPalette entry as a light fill that marks the selected row, then the first
    ''' image-list icon at the left edge, then the item text 20 pixels in.
    ''' </summary>
    Private Sub cbo_DrawItem(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.DrawItemEventArgs) _
                               Handles cboPalette.DrawItem

        ' Index is -1 when there is no item to paint, and then nothing is drawn.
        If (e.Index <> -1) Then


            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                e.Graphics.FillRectangle(Brushes.WhiteSmoke, e.Bounds)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
            End If


            e.Graphics.DrawImage(imgList.Images(0), e.Bounds.Left, e.Bounds.Top)

            ' The text is read through sender, so the handler does not depend on which combo box
            ' raised the event.
            Dim sCompanyName As String = CType(sender, ComboBox).Items(e.Index).ToString()
            Using font As New System.Drawing.Font("Arial", 8, FontStyle.Regular)

                e.Graphics.DrawString(sCompanyName, font, Brushes.Black, e.Bounds.X + 20, e.Bounds.Top)
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Paints cboLabelFormat the same way as cbo_DrawItem but with the second image-list icon, so
    ''' imgList needs at least two images.
    ''' </summary>
    Private Sub cbo1_DrawItem(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.DrawItemEventArgs) _
                              Handles cboLabelFormat.DrawItem

        If (e.Index <> -1) Then

            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                e.Graphics.FillRectangle(Brushes.WhiteSmoke, e.Bounds)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
            End If


            e.Graphics.DrawImage(imgList.Images(1), e.Bounds.Left, e.Bounds.Top)

            Dim sCompanyName As String = CType(sender, ComboBox).Items(e.Index).ToString()
            Using font As New System.Drawing.Font("Arial", 8, FontStyle.Regular)

                e.Graphics.DrawString(sCompanyName, font, Brushes.Black, e.Bounds.X + 20, e.Bounds.Top)
            End Using

        End If

    End Sub


    ''' <summary>
    ''' Collapsing the options panel swaps which status label is visible, so exactly one of the two
    ''' is shown; the guard ignores a click when the panel is already collapsed.
    ''' </summary>
    Private Sub tssl1_Click(sender As Object, e As EventArgs) Handles tssl1.Click
        If spC1.Panel1Collapsed = False Then
            spC1.Panel1Collapsed = True
            tssl1.Visible = False
            tssl2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reverses tssl1_Click, restoring the panel and the label pair.
    ''' </summary>
    Private Sub tssl2_Click(sender As Object, e As EventArgs) Handles tssl2.Click
        If spC1.Panel1Collapsed = True Then
            spC1.Panel1Collapsed = False
            tssl1.Visible = True
            tssl2.Visible = False
        End If
    End Sub

    'how to save chart as image
    Private Sub btnPicture_Click(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles btnPicture.Click

        Dim sfdImage As New SaveFileDialog

        sfdImage.FileName = "MyChart"
        sfdImage.DefaultExt = ".png"
        ' The filter offers only .png, and ControlBmpToFile writes PNG data whatever name is
        ' typed.
        sfdImage.Filter = "ELRANEX SQL (*.png)|*.png"
        sfdImage.RestoreDirectory = True

        ' Only Cancel aborts; any other result goes on to save under the chosen name.
        If sfdImage.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
            Return
        End If
        Me.Cursor = Cursors.WaitCursor
        ControlBmpToFile(crt1, sfdImage.FileName)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Renders the control at its current on-screen size, so a smaller window gives a smaller
    ''' image. The Using block disposes the bitmap after saving, and Save throws if the path cannot
    ''' be written.
    ''' </summary>
    Public Sub ControlBmpToFile(ByVal control As Control, ByVal file As String)
        Using bmp As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bmp, control.DisplayRectangle)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
    End Sub


    'print chart
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Dim pdoc As New Printing.PrintDocument
        ' The preview raises PrintPage to render its page, and printing from the preview raises it
        ' again, so pd_PrintPage must redraw the whole page each time.
        AddHandler pdoc.PrintPage, AddressOf Me.pd_PrintPage

        Dim prevdlg As New PrintPreviewDialog
        prevdlg.Document = pdoc
        prevdlg.ShowIcon = False
        prevdlg.WindowState = FormWindowState.Normal
        prevdlg.StartPosition = FormStartPosition.CenterParent
        prevdlg.Document.DocumentName = "ELRANEX SQL Chart"
        prevdlg.ShowDialog()
        ' Both objects are disposed only after the modal preview has closed.
        prevdlg.Dispose()
        pdoc.Dispose()

    End Sub


    ''' <summary>
    ''' Draws one page with a heading at (300, 100), the chart scaled into the 750 by 650 rectangle
    ''' at (50, 150), and a footer line. PrintPaint draws the chart as it currently is, so a chart
    ''' should be built with Execute before printing. HasMorePages is never set, so one page
    ''' results.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim rct As Rectangle
        Using ft As New Font("Arial", 16, FontStyle.Bold)
            Using fot As New Font("Arial", 10)
                rct = New Rectangle(50, 150, 750, 650)
                ev.Graphics.DrawString("ELRANEX SQL CHART", ft, Brushes.Black, 300, 100)
                crt1.Printing.PrintPaint(ev.Graphics, rct)
                ev.Graphics.DrawString("www.chartmaker.example", fot, Brushes.Black, 80, 760)
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Runs on every selection change and clears every check mark, so no item stays checked. The
    ''' builders read SelectedItem, so the check state never affects the chart.
    ''' </summary>
    Private Sub clb1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles clb1.SelectedIndexChanged
        'only one check in chenced by default
        For i As Integer = 0 To clb1.Items.Count - 1
            clb1.SetItemChecked(i, False) 'uncheck everything
        Next
    End Sub

    Private Sub pbHelp_Click(sender As Object, e As EventArgs) Handles pbHelp.Click
        ' The help file is expected beside the executable, and ShowHelp opens its topic "14" by
        ' TopicId.
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "14")
    End Sub
End Class
