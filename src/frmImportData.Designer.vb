<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportData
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportData))
        Me.txtTableFileName = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgv1Import = New System.Windows.Forms.DataGridView
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.txthidesv = New System.Windows.Forms.TextBox
        Me.txthidedb = New System.Windows.Forms.TextBox
        Me.txthidecnn = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbHeaderImport = New System.Windows.Forms.CheckBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.gbTable = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.txtTableName = New System.Windows.Forms.TextBox
        Me.btnCreateTable = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnXML = New System.Windows.Forms.Button
        Me.btnImportCSV = New System.Windows.Forms.Button
        Me.btnImportText = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCBOther = New System.Windows.Forms.TextBox
        Me.cbDelOther = New System.Windows.Forms.CheckBox
        Me.cbDelComma = New System.Windows.Forms.CheckBox
        Me.cbDelSpace = New System.Windows.Forms.CheckBox
        Me.cbDelPoint = New System.Windows.Forms.CheckBox
        Me.cbDelTab = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbCreateTable = New System.Windows.Forms.ProgressBar
        Me.lblPbCreateTable = New System.Windows.Forms.Label
        Me.TimerPB = New System.Windows.Forms.Timer(Me.components)
        Me.mtxt1 = New System.Windows.Forms.MaskedTextBox
        Me.pbLoad = New System.Windows.Forms.PictureBox
        Me.bn1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgv1Import, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTable.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bn1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTableFileName
        '
        Me.txtTableFileName.Location = New System.Drawing.Point(786, 101)
        Me.txtTableFileName.Name = "txtTableFileName"
        Me.txtTableFileName.Size = New System.Drawing.Size(39, 20)
        Me.txtTableFileName.TabIndex = 156
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.ImageList = Me.imglist
        Me.TabControl1.Location = New System.Drawing.Point(12, 175)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(832, 246)
        Me.TabControl1.TabIndex = 153
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgv1Import)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(824, 216)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Preview"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgv1Import
        '
        Me.dgv1Import.AllowUserToOrderColumns = True
        Me.dgv1Import.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgv1Import.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgv1Import.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1Import.GridColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgv1Import.Location = New System.Drawing.Point(5, 3)
        Me.dgv1Import.Name = "dgv1Import"
        Me.dgv1Import.Size = New System.Drawing.Size(816, 207)
        Me.dgv1Import.TabIndex = 84
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist.Images.SetKeyName(0, "1399372708_view.png")
        '
        'txthidesv
        '
        Me.txthidesv.Location = New System.Drawing.Point(741, 129)
        Me.txthidesv.Name = "txthidesv"
        Me.txthidesv.Size = New System.Drawing.Size(39, 20)
        Me.txthidesv.TabIndex = 145
        '
        'txthidedb
        '
        Me.txthidedb.Location = New System.Drawing.Point(741, 101)
        Me.txthidedb.Name = "txthidedb"
        Me.txthidedb.Size = New System.Drawing.Size(39, 20)
        Me.txthidedb.TabIndex = 144
        '
        'txthidecnn
        '
        Me.txthidecnn.Location = New System.Drawing.Point(786, 76)
        Me.txthidecnn.Name = "txthidecnn"
        Me.txthidecnn.Size = New System.Drawing.Size(39, 20)
        Me.txthidecnn.TabIndex = 143
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Forte", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Sienna
        Me.Label7.Location = New System.Drawing.Point(739, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 17)
        Me.Label7.TabIndex = 142
        Me.Label7.Text = "For PostgreSQL"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Cooper Black", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(719, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 27)
        Me.Label9.TabIndex = 141
        Me.Label9.Text = "ELRANEX SQL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(127, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 149
        Me.Label2.Text = "Start at row :"
        '
        'cbHeaderImport
        '
        Me.cbHeaderImport.AutoSize = True
        Me.cbHeaderImport.Checked = True
        Me.cbHeaderImport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbHeaderImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbHeaderImport.Location = New System.Drawing.Point(126, 45)
        Me.cbHeaderImport.Name = "cbHeaderImport"
        Me.cbHeaderImport.Size = New System.Drawing.Size(124, 17)
        Me.cbHeaderImport.TabIndex = 127
        Me.cbHeaderImport.Text = "With Column Header"
        Me.cbHeaderImport.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(196, 81)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown1.TabIndex = 148
        '
        'gbTable
        '
        Me.gbTable.Controls.Add(Me.Label3)
        Me.gbTable.Controls.Add(Me.Label4)
        Me.gbTable.Controls.Add(Me.NumericUpDown2)
        Me.gbTable.Controls.Add(Me.txtTableName)
        Me.gbTable.Controls.Add(Me.btnCreateTable)
        Me.gbTable.Location = New System.Drawing.Point(493, 12)
        Me.gbTable.Name = "gbTable"
        Me.gbTable.Size = New System.Drawing.Size(221, 137)
        Me.gbTable.TabIndex = 160
        Me.gbTable.TabStop = False
        Me.gbTable.Text = "Set up param table"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 151
        Me.Label3.Text = "Primary Key column :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 164
        Me.Label4.Text = "Table name :"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(112, 60)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown2.TabIndex = 150
        '
        'txtTableName
        '
        Me.txtTableName.Location = New System.Drawing.Point(75, 25)
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.Size = New System.Drawing.Size(140, 20)
        Me.txtTableName.TabIndex = 141
        '
        'btnCreateTable
        '
        Me.btnCreateTable.BackColor = System.Drawing.Color.White
        Me.btnCreateTable.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnCreateTable.FlatAppearance.BorderSize = 2
        Me.btnCreateTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.btnCreateTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.btnCreateTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateTable.Image = CType(resources.GetObject("btnCreateTable.Image"), System.Drawing.Image)
        Me.btnCreateTable.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreateTable.Location = New System.Drawing.Point(107, 98)
        Me.btnCreateTable.Name = "btnCreateTable"
        Me.btnCreateTable.Size = New System.Drawing.Size(108, 27)
        Me.btnCreateTable.TabIndex = 163
        Me.btnCreateTable.Text = "Import Table"
        Me.btnCreateTable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateTable.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnXML)
        Me.GroupBox2.Controls.Add(Me.btnImportCSV)
        Me.GroupBox2.Controls.Add(Me.btnImportText)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 101)
        Me.GroupBox2.TabIndex = 159
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Source"
        '
        'btnXML
        '
        Me.btnXML.BackColor = System.Drawing.Color.White
        Me.btnXML.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnXML.ForeColor = System.Drawing.Color.Black
        Me.btnXML.Image = CType(resources.GetObject("btnXML.Image"), System.Drawing.Image)
        Me.btnXML.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnXML.Location = New System.Drawing.Point(141, 24)
        Me.btnXML.Name = "btnXML"
        Me.btnXML.Size = New System.Drawing.Size(61, 53)
        Me.btnXML.TabIndex = 133
        Me.btnXML.Text = "XML"
        Me.btnXML.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnXML.UseVisualStyleBackColor = False
        '
        'btnImportCSV
        '
        Me.btnImportCSV.BackColor = System.Drawing.Color.White
        Me.btnImportCSV.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnImportCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnImportCSV.ForeColor = System.Drawing.Color.Black
        Me.btnImportCSV.Image = CType(resources.GetObject("btnImportCSV.Image"), System.Drawing.Image)
        Me.btnImportCSV.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImportCSV.Location = New System.Drawing.Point(6, 24)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(62, 53)
        Me.btnImportCSV.TabIndex = 132
        Me.btnImportCSV.Text = "CSV"
        Me.btnImportCSV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImportCSV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImportCSV.UseVisualStyleBackColor = False
        '
        'btnImportText
        '
        Me.btnImportText.BackColor = System.Drawing.Color.White
        Me.btnImportText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnImportText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnImportText.ForeColor = System.Drawing.Color.Black
        Me.btnImportText.Image = CType(resources.GetObject("btnImportText.Image"), System.Drawing.Image)
        Me.btnImportText.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImportText.Location = New System.Drawing.Point(74, 25)
        Me.btnImportText.Name = "btnImportText"
        Me.btnImportText.Size = New System.Drawing.Size(61, 53)
        Me.btnImportText.TabIndex = 131
        Me.btnImportText.Text = "Text "
        Me.btnImportText.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImportText.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCBOther)
        Me.GroupBox1.Controls.Add(Me.cbHeaderImport)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.cbDelOther)
        Me.GroupBox1.Controls.Add(Me.cbDelComma)
        Me.GroupBox1.Controls.Add(Me.cbDelSpace)
        Me.GroupBox1.Controls.Add(Me.cbDelPoint)
        Me.GroupBox1.Controls.Add(Me.cbDelTab)
        Me.GroupBox1.Location = New System.Drawing.Point(226, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 137)
        Me.GroupBox1.TabIndex = 158
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set up data import"
        '
        'txtCBOther
        '
        Me.txtCBOther.Location = New System.Drawing.Point(79, 105)
        Me.txtCBOther.Name = "txtCBOther"
        Me.txtCBOther.Size = New System.Drawing.Size(39, 20)
        Me.txtCBOther.TabIndex = 146
        '
        'cbDelOther
        '
        Me.cbDelOther.AutoSize = True
        Me.cbDelOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelOther.Location = New System.Drawing.Point(20, 107)
        Me.cbDelOther.Name = "cbDelOther"
        Me.cbDelOther.Size = New System.Drawing.Size(58, 17)
        Me.cbDelOther.TabIndex = 145
        Me.cbDelOther.Text = "Other :"
        Me.cbDelOther.UseVisualStyleBackColor = True
        '
        'cbDelComma
        '
        Me.cbDelComma.AutoSize = True
        Me.cbDelComma.Checked = True
        Me.cbDelComma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDelComma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelComma.Location = New System.Drawing.Point(20, 24)
        Me.cbDelComma.Name = "cbDelComma"
        Me.cbDelComma.Size = New System.Drawing.Size(64, 17)
        Me.cbDelComma.TabIndex = 129
        Me.cbDelComma.Text = "Comma "
        Me.cbDelComma.UseVisualStyleBackColor = True
        '
        'cbDelSpace
        '
        Me.cbDelSpace.AutoSize = True
        Me.cbDelSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelSpace.Location = New System.Drawing.Point(20, 84)
        Me.cbDelSpace.Name = "cbDelSpace"
        Me.cbDelSpace.Size = New System.Drawing.Size(60, 17)
        Me.cbDelSpace.TabIndex = 144
        Me.cbDelSpace.Text = "Space "
        Me.cbDelSpace.UseVisualStyleBackColor = True
        '
        'cbDelPoint
        '
        Me.cbDelPoint.AutoSize = True
        Me.cbDelPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelPoint.Location = New System.Drawing.Point(20, 45)
        Me.cbDelPoint.Name = "cbDelPoint"
        Me.cbDelPoint.Size = New System.Drawing.Size(50, 17)
        Me.cbDelPoint.TabIndex = 130
        Me.cbDelPoint.Text = "Point"
        Me.cbDelPoint.UseVisualStyleBackColor = True
        '
        'cbDelTab
        '
        Me.cbDelTab.AutoSize = True
        Me.cbDelTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelTab.Location = New System.Drawing.Point(20, 64)
        Me.cbDelTab.Name = "cbDelTab"
        Me.cbDelTab.Size = New System.Drawing.Size(48, 17)
        Me.cbDelTab.TabIndex = 143
        Me.cbDelTab.Text = "Tab "
        Me.cbDelTab.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "Reading and Writing Area "
        '
        'pbCreateTable
        '
        Me.pbCreateTable.Location = New System.Drawing.Point(322, 446)
        Me.pbCreateTable.Name = "pbCreateTable"
        Me.pbCreateTable.Size = New System.Drawing.Size(503, 10)
        Me.pbCreateTable.TabIndex = 164
        '
        'lblPbCreateTable
        '
        Me.lblPbCreateTable.AutoSize = True
        Me.lblPbCreateTable.Location = New System.Drawing.Point(541, 428)
        Me.lblPbCreateTable.Name = "lblPbCreateTable"
        Me.lblPbCreateTable.Size = New System.Drawing.Size(0, 13)
        Me.lblPbCreateTable.TabIndex = 165
        '
        'TimerPB
        '
        '
        'mtxt1
        '
        Me.mtxt1.Location = New System.Drawing.Point(741, 76)
        Me.mtxt1.Name = "mtxt1"
        Me.mtxt1.Size = New System.Drawing.Size(39, 20)
        Me.mtxt1.TabIndex = 166
        '
        'pbLoad
        '
        Me.pbLoad.Image = CType(resources.GetObject("pbLoad.Image"), System.Drawing.Image)
        Me.pbLoad.Location = New System.Drawing.Point(513, 426)
        Me.pbLoad.Name = "pbLoad"
        Me.pbLoad.Size = New System.Drawing.Size(16, 16)
        Me.pbLoad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLoad.TabIndex = 167
        Me.pbLoad.TabStop = False
        '
        'bn1
        '
        Me.bn1.AddNewItem = Nothing
        Me.bn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bn1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bn1.CountItem = Me.BindingNavigatorCountItem
        Me.bn1.DeleteItem = Nothing
        Me.bn1.Dock = System.Windows.Forms.DockStyle.None
        Me.bn1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.bn1.Location = New System.Drawing.Point(18, 431)
        Me.bn1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bn1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bn1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bn1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bn1.Name = "bn1"
        Me.bn1.PositionItem = Me.BindingNavigatorPositionItem
        Me.bn1.Size = New System.Drawing.Size(203, 25)
        Me.bn1.TabIndex = 168
        Me.bn1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.ForeColor = System.Drawing.Color.Black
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
        'frmImportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(854, 462)
        Me.Controls.Add(Me.bn1)
        Me.Controls.Add(Me.pbLoad)
        Me.Controls.Add(Me.mtxt1)
        Me.Controls.Add(Me.lblPbCreateTable)
        Me.Controls.Add(Me.pbCreateTable)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbTable)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtTableFileName)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txthidesv)
        Me.Controls.Add(Me.txthidedb)
        Me.Controls.Add(Me.txthidecnn)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmImportData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Import"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgv1Import, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTable.ResumeLayout(False)
        Me.gbTable.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbLoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bn1.ResumeLayout(False)
        Me.bn1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTableFileName As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgv1Import As System.Windows.Forms.DataGridView
    Friend WithEvents txthidesv As System.Windows.Forms.TextBox
    Friend WithEvents txthidedb As System.Windows.Forms.TextBox
    Friend WithEvents txthidecnn As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbHeaderImport As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbTable As System.Windows.Forms.GroupBox
    Friend WithEvents txtTableName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnImportCSV As System.Windows.Forms.Button
    Friend WithEvents btnImportText As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCBOther As System.Windows.Forms.TextBox
    Friend WithEvents cbDelOther As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelComma As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelSpace As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelPoint As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelTab As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCreateTable As System.Windows.Forms.Button
    Friend WithEvents pbCreateTable As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPbCreateTable As System.Windows.Forms.Label
    Friend WithEvents TimerPB As System.Windows.Forms.Timer
    Friend WithEvents mtxt1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents pbLoad As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bn1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents btnXML As System.Windows.Forms.Button
End Class
