<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class db_delete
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(db_delete))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtsvshow = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txthidesv = New System.Windows.Forms.TextBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtdatabase = New System.Windows.Forms.TextBox()
        Me.txtcnn = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.txtSearchTree = New System.Windows.Forms.TextBox()
        Me.btnSearchTree = New System.Windows.Forms.Button()
        Me.btnClearSearch = New System.Windows.Forms.Button()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.txthidecatalog = New System.Windows.Forms.TextBox()
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(208, 177)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(211, 10)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Sienna
        Me.GroupBox1.Controls.Add(Me.txtsvshow)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(-8, -11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(441, 55)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "?"
        '
        'txtsvshow
        '
        Me.txtsvshow.BackColor = System.Drawing.Color.Gainsboro
        Me.txtsvshow.Location = New System.Drawing.Point(143, 14)
        Me.txtsvshow.Name = "txtsvshow"
        Me.txtsvshow.ReadOnly = True
        Me.txtsvshow.Size = New System.Drawing.Size(250, 20)
        Me.txtsvshow.TabIndex = 91
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(16, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Current Server name: "
        '
        'txthidesv
        '
        Me.txthidesv.Location = New System.Drawing.Point(300, 241)
        Me.txthidesv.Name = "txthidesv"
        Me.txthidesv.Size = New System.Drawing.Size(45, 20)
        Me.txthidesv.TabIndex = 21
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
        Me.btnRefresh.Location = New System.Drawing.Point(118, 286)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 20
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(337, 151)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(69, 25)
        Me.btnDelete.TabIndex = 19
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(215, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Delete schema :"
        '
        'txtdatabase
        '
        Me.txtdatabase.Location = New System.Drawing.Point(215, 104)
        Me.txtdatabase.Name = "txtdatabase"
        Me.txtdatabase.Size = New System.Drawing.Size(190, 20)
        Me.txtdatabase.TabIndex = 15
        '
        'txtcnn
        '
        Me.txtcnn.Location = New System.Drawing.Point(241, 241)
        Me.txtcnn.Name = "txtcnn"
        Me.txtcnn.Size = New System.Drawing.Size(53, 20)
        Me.txtcnn.TabIndex = 29
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.Location = New System.Drawing.Point(11, 75)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(191, 205)
        Me.TreeView1.TabIndex = 32
        '
        'txtSearchTree
        '
        Me.txtSearchTree.Location = New System.Drawing.Point(12, 47)
        Me.txtSearchTree.Name = "txtSearchTree"
        Me.txtSearchTree.Size = New System.Drawing.Size(181, 20)
        Me.txtSearchTree.TabIndex = 33
        '
        'btnSearchTree
        '
        Me.btnSearchTree.FlatAppearance.BorderSize = 0
        Me.btnSearchTree.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSearchTree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchTree.Image = CType(resources.GetObject("btnSearchTree.Image"), System.Drawing.Image)
        Me.btnSearchTree.Location = New System.Drawing.Point(168, 49)
        Me.btnSearchTree.Name = "btnSearchTree"
        Me.btnSearchTree.Size = New System.Drawing.Size(22, 17)
        Me.btnSearchTree.TabIndex = 34
        Me.btnSearchTree.UseVisualStyleBackColor = True
        '
        'btnClearSearch
        '
        Me.btnClearSearch.FlatAppearance.BorderSize = 0
        Me.btnClearSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnClearSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearSearch.Image = CType(resources.GetObject("btnClearSearch.Image"), System.Drawing.Image)
        Me.btnClearSearch.Location = New System.Drawing.Point(169, 48)
        Me.btnClearSearch.Name = "btnClearSearch"
        Me.btnClearSearch.Size = New System.Drawing.Size(22, 17)
        Me.btnClearSearch.TabIndex = 35
        Me.btnClearSearch.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(218, 133)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(68, 17)
        Me.cb1.TabIndex = 36
        Me.cb1.Text = "Cascade"
        Me.cb1.UseVisualStyleBackColor = True
        '
        'txthidecatalog
        '
        Me.txthidecatalog.Location = New System.Drawing.Point(241, 268)
        Me.txthidecatalog.Name = "txthidecatalog"
        Me.txthidecatalog.Size = New System.Drawing.Size(53, 20)
        Me.txthidecatalog.TabIndex = 37
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist.Images.SetKeyName(0, "1399368153__structure.png")
        Me.imglist.Images.SetKeyName(1, "1391908904_80980.bmp")
        Me.imglist.Images.SetKeyName(2, "1399364643_database.png")
        Me.imglist.Images.SetKeyName(3, "1399364534_accept_database.png")
        '
        'db_delete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(426, 319)
        Me.Controls.Add(Me.txthidecatalog)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.btnClearSearch)
        Me.Controls.Add(Me.btnSearchTree)
        Me.Controls.Add(Me.txtSearchTree)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.txtcnn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txthidesv)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtdatabase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "db_delete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete schema"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txthidesv As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtdatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtcnn As System.Windows.Forms.TextBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsvshow As System.Windows.Forms.TextBox
    Friend WithEvents txtSearchTree As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchTree As System.Windows.Forms.Button
    Friend WithEvents btnClearSearch As System.Windows.Forms.Button
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txthidecatalog As System.Windows.Forms.TextBox
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
End Class
