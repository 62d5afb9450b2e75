<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class table_delete
  Inherits System.Windows.Forms.Form

  'Form inherits dispose to clean up the component list.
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(table_delete))
    Me.btnRefresh = New System.Windows.Forms.Button
    Me.Label6 = New System.Windows.Forms.Label
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.txtdbshow = New System.Windows.Forms.TextBox
    Me.txtservershow = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.btnAdd = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.txttable = New System.Windows.Forms.TextBox
    Me.txtcnn = New System.Windows.Forms.TextBox
    Me.txthidetable = New System.Windows.Forms.TextBox
    Me.txthidedatabase = New System.Windows.Forms.TextBox
    Me.txthidesv = New System.Windows.Forms.TextBox
    Me.TreeView1 = New System.Windows.Forms.TreeView
    Me.txtSearchTree = New System.Windows.Forms.TextBox
    Me.btnClearSearch = New System.Windows.Forms.Button
    Me.btnSearchTree = New System.Windows.Forms.Button
    Me.imglist = New System.Windows.Forms.ImageList(Me.components)
    Me.hp1 = New System.Windows.Forms.HelpProvider
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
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
    Me.btnRefresh.Location = New System.Drawing.Point(129, 301)
    Me.btnRefresh.Name = "btnRefresh"
    Me.btnRefresh.Size = New System.Drawing.Size(71, 23)
    Me.btnRefresh.TabIndex = 35
    Me.btnRefresh.Text = "Refresh"
    Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnRefresh.UseVisualStyleBackColor = True
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.Color.Black
    Me.Label6.Location = New System.Drawing.Point(19, 39)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(107, 13)
    Me.Label6.TabIndex = 65
    Me.Label6.Text = "Current schema : "
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.BackColor = System.Drawing.Color.Sienna
    Me.GroupBox1.Controls.Add(Me.txtdbshow)
    Me.GroupBox1.Controls.Add(Me.txtservershow)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Location = New System.Drawing.Point(-9, -11)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(437, 60)
    Me.GroupBox1.TabIndex = 64
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "L"
    '
    'txtdbshow
    '
    Me.txtdbshow.BackColor = System.Drawing.Color.Gainsboro
    Me.txtdbshow.Location = New System.Drawing.Point(135, 35)
    Me.txtdbshow.Name = "txtdbshow"
    Me.txtdbshow.Size = New System.Drawing.Size(259, 20)
    Me.txtdbshow.TabIndex = 82
    '
    'txtservershow
    '
    Me.txtservershow.BackColor = System.Drawing.Color.Gainsboro
    Me.txtservershow.Location = New System.Drawing.Point(151, 12)
    Me.txtservershow.Name = "txtservershow"
    Me.txtservershow.Size = New System.Drawing.Size(243, 20)
    Me.txtservershow.TabIndex = 81
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.Black
    Me.Label3.Location = New System.Drawing.Point(19, 16)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(99, 13)
    Me.Label3.TabIndex = 62
    Me.Label3.Text = "Current Catalog:"
    '
    'GroupBox2
    '
    Me.GroupBox2.Location = New System.Drawing.Point(203, 169)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(211, 10)
    Me.GroupBox2.TabIndex = 70
    Me.GroupBox2.TabStop = False
    '
    'btnAdd
    '
    Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
    Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
    Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
    Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
    Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnAdd.Location = New System.Drawing.Point(336, 127)
    Me.btnAdd.Name = "btnAdd"
    Me.btnAdd.Size = New System.Drawing.Size(69, 24)
    Me.btnAdd.TabIndex = 69
    Me.btnAdd.Text = "Delete"
    Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnAdd.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(217, 79)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(70, 13)
    Me.Label1.TabIndex = 68
    Me.Label1.Text = "Delete table :"
    '
    'txttable
    '
    Me.txttable.Location = New System.Drawing.Point(217, 98)
    Me.txttable.Name = "txttable"
    Me.txttable.Size = New System.Drawing.Size(190, 20)
    Me.txttable.TabIndex = 67
    '
    'txtcnn
    '
    Me.txtcnn.Location = New System.Drawing.Point(23, 396)
    Me.txtcnn.Name = "txtcnn"
    Me.txtcnn.Size = New System.Drawing.Size(47, 20)
    Me.txtcnn.TabIndex = 73
    '
    'txthidetable
    '
    Me.txthidetable.Location = New System.Drawing.Point(176, 397)
    Me.txthidetable.Name = "txthidetable"
    Me.txthidetable.Size = New System.Drawing.Size(43, 20)
    Me.txthidetable.TabIndex = 77
    '
    'txthidedatabase
    '
    Me.txthidedatabase.Location = New System.Drawing.Point(82, 397)
    Me.txthidedatabase.Name = "txthidedatabase"
    Me.txthidedatabase.Size = New System.Drawing.Size(44, 20)
    Me.txthidedatabase.TabIndex = 76
    '
    'txthidesv
    '
    Me.txthidesv.Location = New System.Drawing.Point(132, 396)
    Me.txthidesv.Name = "txthidesv"
    Me.txthidesv.Size = New System.Drawing.Size(38, 20)
    Me.txthidesv.TabIndex = 74
    '
    'TreeView1
    '
    Me.TreeView1.BackColor = System.Drawing.Color.White
    Me.TreeView1.Location = New System.Drawing.Point(11, 80)
    Me.TreeView1.Name = "TreeView1"
    Me.TreeView1.Size = New System.Drawing.Size(189, 217)
    Me.TreeView1.TabIndex = 79
    '
    'txtSearchTree
    '
    Me.txtSearchTree.Location = New System.Drawing.Point(11, 52)
    Me.txtSearchTree.Name = "txtSearchTree"
    Me.txtSearchTree.Size = New System.Drawing.Size(189, 20)
    Me.txtSearchTree.TabIndex = 80
    '
    'btnClearSearch
    '
    Me.btnClearSearch.FlatAppearance.BorderSize = 0
    Me.btnClearSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
    Me.btnClearSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnClearSearch.Image = CType(resources.GetObject("btnClearSearch.Image"), System.Drawing.Image)
    Me.btnClearSearch.Location = New System.Drawing.Point(176, 54)
    Me.btnClearSearch.Name = "btnClearSearch"
    Me.btnClearSearch.Size = New System.Drawing.Size(22, 17)
    Me.btnClearSearch.TabIndex = 81
    Me.btnClearSearch.UseVisualStyleBackColor = True
    '
    'btnSearchTree
    '
    Me.btnSearchTree.FlatAppearance.BorderSize = 0
    Me.btnSearchTree.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
    Me.btnSearchTree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnSearchTree.Image = CType(resources.GetObject("btnSearchTree.Image"), System.Drawing.Image)
    Me.btnSearchTree.Location = New System.Drawing.Point(176, 54)
    Me.btnSearchTree.Name = "btnSearchTree"
    Me.btnSearchTree.Size = New System.Drawing.Size(22, 17)
    Me.btnSearchTree.TabIndex = 82
    Me.btnSearchTree.UseVisualStyleBackColor = True
    '
    'imglist
    '
    Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imglist.TransparentColor = System.Drawing.Color.Transparent
    Me.imglist.Images.SetKeyName(0, "1399364643_database.png")
    Me.imglist.Images.SetKeyName(1, "1399364534_accept_database.png")
    Me.imglist.Images.SetKeyName(2, "1399368153__structure.png")
    Me.imglist.Images.SetKeyName(3, "1387601811_Table_32x32.png")
    Me.imglist.Images.SetKeyName(4, "tabla_negra.png")
    '
    'table_delete
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(415, 333)
    Me.Controls.Add(Me.btnSearchTree)
    Me.Controls.Add(Me.btnClearSearch)
    Me.Controls.Add(Me.txtSearchTree)
    Me.Controls.Add(Me.TreeView1)
    Me.Controls.Add(Me.txthidetable)
    Me.Controls.Add(Me.txthidedatabase)
    Me.Controls.Add(Me.txthidesv)
    Me.Controls.Add(Me.txtcnn)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.btnAdd)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.txttable)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.btnRefresh)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.HelpButton = True
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "table_delete"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Delete Table"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnRefresh As System.Windows.Forms.Button
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents btnAdd As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txttable As System.Windows.Forms.TextBox
  Friend WithEvents txtcnn As System.Windows.Forms.TextBox
  Friend WithEvents txthidetable As System.Windows.Forms.TextBox
  Friend WithEvents txthidedatabase As System.Windows.Forms.TextBox
  Friend WithEvents txthidesv As System.Windows.Forms.TextBox
  Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
  Friend WithEvents txtservershow As System.Windows.Forms.TextBox
  Friend WithEvents txtdbshow As System.Windows.Forms.TextBox
  Friend WithEvents txtSearchTree As System.Windows.Forms.TextBox
  Friend WithEvents btnClearSearch As System.Windows.Forms.Button
  Friend WithEvents btnSearchTree As System.Windows.Forms.Button
  Friend WithEvents imglist As System.Windows.Forms.ImageList
  Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
End Class
