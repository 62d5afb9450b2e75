Partial Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdvancedSearch))
        Me.txthidequery = New System.Windows.Forms.TextBox()
        Me.txthidedt5 = New System.Windows.Forms.TextBox()
        Me.txthidedt3 = New System.Windows.Forms.TextBox()
        Me.txthidedt4 = New System.Windows.Forms.TextBox()
        Me.txthidedt2 = New System.Windows.Forms.TextBox()
        Me.lblCountDv = New System.Windows.Forms.Label()
        Me.txthidedt1 = New System.Windows.Forms.TextBox()
        Me.tbFilters = New System.Windows.Forms.TabControl()
        Me.tb1 = New System.Windows.Forms.TabPage()
        Me.pnlFilters = New System.Windows.Forms.Panel()
        Me.btnClosedtp5 = New System.Windows.Forms.Button()
        Me.btndtp5 = New System.Windows.Forms.Button()
        Me.btndtp4 = New System.Windows.Forms.Button()
        Me.btnClosedtp4 = New System.Windows.Forms.Button()
        Me.btnClosedtp3 = New System.Windows.Forms.Button()
        Me.btndtp3 = New System.Windows.Forms.Button()
        Me.btnClosedtp2 = New System.Windows.Forms.Button()
        Me.btndtp2 = New System.Windows.Forms.Button()
        Me.btnClosedtp1 = New System.Windows.Forms.Button()
        Me.btndtp1 = New System.Windows.Forms.Button()
        Me.cboANDOR4 = New System.Windows.Forms.ComboBox()
        Me.cboANDOR3 = New System.Windows.Forms.ComboBox()
        Me.cboANDOR2 = New System.Windows.Forms.ComboBox()
        Me.cboANDOR1 = New System.Windows.Forms.ComboBox()
        Me.cb1Less = New System.Windows.Forms.CheckBox()
        Me.cb2Less = New System.Windows.Forms.CheckBox()
        Me.cb3Less = New System.Windows.Forms.CheckBox()
        Me.cb4Less = New System.Windows.Forms.CheckBox()
        Me.cb5Less = New System.Windows.Forms.CheckBox()
        Me.cb5Plus = New System.Windows.Forms.CheckBox()
        Me.cb4Plus = New System.Windows.Forms.CheckBox()
        Me.cb3Plus = New System.Windows.Forms.CheckBox()
        Me.cb2Plus = New System.Windows.Forms.CheckBox()
        Me.cb1Plus = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtValue5 = New System.Windows.Forms.TextBox()
        Me.txtValue4 = New System.Windows.Forms.TextBox()
        Me.txtValue3 = New System.Windows.Forms.TextBox()
        Me.txtValue2 = New System.Windows.Forms.TextBox()
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.cboFilter5 = New System.Windows.Forms.ComboBox()
        Me.cboFilter4 = New System.Windows.Forms.ComboBox()
        Me.cboFilter3 = New System.Windows.Forms.ComboBox()
        Me.cboFilter2 = New System.Windows.Forms.ComboBox()
        Me.cboFilter1 = New System.Windows.Forms.ComboBox()
        Me.cbo5 = New System.Windows.Forms.ComboBox()
        Me.cbo4 = New System.Windows.Forms.ComboBox()
        Me.cbo3 = New System.Windows.Forms.ComboBox()
        Me.cbo2 = New System.Windows.Forms.ComboBox()
        Me.cbo1 = New System.Windows.Forms.ComboBox()
        Me.tb2 = New System.Windows.Forms.TabPage()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.tb3 = New System.Windows.Forms.TabPage()
        Me.btnRemoveView = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAvSearch = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnChart = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboView = New System.Windows.Forms.ComboBox()
        Me.pbHelp = New System.Windows.Forms.PictureBox()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.tbFilters.SuspendLayout()
        Me.tb1.SuspendLayout()
        Me.pnlFilters.SuspendLayout()
        Me.tb2.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb3.SuspendLayout()
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txthidequery
        '
        Me.txthidequery.Location = New System.Drawing.Point(308, 489)
        Me.txthidequery.Name = "txthidequery"
        Me.txthidequery.Size = New System.Drawing.Size(38, 20)
        Me.txthidequery.TabIndex = 100
        '
        'txthidedt5
        '
        Me.txthidedt5.Location = New System.Drawing.Point(173, 489)
        Me.txthidedt5.Name = "txthidedt5"
        Me.txthidedt5.Size = New System.Drawing.Size(38, 20)
        Me.txthidedt5.TabIndex = 99
        '
        'txthidedt3
        '
        Me.txthidedt3.Location = New System.Drawing.Point(264, 489)
        Me.txthidedt3.Name = "txthidedt3"
        Me.txthidedt3.Size = New System.Drawing.Size(38, 20)
        Me.txthidedt3.TabIndex = 98
        '
        'txthidedt4
        '
        Me.txthidedt4.Location = New System.Drawing.Point(217, 489)
        Me.txthidedt4.Name = "txthidedt4"
        Me.txthidedt4.Size = New System.Drawing.Size(38, 20)
        Me.txthidedt4.TabIndex = 97
        '
        'txthidedt2
        '
        Me.txthidedt2.Location = New System.Drawing.Point(352, 489)
        Me.txthidedt2.Name = "txthidedt2"
        Me.txthidedt2.Size = New System.Drawing.Size(38, 20)
        Me.txthidedt2.TabIndex = 96
        '
        'lblCountDv
        '
        Me.lblCountDv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCountDv.AutoSize = True
        Me.lblCountDv.Location = New System.Drawing.Point(15, 493)
        Me.lblCountDv.Name = "lblCountDv"
        Me.lblCountDv.Size = New System.Drawing.Size(13, 13)
        Me.lblCountDv.TabIndex = 91
        Me.lblCountDv.Text = "?"
        '
        'txthidedt1
        '
        Me.txthidedt1.Location = New System.Drawing.Point(396, 489)
        Me.txthidedt1.Name = "txthidedt1"
        Me.txthidedt1.Size = New System.Drawing.Size(38, 20)
        Me.txthidedt1.TabIndex = 95
        '
        'tbFilters
        '
        Me.tbFilters.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbFilters.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbFilters.Controls.Add(Me.tb1)
        Me.tbFilters.Controls.Add(Me.tb2)
        Me.tbFilters.Controls.Add(Me.tb3)
        Me.tbFilters.ImageList = Me.imgList
        Me.tbFilters.Location = New System.Drawing.Point(6, 51)
        Me.tbFilters.Name = "tbFilters"
        Me.tbFilters.SelectedIndex = 0
        Me.tbFilters.Size = New System.Drawing.Size(656, 433)
        Me.tbFilters.TabIndex = 94
        '
        'tb1
        '
        Me.tb1.BackColor = System.Drawing.Color.White
        Me.tb1.Controls.Add(Me.pnlFilters)
        Me.tb1.ImageIndex = 17
        Me.tb1.Location = New System.Drawing.Point(4, 26)
        Me.tb1.Name = "tb1"
        Me.tb1.Padding = New System.Windows.Forms.Padding(3)
        Me.tb1.Size = New System.Drawing.Size(648, 403)
        Me.tb1.TabIndex = 0
        Me.tb1.Text = "Filters"
        '
        'pnlFilters
        '
        Me.pnlFilters.BackColor = System.Drawing.Color.White
        Me.pnlFilters.Controls.Add(Me.btnClosedtp5)
        Me.pnlFilters.Controls.Add(Me.btndtp5)
        Me.pnlFilters.Controls.Add(Me.btndtp4)
        Me.pnlFilters.Controls.Add(Me.btnClosedtp4)
        Me.pnlFilters.Controls.Add(Me.btnClosedtp3)
        Me.pnlFilters.Controls.Add(Me.btndtp3)
        Me.pnlFilters.Controls.Add(Me.btnClosedtp2)
        Me.pnlFilters.Controls.Add(Me.btndtp2)
        Me.pnlFilters.Controls.Add(Me.btnClosedtp1)
        Me.pnlFilters.Controls.Add(Me.btndtp1)
        Me.pnlFilters.Controls.Add(Me.cboANDOR4)
        Me.pnlFilters.Controls.Add(Me.cboANDOR3)
        Me.pnlFilters.Controls.Add(Me.cboANDOR2)
        Me.pnlFilters.Controls.Add(Me.cboANDOR1)
        Me.pnlFilters.Controls.Add(Me.cb1Less)
        Me.pnlFilters.Controls.Add(Me.cb2Less)
        Me.pnlFilters.Controls.Add(Me.cb3Less)
        Me.pnlFilters.Controls.Add(Me.cb4Less)
        Me.pnlFilters.Controls.Add(Me.cb5Less)
        Me.pnlFilters.Controls.Add(Me.cb5Plus)
        Me.pnlFilters.Controls.Add(Me.cb4Plus)
        Me.pnlFilters.Controls.Add(Me.cb3Plus)
        Me.pnlFilters.Controls.Add(Me.cb2Plus)
        Me.pnlFilters.Controls.Add(Me.cb1Plus)
        Me.pnlFilters.Controls.Add(Me.Label3)
        Me.pnlFilters.Controls.Add(Me.Label2)
        Me.pnlFilters.Controls.Add(Me.Label1)
        Me.pnlFilters.Controls.Add(Me.txtValue5)
        Me.pnlFilters.Controls.Add(Me.txtValue4)
        Me.pnlFilters.Controls.Add(Me.txtValue3)
        Me.pnlFilters.Controls.Add(Me.txtValue2)
        Me.pnlFilters.Controls.Add(Me.txtValue1)
        Me.pnlFilters.Controls.Add(Me.cboFilter5)
        Me.pnlFilters.Controls.Add(Me.cboFilter4)
        Me.pnlFilters.Controls.Add(Me.cboFilter3)
        Me.pnlFilters.Controls.Add(Me.cboFilter2)
        Me.pnlFilters.Controls.Add(Me.cboFilter1)
        Me.pnlFilters.Controls.Add(Me.cbo5)
        Me.pnlFilters.Controls.Add(Me.cbo4)
        Me.pnlFilters.Controls.Add(Me.cbo3)
        Me.pnlFilters.Controls.Add(Me.cbo2)
        Me.pnlFilters.Controls.Add(Me.cbo1)
        Me.pnlFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFilters.Location = New System.Drawing.Point(3, 3)
        Me.pnlFilters.Name = "pnlFilters"
        Me.pnlFilters.Size = New System.Drawing.Size(642, 397)
        Me.pnlFilters.TabIndex = 0
        '
        'btnClosedtp5
        '
        Me.btnClosedtp5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClosedtp5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClosedtp5.Image = CType(resources.GetObject("btnClosedtp5.Image"), System.Drawing.Image)
        Me.btnClosedtp5.Location = New System.Drawing.Point(533, 214)
        Me.btnClosedtp5.Name = "btnClosedtp5"
        Me.btnClosedtp5.Size = New System.Drawing.Size(25, 21)
        Me.btnClosedtp5.TabIndex = 76
        Me.btnClosedtp5.UseVisualStyleBackColor = True
        '
        'btndtp5
        '
        Me.btndtp5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btndtp5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndtp5.Image = CType(resources.GetObject("btndtp5.Image"), System.Drawing.Image)
        Me.btndtp5.Location = New System.Drawing.Point(533, 214)
        Me.btndtp5.Name = "btndtp5"
        Me.btndtp5.Size = New System.Drawing.Size(25, 21)
        Me.btndtp5.TabIndex = 75
        Me.btndtp5.UseVisualStyleBackColor = True
        '
        'btndtp4
        '
        Me.btndtp4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btndtp4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndtp4.Image = CType(resources.GetObject("btndtp4.Image"), System.Drawing.Image)
        Me.btndtp4.Location = New System.Drawing.Point(533, 166)
        Me.btndtp4.Name = "btndtp4"
        Me.btndtp4.Size = New System.Drawing.Size(25, 21)
        Me.btndtp4.TabIndex = 74
        Me.btndtp4.UseVisualStyleBackColor = True
        '
        'btnClosedtp4
        '
        Me.btnClosedtp4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClosedtp4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClosedtp4.Image = CType(resources.GetObject("btnClosedtp4.Image"), System.Drawing.Image)
        Me.btnClosedtp4.Location = New System.Drawing.Point(533, 166)
        Me.btnClosedtp4.Name = "btnClosedtp4"
        Me.btnClosedtp4.Size = New System.Drawing.Size(25, 21)
        Me.btnClosedtp4.TabIndex = 73
        Me.btnClosedtp4.UseVisualStyleBackColor = True
        '
        'btnClosedtp3
        '
        Me.btnClosedtp3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClosedtp3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClosedtp3.Image = CType(resources.GetObject("btnClosedtp3.Image"), System.Drawing.Image)
        Me.btnClosedtp3.Location = New System.Drawing.Point(533, 122)
        Me.btnClosedtp3.Name = "btnClosedtp3"
        Me.btnClosedtp3.Size = New System.Drawing.Size(25, 21)
        Me.btnClosedtp3.TabIndex = 72
        Me.btnClosedtp3.UseVisualStyleBackColor = True
        '
        'btndtp3
        '
        Me.btndtp3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btndtp3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndtp3.Image = CType(resources.GetObject("btndtp3.Image"), System.Drawing.Image)
        Me.btndtp3.Location = New System.Drawing.Point(533, 122)
        Me.btndtp3.Name = "btndtp3"
        Me.btndtp3.Size = New System.Drawing.Size(25, 21)
        Me.btndtp3.TabIndex = 71
        Me.btndtp3.UseVisualStyleBackColor = True
        '
        'btnClosedtp2
        '
        Me.btnClosedtp2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClosedtp2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClosedtp2.Image = CType(resources.GetObject("btnClosedtp2.Image"), System.Drawing.Image)
        Me.btnClosedtp2.Location = New System.Drawing.Point(533, 72)
        Me.btnClosedtp2.Name = "btnClosedtp2"
        Me.btnClosedtp2.Size = New System.Drawing.Size(25, 21)
        Me.btnClosedtp2.TabIndex = 70
        Me.btnClosedtp2.UseVisualStyleBackColor = True
        '
        'btndtp2
        '
        Me.btndtp2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btndtp2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndtp2.Image = CType(resources.GetObject("btndtp2.Image"), System.Drawing.Image)
        Me.btndtp2.Location = New System.Drawing.Point(533, 72)
        Me.btndtp2.Name = "btndtp2"
        Me.btndtp2.Size = New System.Drawing.Size(25, 21)
        Me.btndtp2.TabIndex = 69
        Me.btndtp2.UseVisualStyleBackColor = True
        '
        'btnClosedtp1
        '
        Me.btnClosedtp1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClosedtp1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClosedtp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClosedtp1.Image = CType(resources.GetObject("btnClosedtp1.Image"), System.Drawing.Image)
        Me.btnClosedtp1.Location = New System.Drawing.Point(533, 24)
        Me.btnClosedtp1.Name = "btnClosedtp1"
        Me.btnClosedtp1.Size = New System.Drawing.Size(25, 21)
        Me.btnClosedtp1.TabIndex = 68
        Me.btnClosedtp1.UseVisualStyleBackColor = True
        '
        'btndtp1
        '
        Me.btndtp1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btndtp1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btndtp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndtp1.Image = CType(resources.GetObject("btndtp1.Image"), System.Drawing.Image)
        Me.btndtp1.Location = New System.Drawing.Point(533, 24)
        Me.btndtp1.Name = "btndtp1"
        Me.btndtp1.Size = New System.Drawing.Size(25, 21)
        Me.btndtp1.TabIndex = 67
        Me.btndtp1.UseVisualStyleBackColor = True
        '
        'cboANDOR4
        '
        Me.cboANDOR4.FormattingEnabled = True
        Me.cboANDOR4.Items.AddRange(New Object() {"AND", "OR"})
        Me.cboANDOR4.Location = New System.Drawing.Point(8, 189)
        Me.cboANDOR4.Name = "cboANDOR4"
        Me.cboANDOR4.Size = New System.Drawing.Size(46, 21)
        Me.cboANDOR4.TabIndex = 56
        '
        'cboANDOR3
        '
        Me.cboANDOR3.FormattingEnabled = True
        Me.cboANDOR3.Items.AddRange(New Object() {"AND", "OR"})
        Me.cboANDOR3.Location = New System.Drawing.Point(8, 143)
        Me.cboANDOR3.Name = "cboANDOR3"
        Me.cboANDOR3.Size = New System.Drawing.Size(46, 21)
        Me.cboANDOR3.TabIndex = 55
        '
        'cboANDOR2
        '
        Me.cboANDOR2.FormattingEnabled = True
        Me.cboANDOR2.Items.AddRange(New Object() {"AND", "OR"})
        Me.cboANDOR2.Location = New System.Drawing.Point(8, 95)
        Me.cboANDOR2.Name = "cboANDOR2"
        Me.cboANDOR2.Size = New System.Drawing.Size(46, 21)
        Me.cboANDOR2.TabIndex = 54
        '
        'cboANDOR1
        '
        Me.cboANDOR1.FormattingEnabled = True
        Me.cboANDOR1.Items.AddRange(New Object() {"AND", "OR"})
        Me.cboANDOR1.Location = New System.Drawing.Point(8, 48)
        Me.cboANDOR1.Name = "cboANDOR1"
        Me.cboANDOR1.Size = New System.Drawing.Size(46, 21)
        Me.cboANDOR1.TabIndex = 53
        '
        'cb1Less
        '
        Me.cb1Less.AutoSize = True
        Me.cb1Less.Location = New System.Drawing.Point(602, 25)
        Me.cb1Less.Name = "cb1Less"
        Me.cb1Less.Size = New System.Drawing.Size(29, 17)
        Me.cb1Less.TabIndex = 52
        Me.cb1Less.Text = "-"
        Me.cb1Less.UseVisualStyleBackColor = True
        '
        'cb2Less
        '
        Me.cb2Less.AutoSize = True
        Me.cb2Less.Location = New System.Drawing.Point(602, 72)
        Me.cb2Less.Name = "cb2Less"
        Me.cb2Less.Size = New System.Drawing.Size(29, 17)
        Me.cb2Less.TabIndex = 51
        Me.cb2Less.Text = "-"
        Me.cb2Less.UseVisualStyleBackColor = True
        '
        'cb3Less
        '
        Me.cb3Less.AutoSize = True
        Me.cb3Less.Location = New System.Drawing.Point(605, 121)
        Me.cb3Less.Name = "cb3Less"
        Me.cb3Less.Size = New System.Drawing.Size(29, 17)
        Me.cb3Less.TabIndex = 50
        Me.cb3Less.Text = "-"
        Me.cb3Less.UseVisualStyleBackColor = True
        '
        'cb4Less
        '
        Me.cb4Less.AutoSize = True
        Me.cb4Less.Location = New System.Drawing.Point(605, 168)
        Me.cb4Less.Name = "cb4Less"
        Me.cb4Less.Size = New System.Drawing.Size(29, 17)
        Me.cb4Less.TabIndex = 49
        Me.cb4Less.Text = "-"
        Me.cb4Less.UseVisualStyleBackColor = True
        '
        'cb5Less
        '
        Me.cb5Less.AutoSize = True
        Me.cb5Less.Location = New System.Drawing.Point(605, 215)
        Me.cb5Less.Name = "cb5Less"
        Me.cb5Less.Size = New System.Drawing.Size(29, 17)
        Me.cb5Less.TabIndex = 48
        Me.cb5Less.Text = "-"
        Me.cb5Less.UseVisualStyleBackColor = True
        '
        'cb5Plus
        '
        Me.cb5Plus.AutoSize = True
        Me.cb5Plus.Location = New System.Drawing.Point(569, 215)
        Me.cb5Plus.Name = "cb5Plus"
        Me.cb5Plus.Size = New System.Drawing.Size(32, 17)
        Me.cb5Plus.TabIndex = 37
        Me.cb5Plus.Text = "+"
        Me.cb5Plus.UseVisualStyleBackColor = True
        '
        'cb4Plus
        '
        Me.cb4Plus.AutoSize = True
        Me.cb4Plus.Location = New System.Drawing.Point(569, 168)
        Me.cb4Plus.Name = "cb4Plus"
        Me.cb4Plus.Size = New System.Drawing.Size(32, 17)
        Me.cb4Plus.TabIndex = 36
        Me.cb4Plus.Text = "+"
        Me.cb4Plus.UseVisualStyleBackColor = True
        '
        'cb3Plus
        '
        Me.cb3Plus.AutoSize = True
        Me.cb3Plus.Location = New System.Drawing.Point(569, 121)
        Me.cb3Plus.Name = "cb3Plus"
        Me.cb3Plus.Size = New System.Drawing.Size(32, 17)
        Me.cb3Plus.TabIndex = 35
        Me.cb3Plus.Text = "+"
        Me.cb3Plus.UseVisualStyleBackColor = True
        '
        'cb2Plus
        '
        Me.cb2Plus.AutoSize = True
        Me.cb2Plus.Location = New System.Drawing.Point(566, 72)
        Me.cb2Plus.Name = "cb2Plus"
        Me.cb2Plus.Size = New System.Drawing.Size(32, 17)
        Me.cb2Plus.TabIndex = 34
        Me.cb2Plus.Text = "+"
        Me.cb2Plus.UseVisualStyleBackColor = True
        '
        'cb1Plus
        '
        Me.cb1Plus.AutoSize = True
        Me.cb1Plus.Location = New System.Drawing.Point(566, 25)
        Me.cb1Plus.Name = "cb1Plus"
        Me.cb1Plus.Size = New System.Drawing.Size(32, 17)
        Me.cb1Plus.TabIndex = 33
        Me.cb1Plus.Text = "+"
        Me.cb1Plus.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(357, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Value"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Filter"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Column"
        '
        'txtValue5
        '
        Me.txtValue5.Location = New System.Drawing.Point(363, 213)
        Me.txtValue5.Name = "txtValue5"
        Me.txtValue5.Size = New System.Drawing.Size(164, 20)
        Me.txtValue5.TabIndex = 24
        '
        'txtValue4
        '
        Me.txtValue4.Location = New System.Drawing.Point(363, 166)
        Me.txtValue4.Name = "txtValue4"
        Me.txtValue4.Size = New System.Drawing.Size(164, 20)
        Me.txtValue4.TabIndex = 23
        '
        'txtValue3
        '
        Me.txtValue3.Location = New System.Drawing.Point(363, 121)
        Me.txtValue3.Name = "txtValue3"
        Me.txtValue3.Size = New System.Drawing.Size(164, 20)
        Me.txtValue3.TabIndex = 22
        '
        'txtValue2
        '
        Me.txtValue2.Location = New System.Drawing.Point(360, 72)
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(167, 20)
        Me.txtValue2.TabIndex = 21
        '
        'txtValue1
        '
        Me.txtValue1.Location = New System.Drawing.Point(360, 24)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(167, 20)
        Me.txtValue1.TabIndex = 20
        '
        'cboFilter5
        '
        Me.cboFilter5.FormattingEnabled = True
        Me.cboFilter5.Location = New System.Drawing.Point(216, 213)
        Me.cboFilter5.Name = "cboFilter5"
        Me.cboFilter5.Size = New System.Drawing.Size(141, 21)
        Me.cboFilter5.TabIndex = 14
        '
        'cboFilter4
        '
        Me.cboFilter4.FormattingEnabled = True
        Me.cboFilter4.Location = New System.Drawing.Point(216, 166)
        Me.cboFilter4.Name = "cboFilter4"
        Me.cboFilter4.Size = New System.Drawing.Size(141, 21)
        Me.cboFilter4.TabIndex = 13
        '
        'cboFilter3
        '
        Me.cboFilter3.FormattingEnabled = True
        Me.cboFilter3.Location = New System.Drawing.Point(216, 121)
        Me.cboFilter3.Name = "cboFilter3"
        Me.cboFilter3.Size = New System.Drawing.Size(141, 21)
        Me.cboFilter3.TabIndex = 12
        '
        'cboFilter2
        '
        Me.cboFilter2.FormattingEnabled = True
        Me.cboFilter2.Location = New System.Drawing.Point(213, 72)
        Me.cboFilter2.Name = "cboFilter2"
        Me.cboFilter2.Size = New System.Drawing.Size(141, 21)
        Me.cboFilter2.TabIndex = 11
        '
        'cboFilter1
        '
        Me.cboFilter1.FormattingEnabled = True
        Me.cboFilter1.Location = New System.Drawing.Point(213, 24)
        Me.cboFilter1.Name = "cboFilter1"
        Me.cboFilter1.Size = New System.Drawing.Size(141, 21)
        Me.cboFilter1.TabIndex = 10
        '
        'cbo5
        '
        Me.cbo5.FormattingEnabled = True
        Me.cbo5.Location = New System.Drawing.Point(44, 213)
        Me.cbo5.Name = "cbo5"
        Me.cbo5.Size = New System.Drawing.Size(159, 21)
        Me.cbo5.TabIndex = 4
        '
        'cbo4
        '
        Me.cbo4.FormattingEnabled = True
        Me.cbo4.Location = New System.Drawing.Point(43, 166)
        Me.cbo4.Name = "cbo4"
        Me.cbo4.Size = New System.Drawing.Size(159, 21)
        Me.cbo4.TabIndex = 3
        '
        'cbo3
        '
        Me.cbo3.FormattingEnabled = True
        Me.cbo3.Location = New System.Drawing.Point(43, 121)
        Me.cbo3.Name = "cbo3"
        Me.cbo3.Size = New System.Drawing.Size(159, 21)
        Me.cbo3.TabIndex = 2
        '
        'cbo2
        '
        Me.cbo2.FormattingEnabled = True
        Me.cbo2.Location = New System.Drawing.Point(39, 72)
        Me.cbo2.Name = "cbo2"
        Me.cbo2.Size = New System.Drawing.Size(159, 21)
        Me.cbo2.TabIndex = 1
        '
        'cbo1
        '
        Me.cbo1.FormattingEnabled = True
        Me.cbo1.Location = New System.Drawing.Point(39, 24)
        Me.cbo1.Name = "cbo1"
        Me.cbo1.Size = New System.Drawing.Size(159, 21)
        Me.cbo1.TabIndex = 0
        '
        'tb2
        '
        Me.tb2.Controls.Add(Me.dgv1)
        Me.tb2.ImageIndex = 7
        Me.tb2.Location = New System.Drawing.Point(4, 26)
        Me.tb2.Name = "tb2"
        Me.tb2.Padding = New System.Windows.Forms.Padding(3)
        Me.tb2.Size = New System.Drawing.Size(648, 403)
        Me.tb2.TabIndex = 1
        Me.tb2.Text = "Results"
        Me.tb2.UseVisualStyleBackColor = True
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.Location = New System.Drawing.Point(3, 3)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.Size = New System.Drawing.Size(642, 397)
        Me.dgv1.TabIndex = 0
        '
        'tb3
        '
        Me.tb3.BackColor = System.Drawing.Color.White
        Me.tb3.Controls.Add(Me.btnRemoveView)
        Me.tb3.Controls.Add(Me.lv1)
        Me.tb3.ImageIndex = 12
        Me.tb3.Location = New System.Drawing.Point(4, 26)
        Me.tb3.Name = "tb3"
        Me.tb3.Padding = New System.Windows.Forms.Padding(3)
        Me.tb3.Size = New System.Drawing.Size(648, 403)
        Me.tb3.TabIndex = 2
        Me.tb3.Text = "Manage view"
        '
        'btnRemoveView
        '
        Me.btnRemoveView.BackColor = System.Drawing.Color.White
        Me.btnRemoveView.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnRemoveView.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRemoveView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRemoveView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveView.Image = CType(resources.GetObject("btnRemoveView.Image"), System.Drawing.Image)
        Me.btnRemoveView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemoveView.Location = New System.Drawing.Point(13, 4)
        Me.btnRemoveView.Name = "btnRemoveView"
        Me.btnRemoveView.Size = New System.Drawing.Size(104, 27)
        Me.btnRemoveView.TabIndex = 108
        Me.btnRemoveView.Text = "Remove view"
        Me.btnRemoveView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRemoveView.UseVisualStyleBackColor = False
        '
        'lv1
        '
        Me.lv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv1.LargeImageList = Me.imgList
        Me.lv1.Location = New System.Drawing.Point(9, 35)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(631, 365)
        Me.lv1.SmallImageList = Me.imgList
        Me.lv1.TabIndex = 107
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "1399354665_database.png")
        Me.imgList.Images.SetKeyName(1, "1399356802_Streamline-77.png")
        Me.imgList.Images.SetKeyName(2, "1399361697_database.png")
        Me.imgList.Images.SetKeyName(3, "1399361697_database.png")
        Me.imgList.Images.SetKeyName(4, "1399362160_NETWORK - HDD.png")
        Me.imgList.Images.SetKeyName(5, "1388306380_database_information.png")
        Me.imgList.Images.SetKeyName(6, "1391908904_80980.bmp")
        Me.imgList.Images.SetKeyName(7, "tabla_negra.png")
        Me.imgList.Images.SetKeyName(8, "1399364534_accept_database.png")
        Me.imgList.Images.SetKeyName(9, "1399364643_database.png")
        Me.imgList.Images.SetKeyName(10, "1399368153__structure.png")
        Me.imgList.Images.SetKeyName(11, "1399372049_eye.png")
        Me.imgList.Images.SetKeyName(12, "1399372708_view.png")
        Me.imgList.Images.SetKeyName(13, "1399797704_Message_attention.png")
        Me.imgList.Images.SetKeyName(14, "1399936788_View_Details.png")
        Me.imgList.Images.SetKeyName(15, "1403571551_MS 2007 ACCESS .png")
        Me.imgList.Images.SetKeyName(16, "1403571711_key.png")
        Me.imgList.Images.SetKeyName(17, "1407787268_show_property.png")
        '
        'btnAvSearch
        '
        Me.btnAvSearch.BackColor = System.Drawing.Color.White
        Me.btnAvSearch.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAvSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAvSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAvSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAvSearch.Image = CType(resources.GetObject("btnAvSearch.Image"), System.Drawing.Image)
        Me.btnAvSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAvSearch.Location = New System.Drawing.Point(236, 23)
        Me.btnAvSearch.Name = "btnAvSearch"
        Me.btnAvSearch.Size = New System.Drawing.Size(74, 25)
        Me.btnAvSearch.TabIndex = 93
        Me.btnAvSearch.Text = "Search"
        Me.btnAvSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAvSearch.UseVisualStyleBackColor = False
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.BackColor = System.Drawing.Color.White
        Me.btnExport.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Image = CType(resources.GetObject("btnExport.Image"), System.Drawing.Image)
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.Location = New System.Drawing.Point(540, 20)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(110, 27)
        Me.btnExport.TabIndex = 92
        Me.btnExport.Text = "Export Results"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(437, 20)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 27)
        Me.btnSave.TabIndex = 107
        Me.btnSave.Text = "Save Query"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnChart
        '
        Me.btnChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChart.BackColor = System.Drawing.Color.White
        Me.btnChart.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnChart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnChart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnChart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChart.Image = CType(resources.GetObject("btnChart.Image"), System.Drawing.Image)
        Me.btnChart.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChart.Location = New System.Drawing.Point(518, 489)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(118, 24)
        Me.btnChart.TabIndex = 110
        Me.btnChart.Text = "Generate Chart"
        Me.btnChart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChart.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Meiryo", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(267, 18)
        Me.Label5.TabIndex = 116
        Me.Label5.Text = "Select a saved view or create a new one "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 17)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "Use saved view:"
        '
        'cboView
        '
        Me.cboView.Location = New System.Drawing.Point(105, 26)
        Me.cboView.Name = "cboView"
        Me.cboView.Size = New System.Drawing.Size(121, 21)
        Me.cboView.TabIndex = 114
        '
        'pbHelp
        '
        Me.pbHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbHelp.Image = CType(resources.GetObject("pbHelp.Image"), System.Drawing.Image)
        Me.pbHelp.Location = New System.Drawing.Point(645, 1)
        Me.pbHelp.Name = "pbHelp"
        Me.pbHelp.Size = New System.Drawing.Size(18, 18)
        Me.pbHelp.TabIndex = 117
        Me.pbHelp.TabStop = False
        '
        'frmAdvancedSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(666, 515)
        Me.Controls.Add(Me.pbHelp)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboView)
        Me.Controls.Add(Me.btnChart)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txthidequery)
        Me.Controls.Add(Me.txthidedt5)
        Me.Controls.Add(Me.txthidedt3)
        Me.Controls.Add(Me.txthidedt4)
        Me.Controls.Add(Me.txthidedt2)
        Me.Controls.Add(Me.lblCountDv)
        Me.Controls.Add(Me.txthidedt1)
        Me.Controls.Add(Me.tbFilters)
        Me.Controls.Add(Me.btnAvSearch)
        Me.Controls.Add(Me.btnExport)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(682, 553)
        Me.Name = "frmAdvancedSearch"
        Me.Text = "Advanced Search"
        Me.tbFilters.ResumeLayout(False)
        Me.tb1.ResumeLayout(False)
        Me.pnlFilters.ResumeLayout(False)
        Me.pnlFilters.PerformLayout()
        Me.tb2.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb3.ResumeLayout(False)
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
