<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_adduser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_adduser))
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtusername = New System.Windows.Forms.TextBox()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbInfinity = New System.Windows.Forms.RadioButton()
        Me.rbValidUntil = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cbCreateDB1 = New System.Windows.Forms.CheckBox()
        Me.cbCreateUser1 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.rbChangePwd = New System.Windows.Forms.RadioButton()
        Me.ebAddRemove = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbCreateUser = New System.Windows.Forms.CheckBox()
        Me.cbCreateDB = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtUserRevoke = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.txtnewpw = New System.Windows.Forms.TextBox()
        Me.txthidesv = New System.Windows.Forms.TextBox()
        Me.txthidecnn = New System.Windows.Forms.TextBox()
        Me.txthidedb = New System.Windows.Forms.TextBox()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnDeleteUser = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtuserdelete = New System.Windows.Forms.TextBox()
        Me.btnRefreshUser = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.Location = New System.Drawing.Point(299, 199)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 24)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Accept"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtusername
        '
        Me.txtusername.Location = New System.Drawing.Point(79, 18)
        Me.txtusername.Name = "txtusername"
        Me.txtusername.Size = New System.Drawing.Size(162, 20)
        Me.txtusername.TabIndex = 2
        '
        'txtpassword
        '
        Me.txtpassword.Location = New System.Drawing.Point(79, 44)
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(162, 20)
        Me.txtpassword.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Username :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Password :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(451, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Current Users"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(427, 269)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.rbInfinity)
        Me.TabPage1.Controls.Add(Me.rbValidUntil)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.DateTimePicker1)
        Me.TabPage1.Controls.Add(Me.cbCreateDB1)
        Me.TabPage1.Controls.Add(Me.cbCreateUser1)
        Me.TabPage1.Controls.Add(Me.btnAdd)
        Me.TabPage1.Controls.Add(Me.txtusername)
        Me.TabPage1.Controls.Add(Me.txtpassword)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(419, 240)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Create user"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(43, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Validity :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rbInfinity
        '
        Me.rbInfinity.AutoSize = True
        Me.rbInfinity.Location = New System.Drawing.Point(109, 123)
        Me.rbInfinity.Name = "rbInfinity"
        Me.rbInfinity.Size = New System.Drawing.Size(68, 17)
        Me.rbInfinity.TabIndex = 78
        Me.rbInfinity.TabStop = True
        Me.rbInfinity.Text = "Unlimited"
        Me.rbInfinity.UseVisualStyleBackColor = True
        '
        'rbValidUntil
        '
        Me.rbValidUntil.AutoSize = True
        Me.rbValidUntil.Location = New System.Drawing.Point(109, 153)
        Me.rbValidUntil.Name = "rbValidUntil"
        Me.rbValidUntil.Size = New System.Drawing.Size(73, 17)
        Me.rbValidUntil.TabIndex = 77
        Me.rbValidUntil.TabStop = True
        Me.rbValidUntil.Text = "Valid until:"
        Me.rbValidUntil.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Add Privileges:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.DateTimePicker1.Location = New System.Drawing.Point(109, 188)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(134, 20)
        Me.DateTimePicker1.TabIndex = 75
        Me.DateTimePicker1.Value = New Date(2014, 6, 1, 0, 0, 0, 0)
        '
        'cbCreateDB1
        '
        Me.cbCreateDB1.AutoSize = True
        Me.cbCreateDB1.Location = New System.Drawing.Point(193, 86)
        Me.cbCreateDB1.Name = "cbCreateDB1"
        Me.cbCreateDB1.Size = New System.Drawing.Size(75, 17)
        Me.cbCreateDB1.TabIndex = 12
        Me.cbCreateDB1.Text = "Create DB"
        Me.cbCreateDB1.UseVisualStyleBackColor = True
        '
        'cbCreateUser1
        '
        Me.cbCreateUser1.AutoSize = True
        Me.cbCreateUser1.Location = New System.Drawing.Point(109, 86)
        Me.cbCreateUser1.Name = "cbCreateUser1"
        Me.cbCreateUser1.Size = New System.Drawing.Size(82, 17)
        Me.cbCreateUser1.TabIndex = 11
        Me.cbCreateUser1.Text = "Create User"
        Me.cbCreateUser1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.rbChangePwd)
        Me.TabPage2.Controls.Add(Me.ebAddRemove)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.txthidesv)
        Me.TabPage2.Controls.Add(Me.txthidecnn)
        Me.TabPage2.Controls.Add(Me.txthidedb)
        Me.TabPage2.Controls.Add(Me.btnChange)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(419, 240)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Change user"
        '
        'rbChangePwd
        '
        Me.rbChangePwd.AutoSize = True
        Me.rbChangePwd.Location = New System.Drawing.Point(73, 6)
        Me.rbChangePwd.Name = "rbChangePwd"
        Me.rbChangePwd.Size = New System.Drawing.Size(111, 17)
        Me.rbChangePwd.TabIndex = 54
        Me.rbChangePwd.TabStop = True
        Me.rbChangePwd.Text = "Change Password"
        Me.rbChangePwd.UseVisualStyleBackColor = True
        '
        'ebAddRemove
        '
        Me.ebAddRemove.AutoSize = True
        Me.ebAddRemove.Location = New System.Drawing.Point(201, 6)
        Me.ebAddRemove.Name = "ebAddRemove"
        Me.ebAddRemove.Size = New System.Drawing.Size(137, 17)
        Me.ebAddRemove.TabIndex = 53
        Me.ebAddRemove.TabStop = True
        Me.ebAddRemove.Text = "Add/Remove Privileges"
        Me.ebAddRemove.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbCreateUser)
        Me.GroupBox1.Controls.Add(Me.cbCreateDB)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtUserRevoke)
        Me.GroupBox1.Location = New System.Drawing.Point(52, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(299, 86)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add/Remove Privileges"
        '
        'cbCreateUser
        '
        Me.cbCreateUser.AutoSize = True
        Me.cbCreateUser.Location = New System.Drawing.Point(190, 48)
        Me.cbCreateUser.Name = "cbCreateUser"
        Me.cbCreateUser.Size = New System.Drawing.Size(82, 17)
        Me.cbCreateUser.TabIndex = 15
        Me.cbCreateUser.Text = "Create User"
        Me.cbCreateUser.UseVisualStyleBackColor = True
        '
        'cbCreateDB
        '
        Me.cbCreateDB.AutoSize = True
        Me.cbCreateDB.Location = New System.Drawing.Point(109, 48)
        Me.cbCreateDB.Name = "cbCreateDB"
        Me.cbCreateDB.Size = New System.Drawing.Size(75, 17)
        Me.cbCreateDB.TabIndex = 14
        Me.cbCreateDB.Text = "Create DB"
        Me.cbCreateDB.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(39, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Username :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtUserRevoke
        '
        Me.txtUserRevoke.Location = New System.Drawing.Point(110, 20)
        Me.txtUserRevoke.Name = "txtUserRevoke"
        Me.txtUserRevoke.Size = New System.Drawing.Size(158, 20)
        Me.txtUserRevoke.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtname)
        Me.GroupBox2.Controls.Add(Me.txtnewpw)
        Me.GroupBox2.Location = New System.Drawing.Point(52, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(299, 86)
        Me.GroupBox2.TabIndex = 51
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Change Password"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "New password :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(39, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Username :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(110, 14)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(158, 20)
        Me.txtname.TabIndex = 5
        '
        'txtnewpw
        '
        Me.txtnewpw.Location = New System.Drawing.Point(109, 40)
        Me.txtnewpw.Name = "txtnewpw"
        Me.txtnewpw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtnewpw.Size = New System.Drawing.Size(158, 20)
        Me.txtnewpw.TabIndex = 12
        '
        'txthidesv
        '
        Me.txthidesv.Location = New System.Drawing.Point(52, 213)
        Me.txthidesv.Multiline = True
        Me.txthidesv.Name = "txthidesv"
        Me.txthidesv.Size = New System.Drawing.Size(75, 20)
        Me.txthidesv.TabIndex = 50
        '
        'txthidecnn
        '
        Me.txthidecnn.Location = New System.Drawing.Point(133, 213)
        Me.txthidecnn.Multiline = True
        Me.txthidecnn.Name = "txthidecnn"
        Me.txthidecnn.Size = New System.Drawing.Size(51, 20)
        Me.txthidecnn.TabIndex = 49
        '
        'txthidedb
        '
        Me.txthidedb.Location = New System.Drawing.Point(10, 213)
        Me.txthidedb.Name = "txthidedb"
        Me.txthidedb.Size = New System.Drawing.Size(37, 20)
        Me.txthidedb.TabIndex = 48
        '
        'btnChange
        '
        Me.btnChange.Image = CType(resources.GetObject("btnChange.Image"), System.Drawing.Image)
        Me.btnChange.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChange.Location = New System.Drawing.Point(323, 209)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(90, 24)
        Me.btnChange.TabIndex = 9
        Me.btnChange.Text = "Change"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.btnDeleteUser)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txtuserdelete)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(419, 240)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Delete user"
        '
        'btnDeleteUser
        '
        Me.btnDeleteUser.Image = CType(resources.GetObject("btnDeleteUser.Image"), System.Drawing.Image)
        Me.btnDeleteUser.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteUser.Location = New System.Drawing.Point(299, 32)
        Me.btnDeleteUser.Name = "btnDeleteUser"
        Me.btnDeleteUser.Size = New System.Drawing.Size(79, 24)
        Me.btnDeleteUser.TabIndex = 70
        Me.btnDeleteUser.Text = "Delete"
        Me.btnDeleteUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteUser.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(51, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Username :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtuserdelete
        '
        Me.txtuserdelete.Location = New System.Drawing.Point(118, 36)
        Me.txtuserdelete.Name = "txtuserdelete"
        Me.txtuserdelete.Size = New System.Drawing.Size(158, 20)
        Me.txtuserdelete.TabIndex = 29
        '
        'btnRefreshUser
        '
        Me.btnRefreshUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshUser.Image = CType(resources.GetObject("btnRefreshUser.Image"), System.Drawing.Image)
        Me.btnRefreshUser.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefreshUser.Location = New System.Drawing.Point(556, 244)
        Me.btnRefreshUser.Name = "btnRefreshUser"
        Me.btnRefreshUser.Size = New System.Drawing.Size(71, 23)
        Me.btnRefreshUser.TabIndex = 22
        Me.btnRefreshUser.Text = "Refresh"
        Me.btnRefreshUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshUser.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(447, 34)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(188, 201)
        Me.TreeView1.TabIndex = 25
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist.Images.SetKeyName(0, "1399368153__structure.png")
        Me.imglist.Images.SetKeyName(1, "1399799543_user.png")
        '
        'frm_adduser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(647, 276)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.btnRefreshUser)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_adduser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage user"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtusername As System.Windows.Forms.TextBox
    Friend WithEvents txtpassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cbCreateDB1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbCreateUser1 As System.Windows.Forms.CheckBox
    Friend WithEvents txthidedb As System.Windows.Forms.TextBox
    Friend WithEvents txthidecnn As System.Windows.Forms.TextBox
    Friend WithEvents btnRefreshUser As System.Windows.Forms.Button
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txthidesv As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtuserdelete As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteUser As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtnewpw As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUserRevoke As System.Windows.Forms.TextBox
    Friend WithEvents rbChangePwd As System.Windows.Forms.RadioButton
    Friend WithEvents ebAddRemove As System.Windows.Forms.RadioButton
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents cbCreateUser As System.Windows.Forms.CheckBox
    Friend WithEvents cbCreateDB As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbInfinity As System.Windows.Forms.RadioButton
    Friend WithEvents rbValidUntil As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider

End Class
