<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectedChart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CustomLabel1 As System.Windows.Forms.DataVisualization.Charting.CustomLabel = New System.Windows.Forms.DataVisualization.Charting.CustomLabel()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Column"}, 2, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Pie"}, 1, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Funnel"}, 5, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Bar"}, 7, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Pyramid"}, 4, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Line"}, 6, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Area"}, 3, System.Drawing.Color.DimGray, System.Drawing.Color.Empty, Nothing)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectedChart))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.spC1 = New System.Windows.Forms.SplitContainer()
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboPalette = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.il1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb3d = New System.Windows.Forms.RadioButton()
        Me.rb2d = New System.Windows.Forms.RadioButton()
        Me.btnPicture = New System.Windows.Forms.Button()
        Me.clb1 = New System.Windows.Forms.CheckedListBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExecute = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboLabelFormat = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboXAxis = New System.Windows.Forms.ComboBox()
        Me.pbHelp = New System.Windows.Forms.PictureBox()
        Me.ss1 = New System.Windows.Forms.StatusStrip()
        Me.tssl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.crt1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.spC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spC1.Panel1.SuspendLayout()
        Me.spC1.Panel2.SuspendLayout()
        Me.spC1.SuspendLayout()
        Me.pnl1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ss1.SuspendLayout()
        CType(Me.crt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'spC1
        '
        Me.spC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spC1.Location = New System.Drawing.Point(0, 0)
        Me.spC1.Name = "spC1"
        '
        'spC1.Panel1
        '
        Me.spC1.Panel1.Controls.Add(Me.pnl1)
        '
        'spC1.Panel2
        '
        Me.spC1.Panel2.Controls.Add(Me.ss1)
        Me.spC1.Panel2.Controls.Add(Me.crt1)
        Me.spC1.Size = New System.Drawing.Size(892, 482)
        Me.spC1.SplitterDistance = 329
        Me.spC1.TabIndex = 1
        '
        'pnl1
        '
        Me.pnl1.BackColor = System.Drawing.Color.Sienna
        Me.pnl1.Controls.Add(Me.pbHelp)
        Me.pnl1.Controls.Add(Me.Label5)
        Me.pnl1.Controls.Add(Me.cboPalette)
        Me.pnl1.Controls.Add(Me.GroupBox3)
        Me.pnl1.Controls.Add(Me.GroupBox1)
        Me.pnl1.Controls.Add(Me.btnPicture)
        Me.pnl1.Controls.Add(Me.clb1)
        Me.pnl1.Controls.Add(Me.btnPrint)
        Me.pnl1.Controls.Add(Me.btnExecute)
        Me.pnl1.Controls.Add(Me.Label4)
        Me.pnl1.Controls.Add(Me.txtTitle)
        Me.pnl1.Controls.Add(Me.Label3)
        Me.pnl1.Controls.Add(Me.cboLabelFormat)
        Me.pnl1.Controls.Add(Me.Label2)
        Me.pnl1.Controls.Add(Me.Label1)
        Me.pnl1.Controls.Add(Me.cboXAxis)
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl1.Location = New System.Drawing.Point(0, 0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(329, 482)
        Me.pnl1.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(164, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Palette"
        '
        'cboPalette
        '
        Me.cboPalette.FormattingEnabled = True
        Me.cboPalette.Location = New System.Drawing.Point(164, 228)
        Me.cboPalette.Name = "cboPalette"
        Me.cboPalette.Size = New System.Drawing.Size(142, 21)
        Me.cboPalette.TabIndex = 93
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lv1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Location = New System.Drawing.Point(12, 255)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(303, 84)
        Me.GroupBox3.TabIndex = 90
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Chart Type"
        '
        'lv1
        '
        ListViewItem1.Checked = True
        ListViewItem1.StateImageIndex = 1
        Me.lv1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7})
        Me.lv1.LargeImageList = Me.il1
        Me.lv1.Location = New System.Drawing.Point(6, 15)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(291, 59)
        Me.lv1.SmallImageList = Me.il1
        Me.lv1.TabIndex = 89
        Me.lv1.UseCompatibleStateImageBehavior = False
        '
        'il1
        '
        Me.il1.ImageStream = CType(resources.GetObject("il1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il1.TransparentColor = System.Drawing.Color.Transparent
        Me.il1.Images.SetKeyName(0, "1413673495_statistics_32.png")
        Me.il1.Images.SetKeyName(1, "1413673679_pie_chart.png")
        Me.il1.Images.SetKeyName(2, "1413673683_bar_chart.png")
        Me.il1.Images.SetKeyName(3, "1413673689_line_chart.png")
        Me.il1.Images.SetKeyName(4, "1413674411_Pyramid.png")
        Me.il1.Images.SetKeyName(5, "1413674676_Filter.png")
        Me.il1.Images.SetKeyName(6, "1413674986_Line Chart.png")
        Me.il1.Images.SetKeyName(7, "1413675091_12.png")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb3d)
        Me.GroupBox1.Controls.Add(Me.rb2d)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Location = New System.Drawing.Point(182, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(127, 49)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Aero Style"
        '
        'rb3d
        '
        Me.rb3d.AutoSize = True
        Me.rb3d.Location = New System.Drawing.Point(67, 19)
        Me.rb3d.Name = "rb3d"
        Me.rb3d.Size = New System.Drawing.Size(39, 17)
        Me.rb3d.TabIndex = 76
        Me.rb3d.TabStop = True
        Me.rb3d.Text = "3D"
        Me.rb3d.UseVisualStyleBackColor = True
        '
        'rb2d
        '
        Me.rb2d.AutoSize = True
        Me.rb2d.Location = New System.Drawing.Point(22, 19)
        Me.rb2d.Name = "rb2d"
        Me.rb2d.Size = New System.Drawing.Size(39, 17)
        Me.rb2d.TabIndex = 77
        Me.rb2d.TabStop = True
        Me.rb2d.Text = "2D"
        Me.rb2d.UseVisualStyleBackColor = True
        '
        'btnPicture
        '
        Me.btnPicture.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPicture.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Peru
        Me.btnPicture.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Peru
        Me.btnPicture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPicture.Image = CType(resources.GetObject("btnPicture.Image"), System.Drawing.Image)
        Me.btnPicture.Location = New System.Drawing.Point(27, 358)
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.Size = New System.Drawing.Size(26, 24)
        Me.btnPicture.TabIndex = 86
        Me.btnPicture.UseVisualStyleBackColor = True
        '
        'clb1
        '
        Me.clb1.BackColor = System.Drawing.Color.White
        Me.clb1.FormattingEnabled = True
        Me.clb1.Location = New System.Drawing.Point(15, 114)
        Me.clb1.Name = "clb1"
        Me.clb1.Size = New System.Drawing.Size(291, 94)
        Me.clb1.TabIndex = 83
        '
        'btnPrint
        '
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Peru
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Peru
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(62, 358)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(25, 24)
        Me.btnPrint.TabIndex = 85
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnExecute
        '
        Me.btnExecute.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnExecute.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Peru
        Me.btnExecute.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Peru
        Me.btnExecute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExecute.ForeColor = System.Drawing.Color.White
        Me.btnExecute.Image = CType(resources.GetObject("btnExecute.Image"), System.Drawing.Image)
        Me.btnExecute.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExecute.Location = New System.Drawing.Point(203, 358)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(102, 27)
        Me.btnExecute.TabIndex = 80
        Me.btnExecute.Text = "Generate"
        Me.btnExecute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExecute.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label4.Location = New System.Drawing.Point(17, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(14, 27)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(292, 20)
        Me.txtTitle.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(17, 211)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Label format"
        '
        'cboLabelFormat
        '
        Me.cboLabelFormat.FormattingEnabled = True
        Me.cboLabelFormat.Location = New System.Drawing.Point(20, 227)
        Me.cboLabelFormat.Name = "cboLabelFormat"
        Me.cboLabelFormat.Size = New System.Drawing.Size(138, 21)
        Me.cboLabelFormat.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(15, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Y-Axis value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(15, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "X-Axis value"
        '
        'cboXAxis
        '
        Me.cboXAxis.DropDownWidth = 120
        Me.cboXAxis.FormattingEnabled = True
        Me.cboXAxis.Location = New System.Drawing.Point(14, 71)
        Me.cboXAxis.Name = "cboXAxis"
        Me.cboXAxis.Size = New System.Drawing.Size(159, 21)
        Me.cboXAxis.TabIndex = 1
        '
        'pbHelp
        '
        Me.pbHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbHelp.BackColor = System.Drawing.Color.Transparent
        Me.pbHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbHelp.Image = CType(resources.GetObject("pbHelp.Image"), System.Drawing.Image)
        Me.pbHelp.Location = New System.Drawing.Point(308, 1)
        Me.pbHelp.Name = "pbHelp"
        Me.pbHelp.Size = New System.Drawing.Size(18, 18)
        Me.pbHelp.TabIndex = 125
        Me.pbHelp.TabStop = False
        '
        'ss1
        '
        Me.ss1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl1, Me.tssl2})
        Me.ss1.Location = New System.Drawing.Point(0, 460)
        Me.ss1.Name = "ss1"
        Me.ss1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ss1.Size = New System.Drawing.Size(559, 22)
        Me.ss1.TabIndex = 90
        '
        'tssl1
        '
        Me.tssl1.Image = CType(resources.GetObject("tssl1.Image"), System.Drawing.Image)
        Me.tssl1.Name = "tssl1"
        Me.tssl1.Size = New System.Drawing.Size(93, 17)
        Me.tssl1.Text = "Expand Chart"
        Me.tssl1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tssl2
        '
        Me.tssl2.Image = CType(resources.GetObject("tssl2.Image"), System.Drawing.Image)
        Me.tssl2.Name = "tssl2"
        Me.tssl2.Size = New System.Drawing.Size(100, 17)
        Me.tssl2.Text = "Collapse Chart"
        '
        'crt1
        '
        Me.crt1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.crt1.BorderlineColor = System.Drawing.Color.Gainsboro
        Me.crt1.BorderlineWidth = 3
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.All
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.Inclination = 60
        ChartArea1.Area3DStyle.IsClustered = True
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.None
        ChartArea1.AxisX.LabelAutoFitStyle = CType((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.CustomLabels.Add(CustomLabel1)
        ChartArea1.BackColor = System.Drawing.Color.Gainsboro
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.Name = "ChartArea1"
        Me.crt1.ChartAreas.Add(ChartArea1)
        Me.crt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crt1.Location = New System.Drawing.Point(0, 0)
        Me.crt1.Name = "crt1"
        Me.crt1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.crt1.Size = New System.Drawing.Size(559, 482)
        Me.crt1.TabIndex = 2
        Me.crt1.Text = "crt1"
        Me.crt1.TextAntiAliasingQuality = System.Windows.Forms.DataVisualization.Charting.TextAntiAliasingQuality.Normal
        Title1.Name = "Title1"
        Me.crt1.Titles.Add(Title1)
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "1408594995__themes.png")
        Me.imgList.Images.SetKeyName(1, "1408595006__text.png")
        '
        'frmSelectedChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(892, 482)
        Me.Controls.Add(Me.spC1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(908, 520)
        Me.Name = "frmSelectedChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chart from query"
        Me.spC1.Panel1.ResumeLayout(False)
        Me.spC1.Panel2.ResumeLayout(False)
        Me.spC1.Panel2.PerformLayout()
        CType(Me.spC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spC1.ResumeLayout(False)
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ss1.ResumeLayout(False)
        Me.ss1.PerformLayout()
        CType(Me.crt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboPalette As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents il1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb3d As System.Windows.Forms.RadioButton
    Friend WithEvents rb2d As System.Windows.Forms.RadioButton
    Friend WithEvents btnPicture As System.Windows.Forms.Button
    Friend WithEvents clb1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExecute As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboLabelFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboXAxis As System.Windows.Forms.ComboBox
    Friend WithEvents ss1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents crt1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pbHelp As System.Windows.Forms.PictureBox
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
