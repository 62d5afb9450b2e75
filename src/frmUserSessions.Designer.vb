<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSessions
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserSessions))
        Me.ll1 = New System.Windows.Forms.LinkLabel()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.lblList = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.cmsUserMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditCommentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewCommnetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstxt1 = New System.Windows.Forms.ToolStripTextBox()
        Me.AddCommentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsUserMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'll1
        '
        Me.ll1.AutoSize = True
        Me.ll1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ll1.Location = New System.Drawing.Point(13, 233)
        Me.ll1.Name = "ll1"
        Me.ll1.Size = New System.Drawing.Size(81, 13)
        Me.ll1.TabIndex = 16
        Me.ll1.TabStop = True
        Me.ll1.Text = "Add a new user"
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(272, 228)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(89, 24)
        Me.btnApply.TabIndex = 15
        Me.btnApply.Text = "Change User"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'lblList
        '
        Me.lblList.AutoSize = True
        Me.lblList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblList.Location = New System.Drawing.Point(12, 9)
        Me.lblList.Name = "lblList"
        Me.lblList.Size = New System.Drawing.Size(254, 15)
        Me.lblList.TabIndex = 14
        Me.lblList.Text = "Select a user to change the user's connection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lv1
        '
        Me.lv1.Location = New System.Drawing.Point(14, 32)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(349, 190)
        Me.lv1.TabIndex = 13
        Me.lv1.UseCompatibleStateImageBehavior = False
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist.Images.SetKeyName(0, "1418498980_user.png")
        Me.imglist.Images.SetKeyName(1, "1418499076_square-calendar-24.png")
        '
        'cmsUserMenu
        '
        Me.cmsUserMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditCommentToolStripMenuItem, Me.RemoveUserToolStripMenuItem})
        Me.cmsUserMenu.Name = "cmsUserMenu"
        Me.cmsUserMenu.Size = New System.Drawing.Size(214, 48)
        '
        'EditCommentToolStripMenuItem
        '
        Me.EditCommentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewCommnetToolStripMenuItem, Me.tstxt1, Me.AddCommentToolStripMenuItem})
        Me.EditCommentToolStripMenuItem.Image = CType(resources.GetObject("EditCommentToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditCommentToolStripMenuItem.Name = "EditCommentToolStripMenuItem"
        Me.EditCommentToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.EditCommentToolStripMenuItem.Text = "Edit comment"
        '
        'AddNewCommnetToolStripMenuItem
        '
        Me.AddNewCommnetToolStripMenuItem.Name = "AddNewCommnetToolStripMenuItem"
        Me.AddNewCommnetToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AddNewCommnetToolStripMenuItem.Text = "New comment:"
        '
        'tstxt1
        '
        Me.tstxt1.Name = "tstxt1"
        Me.tstxt1.Size = New System.Drawing.Size(100, 23)
        '
        'AddCommentToolStripMenuItem
        '
        Me.AddCommentToolStripMenuItem.Image = CType(resources.GetObject("AddCommentToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddCommentToolStripMenuItem.Name = "AddCommentToolStripMenuItem"
        Me.AddCommentToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AddCommentToolStripMenuItem.Text = "Add comment "
        '
        'RemoveUserToolStripMenuItem
        '
        Me.RemoveUserToolStripMenuItem.Image = CType(resources.GetObject("RemoveUserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveUserToolStripMenuItem.Name = "RemoveUserToolStripMenuItem"
        Me.RemoveUserToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.RemoveUserToolStripMenuItem.Text = "Remove user's connection"
        '
        'frmUserSessions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(377, 262)
        Me.Controls.Add(Me.ll1)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.lblList)
        Me.Controls.Add(Me.lv1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserSessions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User sessions"
        Me.cmsUserMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ll1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents lblList As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cmsUserMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditCommentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewCommnetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstxt1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents AddCommentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
