<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class table_update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(table_update))
        Me.btnExecute = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txthidetable = New System.Windows.Forms.TextBox()
        Me.txthidedatabase = New System.Windows.Forms.TextBox()
        Me.txtcnn = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtdbshow = New System.Windows.Forms.TextBox()
        Me.txtservershow = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txthidesv = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtcurrenttable = New System.Windows.Forms.TextBox()
        Me.txtcolumn = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboDataType = New System.Windows.Forms.ComboBox()
        Me.cbNotNull = New System.Windows.Forms.CheckBox()
        Me.btnAdd1 = New System.Windows.Forms.Button()
        Me.cbPK = New System.Windows.Forms.CheckBox()
        Me.txtpreview = New System.Windows.Forms.TextBox()
        Me.rbAdd = New System.Windows.Forms.RadioButton()
        Me.rbRemove = New System.Windows.Forms.RadioButton()
        Me.rbUpdate = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.txthidetable1 = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtresult = New System.Windows.Forms.TextBox()
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDiscard = New System.Windows.Forms.Button()
        Me.txtlength = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExecute
        '
        Me.btnExecute.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnExecute.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExecute.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExecute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExecute.Image = CType(resources.GetObject("btnExecute.Image"), System.Drawing.Image)
        Me.btnExecute.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExecute.Location = New System.Drawing.Point(390, 392)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(75, 24)
        Me.btnExecute.TabIndex = 12
        Me.btnExecute.Text = "Update"
        Me.btnExecute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExecute.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnRefresh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.Location = New System.Drawing.Point(575, 393)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(71, 23)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(480, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Current columns"
        '
        'txthidetable
        '
        Me.txthidetable.Location = New System.Drawing.Point(174, 389)
        Me.txthidetable.Name = "txthidetable"
        Me.txthidetable.Size = New System.Drawing.Size(46, 20)
        Me.txthidetable.TabIndex = 72
        '
        'txthidedatabase
        '
        Me.txthidedatabase.Location = New System.Drawing.Point(69, 389)
        Me.txthidedatabase.Name = "txthidedatabase"
        Me.txthidedatabase.Size = New System.Drawing.Size(54, 20)
        Me.txthidedatabase.TabIndex = 71
        '
        'txtcnn
        '
        Me.txtcnn.Location = New System.Drawing.Point(12, 389)
        Me.txtcnn.Name = "txtcnn"
        Me.txtcnn.Size = New System.Drawing.Size(49, 20)
        Me.txtcnn.TabIndex = 68
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Sienna
        Me.GroupBox1.Controls.Add(Me.txtdbshow)
        Me.GroupBox1.Controls.Add(Me.txtservershow)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(-4, -14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(673, 67)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        '
        'txtdbshow
        '
        Me.txtdbshow.BackColor = System.Drawing.Color.Gainsboro
        Me.txtdbshow.Location = New System.Drawing.Point(133, 41)
        Me.txtdbshow.Name = "txtdbshow"
        Me.txtdbshow.Size = New System.Drawing.Size(447, 20)
        Me.txtdbshow.TabIndex = 82
        '
        'txtservershow
        '
        Me.txtservershow.BackColor = System.Drawing.Color.Gainsboro
        Me.txtservershow.Location = New System.Drawing.Point(134, 18)
        Me.txtservershow.Name = "txtservershow"
        Me.txtservershow.Size = New System.Drawing.Size(445, 20)
        Me.txtservershow.TabIndex = 81
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Current Schema : "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "Current Catalog: "
        '
        'txthidesv
        '
        Me.txthidesv.Location = New System.Drawing.Point(129, 389)
        Me.txthidesv.Name = "txthidesv"
        Me.txthidesv.Size = New System.Drawing.Size(39, 20)
        Me.txthidesv.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Current table : "
        '
        'txtcurrenttable
        '
        Me.txtcurrenttable.Location = New System.Drawing.Point(96, 72)
        Me.txtcurrenttable.Name = "txtcurrenttable"
        Me.txtcurrenttable.ReadOnly = True
        Me.txtcurrenttable.Size = New System.Drawing.Size(142, 20)
        Me.txtcurrenttable.TabIndex = 74
        '
        'txtcolumn
        '
        Me.txtcolumn.Location = New System.Drawing.Point(15, 131)
        Me.txtcolumn.Name = "txtcolumn"
        Me.txtcolumn.Size = New System.Drawing.Size(141, 20)
        Me.txtcolumn.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Add column name :"
        '
        'btnAdd
        '
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.Location = New System.Drawing.Point(492, 127)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "Preview"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(165, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Add datatype :"
        '
        'cboDataType
        '
        Me.cboDataType.FormattingEnabled = True
        Me.cboDataType.Location = New System.Drawing.Point(165, 131)
        Me.cboDataType.Name = "cboDataType"
        Me.cboDataType.Size = New System.Drawing.Size(126, 21)
        Me.cboDataType.TabIndex = 5
        '
        'cbNotNull
        '
        Me.cbNotNull.AutoSize = True
        Me.cbNotNull.Location = New System.Drawing.Point(405, 134)
        Me.cbNotNull.Name = "cbNotNull"
        Me.cbNotNull.Size = New System.Drawing.Size(62, 17)
        Me.cbNotNull.TabIndex = 6
        Me.cbNotNull.Text = "Not null"
        Me.cbNotNull.UseVisualStyleBackColor = True
        '
        'btnAdd1
        '
        Me.btnAdd1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAdd1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAdd1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAdd1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd1.Image = CType(resources.GetObject("btnAdd1.Image"), System.Drawing.Image)
        Me.btnAdd1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd1.Location = New System.Drawing.Point(570, 127)
        Me.btnAdd1.Name = "btnAdd1"
        Me.btnAdd1.Size = New System.Drawing.Size(75, 24)
        Me.btnAdd1.TabIndex = 9
        Me.btnAdd1.Text = "Add"
        Me.btnAdd1.UseVisualStyleBackColor = True
        '
        'cbPK
        '
        Me.cbPK.AutoSize = True
        Me.cbPK.Location = New System.Drawing.Point(405, 117)
        Me.cbPK.Name = "cbPK"
        Me.cbPK.Size = New System.Drawing.Size(81, 17)
        Me.cbPK.TabIndex = 7
        Me.cbPK.Text = "Primary Key"
        Me.cbPK.UseVisualStyleBackColor = True
        '
        'txtpreview
        '
        Me.txtpreview.Location = New System.Drawing.Point(13, 175)
        Me.txtpreview.Multiline = True
        Me.txtpreview.Name = "txtpreview"
        Me.txtpreview.Size = New System.Drawing.Size(633, 22)
        Me.txtpreview.TabIndex = 10
        '
        'rbAdd
        '
        Me.rbAdd.AutoSize = True
        Me.rbAdd.Checked = True
        Me.rbAdd.Location = New System.Drawing.Point(19, 20)
        Me.rbAdd.Name = "rbAdd"
        Me.rbAdd.Size = New System.Drawing.Size(44, 17)
        Me.rbAdd.TabIndex = 1
        Me.rbAdd.TabStop = True
        Me.rbAdd.Text = "Add"
        Me.rbAdd.UseVisualStyleBackColor = True
        '
        'rbRemove
        '
        Me.rbRemove.AutoSize = True
        Me.rbRemove.Location = New System.Drawing.Point(77, 20)
        Me.rbRemove.Name = "rbRemove"
        Me.rbRemove.Size = New System.Drawing.Size(65, 17)
        Me.rbRemove.TabIndex = 2
        Me.rbRemove.Text = "Remove"
        Me.rbRemove.UseVisualStyleBackColor = True
        '
        'rbUpdate
        '
        Me.rbUpdate.AutoSize = True
        Me.rbUpdate.Location = New System.Drawing.Point(150, 20)
        Me.rbUpdate.Name = "rbUpdate"
        Me.rbUpdate.Size = New System.Drawing.Size(60, 17)
        Me.rbUpdate.TabIndex = 3
        Me.rbUpdate.Text = "Update"
        Me.rbUpdate.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnSelect)
        Me.GroupBox2.Controls.Add(Me.rbRemove)
        Me.GroupBox2.Controls.Add(Me.rbUpdate)
        Me.GroupBox2.Controls.Add(Me.rbAdd)
        Me.GroupBox2.Location = New System.Drawing.Point(279, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(314, 47)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Edit column"
        '
        'btnSelect
        '
        Me.btnSelect.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.Location = New System.Drawing.Point(224, 15)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(73, 24)
        Me.btnSelect.TabIndex = 84
        Me.btnSelect.Text = "Select option"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'txthidetable1
        '
        Me.txthidetable1.Location = New System.Drawing.Point(226, 389)
        Me.txthidetable1.Name = "txthidetable1"
        Me.txthidetable1.Size = New System.Drawing.Size(44, 20)
        Me.txthidetable1.TabIndex = 85
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TreeView1.Location = New System.Drawing.Point(476, 219)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(170, 171)
        Me.TreeView1.TabIndex = 86
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ImageList = Me.imglist
        Me.TabControl1.Location = New System.Drawing.Point(13, 203)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(457, 187)
        Me.TabControl1.TabIndex = 87
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.dgv1)
        Me.TabPage1.ImageIndex = 4
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(449, 160)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Preview"
        '
        'dgv1
        '
        Me.dgv1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.dgv1.Location = New System.Drawing.Point(7, 6)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(436, 149)
        Me.dgv1.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "DataType"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Not Null"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Primary Key"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.txtresult)
        Me.TabPage2.ImageIndex = 3
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(449, 160)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Statement"
        '
        'txtresult
        '
        Me.txtresult.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtresult.Location = New System.Drawing.Point(7, 7)
        Me.txtresult.Multiline = True
        Me.txtresult.Name = "txtresult"
        Me.txtresult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtresult.Size = New System.Drawing.Size(436, 138)
        Me.txtresult.TabIndex = 0
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist.Images.SetKeyName(0, "1399364643_database.png")
        Me.imglist.Images.SetKeyName(1, "1399364534_accept_database.png")
        Me.imglist.Images.SetKeyName(2, "1399368153__structure.png")
        Me.imglist.Images.SetKeyName(3, "1399797704_Message_attention.png")
        Me.imglist.Images.SetKeyName(4, "1399372708_view.png")
        Me.imglist.Images.SetKeyName(5, "1399934607_text-columns.png")
        Me.imglist.Images.SetKeyName(6, "1399936788_View_Details.png")
        '
        'btnDiscard
        '
        Me.btnDiscard.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDiscard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDiscard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDiscard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDiscard.Image = CType(resources.GetObject("btnDiscard.Image"), System.Drawing.Image)
        Me.btnDiscard.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDiscard.Location = New System.Drawing.Point(311, 392)
        Me.btnDiscard.Name = "btnDiscard"
        Me.btnDiscard.Size = New System.Drawing.Size(75, 24)
        Me.btnDiscard.TabIndex = 88
        Me.btnDiscard.Text = "Discard"
        Me.btnDiscard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDiscard.UseVisualStyleBackColor = True
        '
        'txtlength
        '
        Me.txtlength.Location = New System.Drawing.Point(297, 131)
        Me.txtlength.Name = "txtlength"
        Me.txtlength.Size = New System.Drawing.Size(92, 20)
        Me.txtlength.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(298, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "Length :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Writing Area :"
        '
        'table_update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(661, 422)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtlength)
        Me.Controls.Add(Me.btnDiscard)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.txthidetable1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtcolumn)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboDataType)
        Me.Controls.Add(Me.cbNotNull)
        Me.Controls.Add(Me.btnAdd1)
        Me.Controls.Add(Me.cbPK)
        Me.Controls.Add(Me.txtpreview)
        Me.Controls.Add(Me.txtcurrenttable)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txthidetable)
        Me.Controls.Add(Me.txthidedatabase)
        Me.Controls.Add(Me.txtcnn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txthidesv)
        Me.Controls.Add(Me.btnExecute)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "table_update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update table"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExecute As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txthidetable As System.Windows.Forms.TextBox
    Friend WithEvents txthidedatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtcnn As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txthidesv As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtcurrenttable As System.Windows.Forms.TextBox
    Friend WithEvents txtcolumn As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboDataType As System.Windows.Forms.ComboBox
    Friend WithEvents cbNotNull As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents cbPK As System.Windows.Forms.CheckBox
    Friend WithEvents txtpreview As System.Windows.Forms.TextBox
    Friend WithEvents rbAdd As System.Windows.Forms.RadioButton
    Friend WithEvents rbRemove As System.Windows.Forms.RadioButton
    Friend WithEvents rbUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents txthidetable1 As System.Windows.Forms.TextBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtresult As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDiscard As System.Windows.Forms.Button
    Friend WithEvents txtservershow As System.Windows.Forms.TextBox
    Friend WithEvents txtdbshow As System.Windows.Forms.TextBox
    Friend WithEvents txtlength As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
End Class
