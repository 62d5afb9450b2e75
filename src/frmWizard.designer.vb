Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tp1 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblMandatoryDelimiter = New System.Windows.Forms.Label()
        Me.lblMandatorySourceData = New System.Windows.Forms.Label()
        Me.mtxt1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblDelimiterExplanation = New System.Windows.Forms.Label()
        Me.gbStartRow = New System.Windows.Forms.GroupBox()
        Me.nud1 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbColumnHeader = New System.Windows.Forms.CheckBox()
        Me.gbDelimiter = New System.Windows.Forms.GroupBox()
        Me.cbDelPoint = New System.Windows.Forms.CheckBox()
        Me.cbDelTab = New System.Windows.Forms.CheckBox()
        Me.cbDelSpace = New System.Windows.Forms.CheckBox()
        Me.cbDelComma = New System.Windows.Forms.CheckBox()
        Me.cbDelOther = New System.Windows.Forms.CheckBox()
        Me.txtCBOther = New System.Windows.Forms.TextBox()
        Me.btnXML = New System.Windows.Forms.Button()
        Me.btnImportText = New System.Windows.Forms.Button()
        Me.btnImportCSV = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInputFile = New System.Windows.Forms.TextBox()
        Me.lblDelimiterEnabled = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tp2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNext1 = New System.Windows.Forms.Button()
        Me.btnBack1 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblMandatoryCurrentTables = New System.Windows.Forms.Label()
        Me.lblMandatoryValidate = New System.Windows.Forms.Label()
        Me.bn1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnGeneratePreview = New System.Windows.Forms.Button()
        Me.tc1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgv1Import = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboCurrentTables = New System.Windows.Forms.ComboBox()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.tp3 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCancel3 = New System.Windows.Forms.Button()
        Me.btnNext3 = New System.Windows.Forms.Button()
        Me.btnBack3 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblMandatoryable = New System.Windows.Forms.Label()
        Me.cbLet = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Nud2 = New System.Windows.Forms.NumericUpDown()
        Me.rbkey3 = New System.Windows.Forms.RadioButton()
        Me.rbKey2 = New System.Windows.Forms.RadioButton()
        Me.rbKey1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTableName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tp5 = New System.Windows.Forms.TabPage()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnCancel5 = New System.Windows.Forms.Button()
        Me.btnBack5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPbCreateTable = New System.Windows.Forms.Label()
        Me.lblCongratulation = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnCreateTable = New System.Windows.Forms.Button()
        Me.pbLoad = New System.Windows.Forms.PictureBox()
        Me.pbCreateTable = New System.Windows.Forms.ProgressBar()
        Me.tmr1 = New System.Windows.Forms.Timer(Me.components)
        Me.tmr2 = New System.Windows.Forms.Timer(Me.components)
        Me.tmr3 = New System.Windows.Forms.Timer(Me.components)
        Me.tmr4 = New System.Windows.Forms.Timer(Me.components)
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.tcMain.SuspendLayout()
        Me.tp1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbStartRow.SuspendLayout()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDelimiter.SuspendLayout()
        Me.tp2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.bn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bn1.SuspendLayout()
        Me.tc1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgv1Import, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Nud2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcMain
        '
        Me.tcMain.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tcMain.Controls.Add(Me.tp1)
        Me.tcMain.Controls.Add(Me.tp2)
        Me.tcMain.Controls.Add(Me.tp3)
        Me.tcMain.Controls.Add(Me.tp5)
        Me.tcMain.HotTrack = True
        Me.tcMain.Location = New System.Drawing.Point(-32, 0)
        Me.tcMain.Multiline = True
        Me.tcMain.Name = "tcMain"
        Me.tcMain.Padding = New System.Drawing.Point(10, 10)
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(670, 501)
        Me.tcMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcMain.TabIndex = 2
        '
        'tp1
        '
        Me.tp1.Controls.Add(Me.Panel3)
        Me.tp1.Controls.Add(Me.gb2)
        Me.tp1.Controls.Add(Me.GroupBox1)
        Me.tp1.Location = New System.Drawing.Point(37, 4)
        Me.tp1.Name = "tp1"
        Me.tp1.Padding = New System.Windows.Forms.Padding(3)
        Me.tp1.Size = New System.Drawing.Size(629, 493)
        Me.tp1.TabIndex = 0
        Me.tp1.Text = "Start"
        Me.tp1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.btnBack)
        Me.Panel3.Controls.Add(Me.btnNext)
        Me.Panel3.Location = New System.Drawing.Point(0, 455)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(629, 36)
        Me.Panel3.TabIndex = 197
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.White
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBack.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.DimGray
        Me.btnBack.Location = New System.Drawing.Point(26, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(104, 23)
        Me.btnBack.TabIndex = 164
        Me.btnBack.Text = "Close"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.White
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(504, 6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(103, 23)
        Me.btnNext.TabIndex = 163
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'gb2
        '
        Me.gb2.BackgroundImage = CType(resources.GetObject("gb2.BackgroundImage"), System.Drawing.Image)
        Me.gb2.Controls.Add(Me.Label3)
        Me.gb2.Location = New System.Drawing.Point(0, -14)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(643, 102)
        Me.gb2.TabIndex = 4
        Me.gb2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("DejaVu Serif Condensed", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(320, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(302, 31)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Data Import - Wizard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lblMandatoryDelimiter)
        Me.GroupBox1.Controls.Add(Me.lblMandatorySourceData)
        Me.GroupBox1.Controls.Add(Me.mtxt1)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lblDelimiterExplanation)
        Me.GroupBox1.Controls.Add(Me.gbStartRow)
        Me.GroupBox1.Controls.Add(Me.gbDelimiter)
        Me.GroupBox1.Controls.Add(Me.btnXML)
        Me.GroupBox1.Controls.Add(Me.btnImportText)
        Me.GroupBox1.Controls.Add(Me.btnImportCSV)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtInputFile)
        Me.GroupBox1.Controls.Add(Me.lblDelimiterEnabled)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(3, 89)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(623, 401)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(267, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(319, 13)
        Me.Label17.TabIndex = 191
        Me.Label17.Text = "____________________________________________________" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblMandatoryDelimiter
        '
        Me.lblMandatoryDelimiter.AutoSize = True
        Me.lblMandatoryDelimiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatoryDelimiter.ForeColor = System.Drawing.Color.Red
        Me.lblMandatoryDelimiter.Location = New System.Drawing.Point(84, 341)
        Me.lblMandatoryDelimiter.Name = "lblMandatoryDelimiter"
        Me.lblMandatoryDelimiter.Size = New System.Drawing.Size(150, 12)
        Me.lblMandatoryDelimiter.TabIndex = 190
        Me.lblMandatoryDelimiter.Text = "* Delimiter is mandatory to continue"
        '
        'lblMandatorySourceData
        '
        Me.lblMandatorySourceData.AutoSize = True
        Me.lblMandatorySourceData.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatorySourceData.ForeColor = System.Drawing.Color.Red
        Me.lblMandatorySourceData.Location = New System.Drawing.Point(124, 164)
        Me.lblMandatorySourceData.Name = "lblMandatorySourceData"
        Me.lblMandatorySourceData.Size = New System.Drawing.Size(164, 12)
        Me.lblMandatorySourceData.TabIndex = 189
        Me.lblMandatorySourceData.Text = "* Source Data is mandatory to continue"
        '
        'mtxt1
        '
        Me.mtxt1.Location = New System.Drawing.Point(472, 212)
        Me.mtxt1.Name = "mtxt1"
        Me.mtxt1.Size = New System.Drawing.Size(100, 20)
        Me.mtxt1.TabIndex = 188
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(269, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(319, 13)
        Me.Label24.TabIndex = 186
        Me.Label24.Text = "____________________________________________________" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(216, 12)
        Me.Label20.TabIndex = 185
        Me.Label20.Text = "You can choose between XML, TXT or CSV formats"
        '
        'lblDelimiterExplanation
        '
        Me.lblDelimiterExplanation.AutoSize = True
        Me.lblDelimiterExplanation.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelimiterExplanation.Location = New System.Drawing.Point(11, 207)
        Me.lblDelimiterExplanation.Name = "lblDelimiterExplanation"
        Me.lblDelimiterExplanation.Size = New System.Drawing.Size(229, 12)
        Me.lblDelimiterExplanation.TabIndex = 184
        Me.lblDelimiterExplanation.Text = "This option is only necessary for CSV and TXT formats."
        '
        'gbStartRow
        '
        Me.gbStartRow.Controls.Add(Me.nud1)
        Me.gbStartRow.Controls.Add(Me.Label4)
        Me.gbStartRow.Controls.Add(Me.cbColumnHeader)
        Me.gbStartRow.Location = New System.Drawing.Point(292, 238)
        Me.gbStartRow.Name = "gbStartRow"
        Me.gbStartRow.Size = New System.Drawing.Size(234, 100)
        Me.gbStartRow.TabIndex = 183
        Me.gbStartRow.TabStop = False
        Me.gbStartRow.Text = "Start Row"
        '
        'nud1
        '
        Me.nud1.Location = New System.Drawing.Point(80, 19)
        Me.nud1.Name = "nud1"
        Me.nud1.Size = New System.Drawing.Size(45, 20)
        Me.nud1.TabIndex = 157
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "Start at row :"
        '
        'cbColumnHeader
        '
        Me.cbColumnHeader.AutoSize = True
        Me.cbColumnHeader.Location = New System.Drawing.Point(13, 61)
        Me.cbColumnHeader.Name = "cbColumnHeader"
        Me.cbColumnHeader.Size = New System.Drawing.Size(204, 17)
        Me.cbColumnHeader.TabIndex = 170
        Me.cbColumnHeader.Text = "First Rows contains Column Headings"
        Me.cbColumnHeader.UseVisualStyleBackColor = True
        '
        'gbDelimiter
        '
        Me.gbDelimiter.Controls.Add(Me.cbDelPoint)
        Me.gbDelimiter.Controls.Add(Me.cbDelTab)
        Me.gbDelimiter.Controls.Add(Me.cbDelSpace)
        Me.gbDelimiter.Controls.Add(Me.cbDelComma)
        Me.gbDelimiter.Controls.Add(Me.cbDelOther)
        Me.gbDelimiter.Controls.Add(Me.txtCBOther)
        Me.gbDelimiter.Location = New System.Drawing.Point(64, 238)
        Me.gbDelimiter.Name = "gbDelimiter"
        Me.gbDelimiter.Size = New System.Drawing.Size(200, 100)
        Me.gbDelimiter.TabIndex = 182
        Me.gbDelimiter.TabStop = False
        Me.gbDelimiter.Text = "Delimiter"
        '
        'cbDelPoint
        '
        Me.cbDelPoint.AutoSize = True
        Me.cbDelPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelPoint.Location = New System.Drawing.Point(124, 19)
        Me.cbDelPoint.Name = "cbDelPoint"
        Me.cbDelPoint.Size = New System.Drawing.Size(50, 17)
        Me.cbDelPoint.TabIndex = 152
        Me.cbDelPoint.Text = "Point"
        Me.cbDelPoint.UseVisualStyleBackColor = True
        '
        'cbDelTab
        '
        Me.cbDelTab.AutoSize = True
        Me.cbDelTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelTab.Location = New System.Drawing.Point(39, 42)
        Me.cbDelTab.Name = "cbDelTab"
        Me.cbDelTab.Size = New System.Drawing.Size(48, 17)
        Me.cbDelTab.TabIndex = 153
        Me.cbDelTab.Text = "Tab "
        Me.cbDelTab.UseVisualStyleBackColor = True
        '
        'cbDelSpace
        '
        Me.cbDelSpace.AutoSize = True
        Me.cbDelSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelSpace.Location = New System.Drawing.Point(124, 42)
        Me.cbDelSpace.Name = "cbDelSpace"
        Me.cbDelSpace.Size = New System.Drawing.Size(60, 17)
        Me.cbDelSpace.TabIndex = 154
        Me.cbDelSpace.Text = "Space "
        Me.cbDelSpace.UseVisualStyleBackColor = True
        '
        'cbDelComma
        '
        Me.cbDelComma.AutoSize = True
        Me.cbDelComma.Checked = True
        Me.cbDelComma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDelComma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelComma.Location = New System.Drawing.Point(39, 19)
        Me.cbDelComma.Name = "cbDelComma"
        Me.cbDelComma.Size = New System.Drawing.Size(64, 17)
        Me.cbDelComma.TabIndex = 151
        Me.cbDelComma.Text = "Comma "
        Me.cbDelComma.UseVisualStyleBackColor = True
        '
        'cbDelOther
        '
        Me.cbDelOther.AutoSize = True
        Me.cbDelOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelOther.Location = New System.Drawing.Point(39, 68)
        Me.cbDelOther.Name = "cbDelOther"
        Me.cbDelOther.Size = New System.Drawing.Size(58, 17)
        Me.cbDelOther.TabIndex = 155
        Me.cbDelOther.Text = "Other :"
        Me.cbDelOther.UseVisualStyleBackColor = True
        '
        'txtCBOther
        '
        Me.txtCBOther.Location = New System.Drawing.Point(98, 65)
        Me.txtCBOther.Name = "txtCBOther"
        Me.txtCBOther.Size = New System.Drawing.Size(39, 20)
        Me.txtCBOther.TabIndex = 156
        '
        'btnXML
        '
        Me.btnXML.BackColor = System.Drawing.Color.White
        Me.btnXML.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnXML.FlatAppearance.BorderSize = 0
        Me.btnXML.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnXML.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnXML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnXML.ForeColor = System.Drawing.Color.Black
        Me.btnXML.Image = CType(resources.GetObject("btnXML.Image"), System.Drawing.Image)
        Me.btnXML.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnXML.Location = New System.Drawing.Point(383, 62)
        Me.btnXML.Name = "btnXML"
        Me.btnXML.Size = New System.Drawing.Size(61, 68)
        Me.btnXML.TabIndex = 136
        Me.btnXML.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnXML.UseVisualStyleBackColor = False
        '
        'btnImportText
        '
        Me.btnImportText.BackColor = System.Drawing.Color.White
        Me.btnImportText.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnImportText.FlatAppearance.BorderSize = 0
        Me.btnImportText.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImportText.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImportText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnImportText.ForeColor = System.Drawing.Color.Black
        Me.btnImportText.Image = CType(resources.GetObject("btnImportText.Image"), System.Drawing.Image)
        Me.btnImportText.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImportText.Location = New System.Drawing.Point(297, 63)
        Me.btnImportText.Name = "btnImportText"
        Me.btnImportText.Size = New System.Drawing.Size(61, 69)
        Me.btnImportText.TabIndex = 134
        Me.btnImportText.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImportText.UseVisualStyleBackColor = False
        '
        'btnImportCSV
        '
        Me.btnImportCSV.BackColor = System.Drawing.Color.White
        Me.btnImportCSV.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnImportCSV.FlatAppearance.BorderSize = 0
        Me.btnImportCSV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImportCSV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImportCSV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnImportCSV.ForeColor = System.Drawing.Color.Black
        Me.btnImportCSV.Image = CType(resources.GetObject("btnImportCSV.Image"), System.Drawing.Image)
        Me.btnImportCSV.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImportCSV.Location = New System.Drawing.Point(210, 64)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(64, 69)
        Me.btnImportCSV.TabIndex = 135
        Me.btnImportCSV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImportCSV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImportCSV.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "Input Filename :"
        '
        'txtInputFile
        '
        Me.txtInputFile.Location = New System.Drawing.Point(123, 141)
        Me.txtInputFile.Name = "txtInputFile"
        Me.txtInputFile.ReadOnly = True
        Me.txtInputFile.Size = New System.Drawing.Size(434, 20)
        Me.txtInputFile.TabIndex = 161
        '
        'lblDelimiterEnabled
        '
        Me.lblDelimiterEnabled.AutoSize = True
        Me.lblDelimiterEnabled.Font = New System.Drawing.Font("DejaVu Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelimiterEnabled.ForeColor = System.Drawing.Color.Maroon
        Me.lblDelimiterEnabled.Location = New System.Drawing.Point(9, 189)
        Me.lblDelimiterEnabled.Name = "lblDelimiterEnabled"
        Me.lblDelimiterEnabled.Size = New System.Drawing.Size(246, 15)
        Me.lblDelimiterEnabled.TabIndex = 159
        Me.lblDelimiterEnabled.Text = "Select a delimiter and start row"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("DejaVu Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(10, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(239, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Select the format file to import"
        '
        'tp2
        '
        Me.tp2.Controls.Add(Me.Panel1)
        Me.tp2.Controls.Add(Me.lblMandatoryCurrentTables)
        Me.tp2.Controls.Add(Me.lblMandatoryValidate)
        Me.tp2.Controls.Add(Me.bn1)
        Me.tp2.Controls.Add(Me.Label34)
        Me.tp2.Controls.Add(Me.btnGeneratePreview)
        Me.tp2.Controls.Add(Me.tc1)
        Me.tp2.Controls.Add(Me.Label7)
        Me.tp2.Controls.Add(Me.Label6)
        Me.tp2.Controls.Add(Me.cboCurrentTables)
        Me.tp2.Controls.Add(Me.rb2)
        Me.tp2.Controls.Add(Me.rb1)
        Me.tp2.Location = New System.Drawing.Point(37, 4)
        Me.tp2.Name = "tp2"
        Me.tp2.Padding = New System.Windows.Forms.Padding(3)
        Me.tp2.Size = New System.Drawing.Size(629, 493)
        Me.tp2.TabIndex = 1
        Me.tp2.Text = "Parameter"
        Me.tp2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnNext1)
        Me.Panel1.Controls.Add(Me.btnBack1)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Location = New System.Drawing.Point(0, 457)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(629, 36)
        Me.Panel1.TabIndex = 198
        '
        'btnNext1
        '
        Me.btnNext1.BackColor = System.Drawing.Color.White
        Me.btnNext1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNext1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNext1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext1.ForeColor = System.Drawing.Color.Black
        Me.btnNext1.Location = New System.Drawing.Point(499, 8)
        Me.btnNext1.Name = "btnNext1"
        Me.btnNext1.Size = New System.Drawing.Size(108, 23)
        Me.btnNext1.TabIndex = 166
        Me.btnNext1.Text = "Next"
        Me.btnNext1.UseVisualStyleBackColor = False
        '
        'btnBack1
        '
        Me.btnBack1.BackColor = System.Drawing.Color.White
        Me.btnBack1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnBack1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack1.ForeColor = System.Drawing.Color.Black
        Me.btnBack1.Location = New System.Drawing.Point(385, 8)
        Me.btnBack1.Name = "btnBack1"
        Me.btnBack1.Size = New System.Drawing.Size(111, 23)
        Me.btnBack1.TabIndex = 167
        Me.btnBack1.Text = "Back"
        Me.btnBack1.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.DimGray
        Me.btnCancel.Location = New System.Drawing.Point(46, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 23)
        Me.btnCancel.TabIndex = 168
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'lblMandatoryCurrentTables
        '
        Me.lblMandatoryCurrentTables.AutoSize = True
        Me.lblMandatoryCurrentTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatoryCurrentTables.ForeColor = System.Drawing.Color.Red
        Me.lblMandatoryCurrentTables.Location = New System.Drawing.Point(437, 109)
        Me.lblMandatoryCurrentTables.Name = "lblMandatoryCurrentTables"
        Me.lblMandatoryCurrentTables.Size = New System.Drawing.Size(113, 12)
        Me.lblMandatoryCurrentTables.TabIndex = 192
        Me.lblMandatoryCurrentTables.Text = "* Select a table to continue"
        '
        'lblMandatoryValidate
        '
        Me.lblMandatoryValidate.AutoSize = True
        Me.lblMandatoryValidate.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatoryValidate.ForeColor = System.Drawing.Color.Red
        Me.lblMandatoryValidate.Location = New System.Drawing.Point(442, 166)
        Me.lblMandatoryValidate.Name = "lblMandatoryValidate"
        Me.lblMandatoryValidate.Size = New System.Drawing.Size(160, 12)
        Me.lblMandatoryValidate.TabIndex = 191
        Me.lblMandatoryValidate.Text = "* Please generate preview to continue" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'bn1
        '
        Me.bn1.AddNewItem = Nothing
        Me.bn1.CountItem = Me.BindingNavigatorCountItem
        Me.bn1.DeleteItem = Nothing
        Me.bn1.Dock = System.Windows.Forms.DockStyle.None
        Me.bn1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.bn1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.bn1.Location = New System.Drawing.Point(17, 160)
        Me.bn1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bn1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bn1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bn1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bn1.Name = "bn1"
        Me.bn1.PositionItem = Me.BindingNavigatorPositionItem
        Me.bn1.Size = New System.Drawing.Size(194, 25)
        Me.bn1.TabIndex = 181
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(175, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(385, 13)
        Me.Label34.TabIndex = 180
        Me.Label34.Text = "_______________________________________________________________" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnGeneratePreview
        '
        Me.btnGeneratePreview.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnGeneratePreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGeneratePreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGeneratePreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneratePreview.Location = New System.Drawing.Point(439, 139)
        Me.btnGeneratePreview.Name = "btnGeneratePreview"
        Me.btnGeneratePreview.Size = New System.Drawing.Size(142, 23)
        Me.btnGeneratePreview.TabIndex = 165
        Me.btnGeneratePreview.Text = "Generate Preview"
        Me.btnGeneratePreview.UseVisualStyleBackColor = True
        '
        'tc1
        '
        Me.tc1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tc1.Controls.Add(Me.TabPage1)
        Me.tc1.Location = New System.Drawing.Point(13, 188)
        Me.tc1.Name = "tc1"
        Me.tc1.SelectedIndex = 0
        Me.tc1.Size = New System.Drawing.Size(598, 256)
        Me.tc1.TabIndex = 164
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgv1Import)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(590, 227)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Preview"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgv1Import
        '
        Me.dgv1Import.AllowUserToOrderColumns = True
        Me.dgv1Import.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv1Import.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgv1Import.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1Import.GridColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgv1Import.Location = New System.Drawing.Point(5, 3)
        Me.dgv1Import.Name = "dgv1Import"
        Me.dgv1Import.Size = New System.Drawing.Size(582, 218)
        Me.dgv1Import.TabIndex = 84
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(44, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(334, 12)
        Me.Label7.TabIndex = 163
        Me.Label7.Text = "Data must be valid and contain the same number of columns than the target table"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("DejaVu Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(21, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 14)
        Me.Label6.TabIndex = 160
        Me.Label6.Text = "Custom parameters"
        '
        'cboCurrentTables
        '
        Me.cboCurrentTables.FormattingEnabled = True
        Me.cboCurrentTables.Location = New System.Drawing.Point(336, 82)
        Me.cboCurrentTables.Name = "cboCurrentTables"
        Me.cboCurrentTables.Size = New System.Drawing.Size(201, 21)
        Me.cboCurrentTables.TabIndex = 2
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.Location = New System.Drawing.Point(46, 86)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(284, 17)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "Append the Source Data into a existing table "
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.Location = New System.Drawing.Point(46, 53)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(377, 17)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Import the Source Data in a new table in the current database"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'tp3
        '
        Me.tp3.Controls.Add(Me.Panel2)
        Me.tp3.Controls.Add(Me.Label16)
        Me.tp3.Controls.Add(Me.lblMandatoryable)
        Me.tp3.Controls.Add(Me.cbLet)
        Me.tp3.Controls.Add(Me.Label33)
        Me.tp3.Controls.Add(Me.Label32)
        Me.tp3.Controls.Add(Me.Label31)
        Me.tp3.Controls.Add(Me.Label15)
        Me.tp3.Controls.Add(Me.Label14)
        Me.tp3.Controls.Add(Me.Label13)
        Me.tp3.Controls.Add(Me.Label12)
        Me.tp3.Controls.Add(Me.Nud2)
        Me.tp3.Controls.Add(Me.rbkey3)
        Me.tp3.Controls.Add(Me.rbKey2)
        Me.tp3.Controls.Add(Me.rbKey1)
        Me.tp3.Controls.Add(Me.Label11)
        Me.tp3.Controls.Add(Me.Label10)
        Me.tp3.Controls.Add(Me.Label9)
        Me.tp3.Controls.Add(Me.txtTableName)
        Me.tp3.Controls.Add(Me.Label8)
        Me.tp3.Location = New System.Drawing.Point(37, 4)
        Me.tp3.Name = "tp3"
        Me.tp3.Size = New System.Drawing.Size(629, 493)
        Me.tp3.TabIndex = 2
        Me.tp3.Text = "Table"
        Me.tp3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.btnCancel3)
        Me.Panel2.Controls.Add(Me.btnNext3)
        Me.Panel2.Controls.Add(Me.btnBack3)
        Me.Panel2.Location = New System.Drawing.Point(0, 457)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(629, 36)
        Me.Panel2.TabIndex = 198
        '
        'btnCancel3
        '
        Me.btnCancel3.BackColor = System.Drawing.Color.White
        Me.btnCancel3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancel3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel3.ForeColor = System.Drawing.Color.DimGray
        Me.btnCancel3.Location = New System.Drawing.Point(49, 6)
        Me.btnCancel3.Name = "btnCancel3"
        Me.btnCancel3.Size = New System.Drawing.Size(111, 23)
        Me.btnCancel3.TabIndex = 178
        Me.btnCancel3.Text = "Close"
        Me.btnCancel3.UseVisualStyleBackColor = False
        '
        'btnNext3
        '
        Me.btnNext3.BackColor = System.Drawing.Color.White
        Me.btnNext3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNext3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNext3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext3.ForeColor = System.Drawing.Color.Black
        Me.btnNext3.Location = New System.Drawing.Point(497, 5)
        Me.btnNext3.Name = "btnNext3"
        Me.btnNext3.Size = New System.Drawing.Size(108, 23)
        Me.btnNext3.TabIndex = 176
        Me.btnNext3.Text = "Next"
        Me.btnNext3.UseVisualStyleBackColor = False
        '
        'btnBack3
        '
        Me.btnBack3.BackColor = System.Drawing.Color.White
        Me.btnBack3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnBack3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack3.ForeColor = System.Drawing.Color.Black
        Me.btnBack3.Location = New System.Drawing.Point(383, 5)
        Me.btnBack3.Name = "btnBack3"
        Me.btnBack3.Size = New System.Drawing.Size(111, 23)
        Me.btnBack3.TabIndex = 177
        Me.btnBack3.Text = "Back"
        Me.btnBack3.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(102, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 12)
        Me.Label16.TabIndex = 193
        Me.Label16.Text = "Add Column ID programatically."
        '
        'lblMandatoryable
        '
        Me.lblMandatoryable.AutoSize = True
        Me.lblMandatoryable.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandatoryable.ForeColor = System.Drawing.Color.Red
        Me.lblMandatoryable.Location = New System.Drawing.Point(127, 107)
        Me.lblMandatoryable.Name = "lblMandatoryable"
        Me.lblMandatoryable.Size = New System.Drawing.Size(160, 12)
        Me.lblMandatoryable.TabIndex = 192
        Me.lblMandatoryable.Text = "* Table name is mandatory to continue" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cbLet
        '
        Me.cbLet.AutoSize = True
        Me.cbLet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLet.Location = New System.Drawing.Point(83, 359)
        Me.cbLet.Name = "cbLet"
        Me.cbLet.Size = New System.Drawing.Size(146, 17)
        Me.cbLet.TabIndex = 182
        Me.cbLet.Text = "Let program decide it"
        Me.cbLet.UseMnemonic = False
        Me.cbLet.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(407, 321)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(175, 26)
        Me.Label33.TabIndex = 181
        Me.Label33.Text = "____________________________" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(263, 142)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(319, 13)
        Me.Label32.TabIndex = 180
        Me.Label32.Text = "____________________________________________________" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(263, 31)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(319, 13)
        Me.Label31.TabIndex = 179
        Me.Label31.Text = "____________________________________________________" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(102, 379)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(280, 12)
        Me.Label15.TabIndex = 175
        Me.Label15.Text = "The program creates on behalf of you the datatype for each column. "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(102, 267)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(289, 12)
        Me.Label14.TabIndex = 172
        Me.Label14.Text = "Primary Key enables you to save changes made into the current table."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("DejaVu Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(24, 328)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(377, 28)
        Me.Label13.TabIndex = 171
        Me.Label13.Text = "Specify for each column a datatype and requirements" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(318, 218)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "Column number:"
        '
        'Nud2
        '
        Me.Nud2.Location = New System.Drawing.Point(407, 214)
        Me.Nud2.Name = "Nud2"
        Me.Nud2.Size = New System.Drawing.Size(45, 20)
        Me.Nud2.TabIndex = 169
        '
        'rbkey3
        '
        Me.rbkey3.AutoSize = True
        Me.rbkey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbkey3.Location = New System.Drawing.Point(83, 247)
        Me.rbkey3.Name = "rbkey3"
        Me.rbkey3.Size = New System.Drawing.Size(157, 17)
        Me.rbkey3.TabIndex = 168
        Me.rbkey3.TabStop = True
        Me.rbkey3.Text = "Do not use Primary Key"
        Me.rbkey3.UseVisualStyleBackColor = True
        '
        'rbKey2
        '
        Me.rbKey2.AutoSize = True
        Me.rbKey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKey2.Location = New System.Drawing.Point(83, 216)
        Me.rbKey2.Name = "rbKey2"
        Me.rbKey2.Size = New System.Drawing.Size(176, 17)
        Me.rbKey2.TabIndex = 167
        Me.rbKey2.TabStop = True
        Me.rbKey2.Text = "Select Primary Key Column"
        Me.rbKey2.UseVisualStyleBackColor = True
        '
        'rbKey1
        '
        Me.rbKey1.AutoSize = True
        Me.rbKey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKey1.Location = New System.Drawing.Point(83, 176)
        Me.rbKey1.Name = "rbKey1"
        Me.rbKey1.Size = New System.Drawing.Size(195, 17)
        Me.rbKey1.TabIndex = 166
        Me.rbKey1.TabStop = True
        Me.rbKey1.Text = "Add Primary Key automatically"
        Me.rbKey1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("DejaVu Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(24, 148)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(228, 14)
        Me.Label11.TabIndex = 165
        Me.Label11.Text = "Select a Primary Key Constraint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(127, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(357, 12)
        Me.Label10.TabIndex = 164
        Me.Label10.Text = "The tablename must be only text or text and numeric name, but not only numeric na" & _
            "me."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(80, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 163
        Me.Label9.Text = "Name :"
        '
        'txtTableName
        '
        Me.txtTableName.ForeColor = System.Drawing.Color.Black
        Me.txtTableName.Location = New System.Drawing.Point(129, 67)
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.Size = New System.Drawing.Size(336, 20)
        Me.txtTableName.TabIndex = 142
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("DejaVu Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(26, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(225, 14)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Select a name for the new table" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'tp5
        '
        Me.tp5.Controls.Add(Me.lv1)
        Me.tp5.Controls.Add(Me.Panel4)
        Me.tp5.Controls.Add(Me.Label5)
        Me.tp5.Controls.Add(Me.lblPbCreateTable)
        Me.tp5.Controls.Add(Me.lblCongratulation)
        Me.tp5.Controls.Add(Me.Label19)
        Me.tp5.Controls.Add(Me.btnCreateTable)
        Me.tp5.Controls.Add(Me.pbLoad)
        Me.tp5.Controls.Add(Me.pbCreateTable)
        Me.tp5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tp5.ForeColor = System.Drawing.Color.DimGray
        Me.tp5.Location = New System.Drawing.Point(37, 4)
        Me.tp5.Name = "tp5"
        Me.tp5.Size = New System.Drawing.Size(629, 493)
        Me.tp5.TabIndex = 4
        Me.tp5.Text = "Finish"
        Me.tp5.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lv1.Location = New System.Drawing.Point(147, 50)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(316, 135)
        Me.lv1.TabIndex = 199
        Me.lv1.UseCompatibleStateImageBehavior = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnNew)
        Me.Panel4.Controls.Add(Me.btnCancel5)
        Me.Panel4.Controls.Add(Me.btnBack5)
        Me.Panel4.Location = New System.Drawing.Point(0, 456)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(629, 36)
        Me.Panel4.TabIndex = 198
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.White
        Me.btnNew.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.ForeColor = System.Drawing.Color.Black
        Me.btnNew.Location = New System.Drawing.Point(506, 6)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(116, 23)
        Me.btnNew.TabIndex = 199
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnCancel5
        '
        Me.btnCancel5.BackColor = System.Drawing.Color.White
        Me.btnCancel5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancel5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCancel5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel5.Location = New System.Drawing.Point(53, 6)
        Me.btnCancel5.Name = "btnCancel5"
        Me.btnCancel5.Size = New System.Drawing.Size(111, 23)
        Me.btnCancel5.TabIndex = 182
        Me.btnCancel5.Text = "Close"
        Me.btnCancel5.UseVisualStyleBackColor = False
        '
        'btnBack5
        '
        Me.btnBack5.BackColor = System.Drawing.Color.White
        Me.btnBack5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnBack5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack5.ForeColor = System.Drawing.Color.Black
        Me.btnBack5.Location = New System.Drawing.Point(392, 6)
        Me.btnBack5.Name = "btnBack5"
        Me.btnBack5.Size = New System.Drawing.Size(111, 23)
        Me.btnBack5.TabIndex = 181
        Me.btnBack5.Text = "Back"
        Me.btnBack5.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(293, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(235, 13)
        Me.Label5.TabIndex = 186
        Me.Label5.Text = "(Once started, the process cannot be cancelled)"
        '
        'lblPbCreateTable
        '
        Me.lblPbCreateTable.AutoSize = True
        Me.lblPbCreateTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPbCreateTable.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPbCreateTable.Location = New System.Drawing.Point(223, 341)
        Me.lblPbCreateTable.Name = "lblPbCreateTable"
        Me.lblPbCreateTable.Size = New System.Drawing.Size(0, 15)
        Me.lblPbCreateTable.TabIndex = 175
        Me.lblPbCreateTable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCongratulation
        '
        Me.lblCongratulation.AutoSize = True
        Me.lblCongratulation.Font = New System.Drawing.Font("DejaVu Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCongratulation.ForeColor = System.Drawing.Color.Maroon
        Me.lblCongratulation.Location = New System.Drawing.Point(121, 401)
        Me.lblCongratulation.Name = "lblCongratulation"
        Me.lblCongratulation.Size = New System.Drawing.Size(382, 14)
        Me.lblCongratulation.TabIndex = 173
        Me.lblCongratulation.Text = "Congratulations data has been successfully imported!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("DejaVu Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(35, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(255, 14)
        Me.Label19.TabIndex = 172
        Me.Label19.Text = "Last Step : Start up the process now" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnCreateTable
        '
        Me.btnCreateTable.BackColor = System.Drawing.Color.White
        Me.btnCreateTable.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnCreateTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCreateTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCreateTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateTable.Image = CType(resources.GetObject("btnCreateTable.Image"), System.Drawing.Image)
        Me.btnCreateTable.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreateTable.Location = New System.Drawing.Point(361, 191)
        Me.btnCreateTable.Name = "btnCreateTable"
        Me.btnCreateTable.Size = New System.Drawing.Size(102, 27)
        Me.btnCreateTable.TabIndex = 171
        Me.btnCreateTable.Text = "Start Import "
        Me.btnCreateTable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateTable.UseVisualStyleBackColor = False
        '
        'pbLoad
        '
        Me.pbLoad.Image = CType(resources.GetObject("pbLoad.Image"), System.Drawing.Image)
        Me.pbLoad.Location = New System.Drawing.Point(285, 255)
        Me.pbLoad.Name = "pbLoad"
        Me.pbLoad.Size = New System.Drawing.Size(32, 32)
        Me.pbLoad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLoad.TabIndex = 170
        Me.pbLoad.TabStop = False
        '
        'pbCreateTable
        '
        Me.pbCreateTable.Location = New System.Drawing.Point(24, 302)
        Me.pbCreateTable.Name = "pbCreateTable"
        Me.pbCreateTable.Size = New System.Drawing.Size(585, 21)
        Me.pbCreateTable.TabIndex = 169
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "1417543542_plug_extension.png")
        '
        'frmWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(639, 501)
        Me.Controls.Add(Me.tcMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Data Import"
        Me.tcMain.ResumeLayout(False)
        Me.tp1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbStartRow.ResumeLayout(False)
        Me.gbStartRow.PerformLayout()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDelimiter.ResumeLayout(False)
        Me.gbDelimiter.PerformLayout()
        Me.tp2.ResumeLayout(False)
        Me.tp2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.bn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bn1.ResumeLayout(False)
        Me.bn1.PerformLayout()
        Me.tc1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgv1Import, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp3.ResumeLayout(False)
        Me.tp3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Nud2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp5.ResumeLayout(False)
        Me.tp5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.pbLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
