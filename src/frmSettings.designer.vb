<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb1 = New System.Windows.Forms.TabControl()
        Me.tab1 = New System.Windows.Forms.TabPage()
        Me.cb2RestoreDefault = New System.Windows.Forms.CheckBox()
        Me.cb1RestorePrevious = New System.Windows.Forms.CheckBox()
        Me.btnApplyFormatSettings = New System.Windows.Forms.Button()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.txtColorFormat = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboColorFormat = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboStyle = New System.Windows.Forms.ComboBox()
        Me.btnGeneratePreview = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ndu1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboFont = New System.Windows.Forms.ComboBox()
        Me.txtGeneratePreview = New System.Windows.Forms.TextBox()
        Me.tab2 = New System.Windows.Forms.TabPage()
        Me.cb1LoadCurrentBorder = New System.Windows.Forms.CheckBox()
        Me.cbRestoreDefaultBorder = New System.Windows.Forms.CheckBox()
        Me.btnApplyBorderSettings = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboBorderType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSample = New System.Windows.Forms.Button()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtColor2 = New System.Windows.Forms.TextBox()
        Me.txtColor1 = New System.Windows.Forms.TextBox()
        Me.cboColor1 = New System.Windows.Forms.ComboBox()
        Me.cboColor2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tab3 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pbBlue = New System.Windows.Forms.PictureBox()
        Me.pbLight = New System.Windows.Forms.PictureBox()
        Me.pbDark = New System.Windows.Forms.PictureBox()
        Me.btnApplyWindow = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbo2SystemColor = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tb4 = New System.Windows.Forms.TabPage()
        Me.btnStartUp = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cb2 = New System.Windows.Forms.CheckBox()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.tb1.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.gb1.SuspendLayout()
        CType(Me.ndu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.tab3.SuspendLayout()
        CType(Me.pbBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.tb4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tb1.Controls.Add(Me.tab1)
        Me.tb1.Controls.Add(Me.tab2)
        Me.tb1.Controls.Add(Me.tab3)
        Me.tb1.Controls.Add(Me.tb4)
        Me.tb1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb1.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.ImageList = Me.imgList
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.SelectedIndex = 0
        Me.tb1.Size = New System.Drawing.Size(415, 438)
        Me.tb1.TabIndex = 5
        '
        'tab1
        '
        Me.tab1.BackColor = System.Drawing.Color.White
        Me.tab1.Controls.Add(Me.cb2RestoreDefault)
        Me.tab1.Controls.Add(Me.cb1RestorePrevious)
        Me.tab1.Controls.Add(Me.btnApplyFormatSettings)
        Me.tab1.Controls.Add(Me.gb1)
        Me.tab1.ImageIndex = 17
        Me.tab1.Location = New System.Drawing.Point(4, 26)
        Me.tab1.Name = "tab1"
        Me.tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.tab1.Size = New System.Drawing.Size(407, 408)
        Me.tab1.TabIndex = 1
        Me.tab1.Text = "Format"
        '
        'cb2RestoreDefault
        '
        Me.cb2RestoreDefault.AutoSize = True
        Me.cb2RestoreDefault.Location = New System.Drawing.Point(19, 288)
        Me.cb2RestoreDefault.Name = "cb2RestoreDefault"
        Me.cb2RestoreDefault.Size = New System.Drawing.Size(138, 18)
        Me.cb2RestoreDefault.TabIndex = 41
        Me.cb2RestoreDefault.Text = "Load default settings"
        Me.cb2RestoreDefault.UseVisualStyleBackColor = True
        '
        'cb1RestorePrevious
        '
        Me.cb1RestorePrevious.AutoSize = True
        Me.cb1RestorePrevious.Location = New System.Drawing.Point(19, 264)
        Me.cb1RestorePrevious.Name = "cb1RestorePrevious"
        Me.cb1RestorePrevious.Size = New System.Drawing.Size(145, 18)
        Me.cb1RestorePrevious.TabIndex = 40
        Me.cb1RestorePrevious.Text = "Load current settings "
        Me.cb1RestorePrevious.UseVisualStyleBackColor = True
        '
        'btnApplyFormatSettings
        '
        Me.btnApplyFormatSettings.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnApplyFormatSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplyFormatSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplyFormatSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApplyFormatSettings.Location = New System.Drawing.Point(281, 361)
        Me.btnApplyFormatSettings.Name = "btnApplyFormatSettings"
        Me.btnApplyFormatSettings.Size = New System.Drawing.Size(107, 23)
        Me.btnApplyFormatSettings.TabIndex = 38
        Me.btnApplyFormatSettings.Text = "Apply"
        Me.btnApplyFormatSettings.UseVisualStyleBackColor = True
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.txtColorFormat)
        Me.gb1.Controls.Add(Me.Label5)
        Me.gb1.Controls.Add(Me.cboColorFormat)
        Me.gb1.Controls.Add(Me.Label1)
        Me.gb1.Controls.Add(Me.cboStyle)
        Me.gb1.Controls.Add(Me.btnGeneratePreview)
        Me.gb1.Controls.Add(Me.Label7)
        Me.gb1.Controls.Add(Me.ndu1)
        Me.gb1.Controls.Add(Me.Label6)
        Me.gb1.Controls.Add(Me.cboFont)
        Me.gb1.Controls.Add(Me.txtGeneratePreview)
        Me.gb1.Location = New System.Drawing.Point(13, 12)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(381, 237)
        Me.gb1.TabIndex = 20
        Me.gb1.TabStop = False
        Me.gb1.Text = "Font, Size and Color"
        '
        'txtColorFormat
        '
        Me.txtColorFormat.Location = New System.Drawing.Point(168, 82)
        Me.txtColorFormat.Name = "txtColorFormat"
        Me.txtColorFormat.ReadOnly = True
        Me.txtColorFormat.Size = New System.Drawing.Size(76, 21)
        Me.txtColorFormat.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Color:"
        '
        'cboColorFormat
        '
        Me.cboColorFormat.FormattingEnabled = True
        Me.cboColorFormat.Location = New System.Drawing.Point(10, 81)
        Me.cboColorFormat.Name = "cboColorFormat"
        Me.cboColorFormat.Size = New System.Drawing.Size(150, 22)
        Me.cboColorFormat.TabIndex = 43
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(254, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 15)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Style:"
        '
        'cboStyle
        '
        Me.cboStyle.FormattingEnabled = True
        Me.cboStyle.Location = New System.Drawing.Point(254, 36)
        Me.cboStyle.Name = "cboStyle"
        Me.cboStyle.Size = New System.Drawing.Size(89, 22)
        Me.cboStyle.TabIndex = 38
        '
        'btnGeneratePreview
        '
        Me.btnGeneratePreview.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnGeneratePreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGeneratePreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGeneratePreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneratePreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneratePreview.Location = New System.Drawing.Point(257, 199)
        Me.btnGeneratePreview.Name = "btnGeneratePreview"
        Me.btnGeneratePreview.Size = New System.Drawing.Size(108, 23)
        Me.btnGeneratePreview.TabIndex = 40
        Me.btnGeneratePreview.Text = "Generate preview"
        Me.btnGeneratePreview.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(175, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 15)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Size:"
        '
        'ndu1
        '
        Me.ndu1.Location = New System.Drawing.Point(174, 36)
        Me.ndu1.Name = "ndu1"
        Me.ndu1.Size = New System.Drawing.Size(61, 21)
        Me.ndu1.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Font:"
        '
        'cboFont
        '
        Me.cboFont.FormattingEnabled = True
        Me.cboFont.Location = New System.Drawing.Point(10, 35)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Size = New System.Drawing.Size(144, 22)
        Me.cboFont.TabIndex = 22
        '
        'txtGeneratePreview
        '
        Me.txtGeneratePreview.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeneratePreview.Location = New System.Drawing.Point(6, 126)
        Me.txtGeneratePreview.Multiline = True
        Me.txtGeneratePreview.Name = "txtGeneratePreview"
        Me.txtGeneratePreview.Size = New System.Drawing.Size(369, 55)
        Me.txtGeneratePreview.TabIndex = 30
        Me.txtGeneratePreview.Text = "This is a sample" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'tab2
        '
        Me.tab2.BackColor = System.Drawing.Color.White
        Me.tab2.Controls.Add(Me.cb1LoadCurrentBorder)
        Me.tab2.Controls.Add(Me.cbRestoreDefaultBorder)
        Me.tab2.Controls.Add(Me.btnApplyBorderSettings)
        Me.tab2.Controls.Add(Me.GroupBox2)
        Me.tab2.Controls.Add(Me.GroupBox1)
        Me.tab2.ImageIndex = 18
        Me.tab2.Location = New System.Drawing.Point(4, 26)
        Me.tab2.Name = "tab2"
        Me.tab2.Size = New System.Drawing.Size(407, 408)
        Me.tab2.TabIndex = 2
        Me.tab2.Text = "Border"
        '
        'cb1LoadCurrentBorder
        '
        Me.cb1LoadCurrentBorder.AutoSize = True
        Me.cb1LoadCurrentBorder.Location = New System.Drawing.Point(28, 355)
        Me.cb1LoadCurrentBorder.Name = "cb1LoadCurrentBorder"
        Me.cb1LoadCurrentBorder.Size = New System.Drawing.Size(145, 18)
        Me.cb1LoadCurrentBorder.TabIndex = 44
        Me.cb1LoadCurrentBorder.Text = "Load current settings "
        Me.cb1LoadCurrentBorder.UseVisualStyleBackColor = True
        '
        'cbRestoreDefaultBorder
        '
        Me.cbRestoreDefaultBorder.AutoSize = True
        Me.cbRestoreDefaultBorder.Location = New System.Drawing.Point(28, 380)
        Me.cbRestoreDefaultBorder.Name = "cbRestoreDefaultBorder"
        Me.cbRestoreDefaultBorder.Size = New System.Drawing.Size(138, 18)
        Me.cbRestoreDefaultBorder.TabIndex = 43
        Me.cbRestoreDefaultBorder.Text = "Load default settings"
        Me.cbRestoreDefaultBorder.UseVisualStyleBackColor = True
        '
        'btnApplyBorderSettings
        '
        Me.btnApplyBorderSettings.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnApplyBorderSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplyBorderSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplyBorderSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApplyBorderSettings.Location = New System.Drawing.Point(275, 380)
        Me.btnApplyBorderSettings.Name = "btnApplyBorderSettings"
        Me.btnApplyBorderSettings.Size = New System.Drawing.Size(107, 25)
        Me.btnApplyBorderSettings.TabIndex = 42
        Me.btnApplyBorderSettings.Text = "Apply"
        Me.btnApplyBorderSettings.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboBorderType)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.btnSample)
        Me.GroupBox2.Controls.Add(Me.dgv1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(391, 203)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Border Style"
        '
        'cboBorderType
        '
        Me.cboBorderType.FormattingEnabled = True
        Me.cboBorderType.Location = New System.Drawing.Point(72, 33)
        Me.cboBorderType.Name = "cboBorderType"
        Me.cboBorderType.Size = New System.Drawing.Size(150, 22)
        Me.cboBorderType.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(30, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Type:"
        '
        'btnSample
        '
        Me.btnSample.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSample.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSample.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSample.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSample.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSample.Location = New System.Drawing.Point(283, 163)
        Me.btnSample.Name = "btnSample"
        Me.btnSample.Size = New System.Drawing.Size(91, 26)
        Me.btnSample.TabIndex = 40
        Me.btnSample.Text = "Sample"
        Me.btnSample.UseVisualStyleBackColor = True
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.ColumnHeadersVisible = False
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.dgv1.GridColor = System.Drawing.Color.White
        Me.dgv1.Location = New System.Drawing.Point(20, 64)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(346, 89)
        Me.dgv1.TabIndex = 38
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtColor2)
        Me.GroupBox1.Controls.Add(Me.txtColor1)
        Me.GroupBox1.Controls.Add(Me.cboColor1)
        Me.GroupBox1.Controls.Add(Me.cboColor2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(391, 110)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Row Style"
        '
        'txtColor2
        '
        Me.txtColor2.Location = New System.Drawing.Point(240, 60)
        Me.txtColor2.Name = "txtColor2"
        Me.txtColor2.ReadOnly = True
        Me.txtColor2.Size = New System.Drawing.Size(68, 21)
        Me.txtColor2.TabIndex = 44
        '
        'txtColor1
        '
        Me.txtColor1.Location = New System.Drawing.Point(240, 23)
        Me.txtColor1.Name = "txtColor1"
        Me.txtColor1.ReadOnly = True
        Me.txtColor1.Size = New System.Drawing.Size(68, 21)
        Me.txtColor1.TabIndex = 43
        '
        'cboColor1
        '
        Me.cboColor1.FormattingEnabled = True
        Me.cboColor1.Location = New System.Drawing.Point(84, 22)
        Me.cboColor1.Name = "cboColor1"
        Me.cboColor1.Size = New System.Drawing.Size(150, 22)
        Me.cboColor1.TabIndex = 42
        '
        'cboColor2
        '
        Me.cboColor2.FormattingEnabled = True
        Me.cboColor2.Location = New System.Drawing.Point(84, 59)
        Me.cboColor2.Name = "cboColor2"
        Me.cboColor2.Size = New System.Drawing.Size(150, 22)
        Me.cboColor2.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 15)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Color B :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Color A :"
        '
        'tab3
        '
        Me.tab3.BackColor = System.Drawing.Color.White
        Me.tab3.Controls.Add(Me.Label8)
        Me.tab3.Controls.Add(Me.pbBlue)
        Me.tab3.Controls.Add(Me.pbLight)
        Me.tab3.Controls.Add(Me.pbDark)
        Me.tab3.Controls.Add(Me.btnApplyWindow)
        Me.tab3.Controls.Add(Me.GroupBox4)
        Me.tab3.ImageIndex = 14
        Me.tab3.Location = New System.Drawing.Point(4, 26)
        Me.tab3.Name = "tab3"
        Me.tab3.Padding = New System.Windows.Forms.Padding(3)
        Me.tab3.Size = New System.Drawing.Size(407, 408)
        Me.tab3.TabIndex = 3
        Me.tab3.Text = "Window"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(27, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 16)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Sample"
        '
        'pbBlue
        '
        Me.pbBlue.Image = CType(resources.GetObject("pbBlue.Image"), System.Drawing.Image)
        Me.pbBlue.Location = New System.Drawing.Point(31, 181)
        Me.pbBlue.Name = "pbBlue"
        Me.pbBlue.Size = New System.Drawing.Size(351, 200)
        Me.pbBlue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbBlue.TabIndex = 42
        Me.pbBlue.TabStop = False
        '
        'pbLight
        '
        Me.pbLight.Image = CType(resources.GetObject("pbLight.Image"), System.Drawing.Image)
        Me.pbLight.Location = New System.Drawing.Point(31, 181)
        Me.pbLight.Name = "pbLight"
        Me.pbLight.Size = New System.Drawing.Size(351, 200)
        Me.pbLight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLight.TabIndex = 41
        Me.pbLight.TabStop = False
        '
        'pbDark
        '
        Me.pbDark.Image = CType(resources.GetObject("pbDark.Image"), System.Drawing.Image)
        Me.pbDark.Location = New System.Drawing.Point(31, 181)
        Me.pbDark.Name = "pbDark"
        Me.pbDark.Size = New System.Drawing.Size(351, 200)
        Me.pbDark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDark.TabIndex = 40
        Me.pbDark.TabStop = False
        '
        'btnApplyWindow
        '
        Me.btnApplyWindow.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnApplyWindow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplyWindow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplyWindow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApplyWindow.Location = New System.Drawing.Point(275, 129)
        Me.btnApplyWindow.Name = "btnApplyWindow"
        Me.btnApplyWindow.Size = New System.Drawing.Size(107, 23)
        Me.btnApplyWindow.TabIndex = 39
        Me.btnApplyWindow.Text = "Apply"
        Me.btnApplyWindow.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbo2SystemColor)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(391, 87)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "System Style"
        '
        'cbo2SystemColor
        '
        Me.cbo2SystemColor.FormattingEnabled = True
        Me.cbo2SystemColor.Location = New System.Drawing.Point(137, 35)
        Me.cbo2SystemColor.Name = "cbo2SystemColor"
        Me.cbo2SystemColor.Size = New System.Drawing.Size(150, 22)
        Me.cbo2SystemColor.TabIndex = 36
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(84, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 15)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Color:"
        '
        'tb4
        '
        Me.tb4.BackColor = System.Drawing.Color.White
        Me.tb4.Controls.Add(Me.btnStartUp)
        Me.tb4.Controls.Add(Me.GroupBox3)
        Me.tb4.ImageIndex = 19
        Me.tb4.Location = New System.Drawing.Point(4, 26)
        Me.tb4.Name = "tb4"
        Me.tb4.Padding = New System.Windows.Forms.Padding(3)
        Me.tb4.Size = New System.Drawing.Size(407, 408)
        Me.tb4.TabIndex = 4
        Me.tb4.Text = "Startup"
        '
        'btnStartUp
        '
        Me.btnStartUp.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnStartUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnStartUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnStartUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartUp.Location = New System.Drawing.Point(269, 176)
        Me.btnStartUp.Name = "btnStartUp"
        Me.btnStartUp.Size = New System.Drawing.Size(107, 23)
        Me.btnStartUp.TabIndex = 42
        Me.btnStartUp.Text = "Apply"
        Me.btnStartUp.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cb2)
        Me.GroupBox3.Controls.Add(Me.cb1)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(375, 121)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Program Startup"
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb2.Location = New System.Drawing.Point(206, 69)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(93, 21)
        Me.cb2.TabIndex = 2
        Me.cb2.Text = "For all users"
        Me.cb2.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb1.Location = New System.Drawing.Point(56, 69)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(137, 21)
        Me.cb1.TabIndex = 1
        Me.cb1.Text = "For the current user"
        Me.cb1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(346, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "This configuration enables you to start the program at startup"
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
        Me.imgList.Images.SetKeyName(17, "1406607699_edit_property.png")
        Me.imgList.Images.SetKeyName(18, "1406968513_border_all.png")
        Me.imgList.Images.SetKeyName(19, "1416201712_start-here.png")
        Me.imgList.Images.SetKeyName(20, "1416834160_z_File_FONT_50.png")
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(415, 438)
        Me.Controls.Add(Me.tb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custom Parameter"
        Me.tb1.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.tab1.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.ndu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab2.ResumeLayout(False)
        Me.tab2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tab3.ResumeLayout(False)
        Me.tab3.PerformLayout()
        CType(Me.pbBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tb4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tb1 As System.Windows.Forms.TabControl
    Friend WithEvents tab1 As System.Windows.Forms.TabPage
    Friend WithEvents cb2RestoreDefault As System.Windows.Forms.CheckBox
    Friend WithEvents cb1RestorePrevious As System.Windows.Forms.CheckBox
    Friend WithEvents btnApplyFormatSettings As System.Windows.Forms.Button
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtColorFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboColorFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStyle As System.Windows.Forms.ComboBox
    Friend WithEvents btnGeneratePreview As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ndu1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboFont As System.Windows.Forms.ComboBox
    Friend WithEvents txtGeneratePreview As System.Windows.Forms.TextBox
    Friend WithEvents tab2 As System.Windows.Forms.TabPage
    Friend WithEvents cb1LoadCurrentBorder As System.Windows.Forms.CheckBox
    Friend WithEvents cbRestoreDefaultBorder As System.Windows.Forms.CheckBox
    Friend WithEvents btnApplyBorderSettings As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboBorderType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSample As System.Windows.Forms.Button
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtColor2 As System.Windows.Forms.TextBox
    Friend WithEvents txtColor1 As System.Windows.Forms.TextBox
    Friend WithEvents cboColor1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tab3 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pbBlue As System.Windows.Forms.PictureBox
    Friend WithEvents pbLight As System.Windows.Forms.PictureBox
    Friend WithEvents pbDark As System.Windows.Forms.PictureBox
    Friend WithEvents btnApplyWindow As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbo2SystemColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tb4 As System.Windows.Forms.TabPage
    Friend WithEvents btnStartUp As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents imgList As System.Windows.Forms.ImageList
End Class
