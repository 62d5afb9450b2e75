<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComparisonChanges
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComparisonChanges))
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.pnlChanges = New System.Windows.Forms.Panel()
        Me.scBottom = New System.Windows.Forms.SplitContainer()
        Me.lblDeletedRows = New System.Windows.Forms.Label()
        Me.btnDownDeleted = New System.Windows.Forms.Button()
        Me.btnUpDeleted = New System.Windows.Forms.Button()
        Me.lvDeletedRows = New System.Windows.Forms.ListView()
        Me.lblModifiedRows = New System.Windows.Forms.Label()
        Me.btnDownModified = New System.Windows.Forms.Button()
        Me.btnUpModified = New System.Windows.Forms.Button()
        Me.lvModifiedRows = New System.Windows.Forms.ListView()
        Me.scTop = New System.Windows.Forms.SplitContainer()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.btnDownAll = New System.Windows.Forms.Button()
        Me.btnUpAll = New System.Windows.Forms.Button()
        Me.lblAddedRows = New System.Windows.Forms.Label()
        Me.lvAddedRows = New System.Windows.Forms.ListView()
        Me.btnDownAdded = New System.Windows.Forms.Button()
        Me.btnUpAdded = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.cbSaveChanges = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlChanges.SuspendLayout()
        CType(Me.scBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scBottom.Panel1.SuspendLayout()
        Me.scBottom.Panel2.SuspendLayout()
        Me.scBottom.SuspendLayout()
        CType(Me.scTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scTop.Panel1.SuspendLayout()
        Me.scTop.Panel2.SuspendLayout()
        Me.scTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "1417062703_circle-add-16.png")
        Me.imgList.Images.SetKeyName(1, "1411617666_x_alt-16.png")
        Me.imgList.Images.SetKeyName(2, "1417587468_Streamline-22-16.png")
        Me.imgList.Images.SetKeyName(3, "1417587521_698652-icon-136-document-edit-16.png")
        Me.imgList.Images.SetKeyName(4, "1398636899_checkround-24.png")
        Me.imgList.Images.SetKeyName(5, "1398968128_gtk-close.png")
        '
        'pnlChanges
        '
        Me.pnlChanges.AutoScroll = True
        Me.pnlChanges.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlChanges.Controls.Add(Me.scBottom)
        Me.pnlChanges.Controls.Add(Me.scTop)
        Me.pnlChanges.Location = New System.Drawing.Point(10, 35)
        Me.pnlChanges.Name = "pnlChanges"
        Me.pnlChanges.Size = New System.Drawing.Size(628, 333)
        Me.pnlChanges.TabIndex = 23
        '
        'scBottom
        '
        Me.scBottom.Location = New System.Drawing.Point(9, 173)
        Me.scBottom.Name = "scBottom"
        Me.scBottom.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scBottom.Panel1
        '
        Me.scBottom.Panel1.Controls.Add(Me.lblDeletedRows)
        Me.scBottom.Panel1.Controls.Add(Me.btnDownDeleted)
        Me.scBottom.Panel1.Controls.Add(Me.btnUpDeleted)
        Me.scBottom.Panel1.Controls.Add(Me.lvDeletedRows)
        '
        'scBottom.Panel2
        '
        Me.scBottom.Panel2.Controls.Add(Me.lblModifiedRows)
        Me.scBottom.Panel2.Controls.Add(Me.btnDownModified)
        Me.scBottom.Panel2.Controls.Add(Me.btnUpModified)
        Me.scBottom.Panel2.Controls.Add(Me.lvModifiedRows)
        Me.scBottom.Size = New System.Drawing.Size(612, 144)
        Me.scBottom.SplitterDistance = 75
        Me.scBottom.TabIndex = 24
        '
        'lblDeletedRows
        '
        Me.lblDeletedRows.AutoSize = True
        Me.lblDeletedRows.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeletedRows.ForeColor = System.Drawing.Color.Black
        Me.lblDeletedRows.Location = New System.Drawing.Point(14, 10)
        Me.lblDeletedRows.Name = "lblDeletedRows"
        Me.lblDeletedRows.Size = New System.Drawing.Size(171, 17)
        Me.lblDeletedRows.TabIndex = 6
        Me.lblDeletedRows.Text = "Deleted Cell Values per Row"
        '
        'btnDownDeleted
        '
        Me.btnDownDeleted.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDownDeleted.FlatAppearance.BorderSize = 0
        Me.btnDownDeleted.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownDeleted.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownDeleted.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownDeleted.Image = CType(resources.GetObject("btnDownDeleted.Image"), System.Drawing.Image)
        Me.btnDownDeleted.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDownDeleted.Location = New System.Drawing.Point(570, 11)
        Me.btnDownDeleted.Name = "btnDownDeleted"
        Me.btnDownDeleted.Size = New System.Drawing.Size(22, 19)
        Me.btnDownDeleted.TabIndex = 20
        Me.btnDownDeleted.UseVisualStyleBackColor = True
        '
        'btnUpDeleted
        '
        Me.btnUpDeleted.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUpDeleted.FlatAppearance.BorderSize = 0
        Me.btnUpDeleted.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpDeleted.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpDeleted.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpDeleted.Image = CType(resources.GetObject("btnUpDeleted.Image"), System.Drawing.Image)
        Me.btnUpDeleted.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpDeleted.Location = New System.Drawing.Point(568, 10)
        Me.btnUpDeleted.Name = "btnUpDeleted"
        Me.btnUpDeleted.Size = New System.Drawing.Size(22, 19)
        Me.btnUpDeleted.TabIndex = 19
        Me.btnUpDeleted.UseVisualStyleBackColor = True
        '
        'lvDeletedRows
        '
        Me.lvDeletedRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lvDeletedRows.BackColor = System.Drawing.Color.White
        Me.lvDeletedRows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvDeletedRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvDeletedRows.FullRowSelect = True
        Me.lvDeletedRows.GridLines = True
        Me.lvDeletedRows.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvDeletedRows.LargeImageList = Me.imgList
        Me.lvDeletedRows.Location = New System.Drawing.Point(7, 35)
        Me.lvDeletedRows.Name = "lvDeletedRows"
        Me.lvDeletedRows.Size = New System.Drawing.Size(597, 25)
        Me.lvDeletedRows.SmallImageList = Me.imgList
        Me.lvDeletedRows.TabIndex = 12
        Me.lvDeletedRows.UseCompatibleStateImageBehavior = False
        Me.lvDeletedRows.View = System.Windows.Forms.View.Details
        '
        'lblModifiedRows
        '
        Me.lblModifiedRows.AutoSize = True
        Me.lblModifiedRows.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModifiedRows.ForeColor = System.Drawing.Color.Black
        Me.lblModifiedRows.Location = New System.Drawing.Point(14, 8)
        Me.lblModifiedRows.Name = "lblModifiedRows"
        Me.lblModifiedRows.Size = New System.Drawing.Size(175, 17)
        Me.lblModifiedRows.TabIndex = 8
        Me.lblModifiedRows.Text = "Modified Cell Values per Row"
        '
        'btnDownModified
        '
        Me.btnDownModified.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDownModified.FlatAppearance.BorderSize = 0
        Me.btnDownModified.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownModified.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownModified.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownModified.Image = CType(resources.GetObject("btnDownModified.Image"), System.Drawing.Image)
        Me.btnDownModified.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDownModified.Location = New System.Drawing.Point(569, 9)
        Me.btnDownModified.Name = "btnDownModified"
        Me.btnDownModified.Size = New System.Drawing.Size(22, 19)
        Me.btnDownModified.TabIndex = 22
        Me.btnDownModified.UseVisualStyleBackColor = True
        '
        'btnUpModified
        '
        Me.btnUpModified.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUpModified.FlatAppearance.BorderSize = 0
        Me.btnUpModified.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpModified.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpModified.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpModified.Image = CType(resources.GetObject("btnUpModified.Image"), System.Drawing.Image)
        Me.btnUpModified.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpModified.Location = New System.Drawing.Point(569, 7)
        Me.btnUpModified.Name = "btnUpModified"
        Me.btnUpModified.Size = New System.Drawing.Size(22, 19)
        Me.btnUpModified.TabIndex = 21
        Me.btnUpModified.UseVisualStyleBackColor = True
        '
        'lvModifiedRows
        '
        Me.lvModifiedRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lvModifiedRows.BackColor = System.Drawing.Color.White
        Me.lvModifiedRows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvModifiedRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvModifiedRows.FullRowSelect = True
        Me.lvModifiedRows.GridLines = True
        Me.lvModifiedRows.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvModifiedRows.LargeImageList = Me.imgList
        Me.lvModifiedRows.Location = New System.Drawing.Point(6, 33)
        Me.lvModifiedRows.Name = "lvModifiedRows"
        Me.lvModifiedRows.Size = New System.Drawing.Size(600, 26)
        Me.lvModifiedRows.SmallImageList = Me.imgList
        Me.lvModifiedRows.TabIndex = 11
        Me.lvModifiedRows.UseCompatibleStateImageBehavior = False
        Me.lvModifiedRows.View = System.Windows.Forms.View.Details
        '
        'scTop
        '
        Me.scTop.Location = New System.Drawing.Point(9, 12)
        Me.scTop.Name = "scTop"
        Me.scTop.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scTop.Panel1
        '
        Me.scTop.Panel1.Controls.Add(Me.Label4)
        Me.scTop.Panel1.Controls.Add(Me.lv1)
        Me.scTop.Panel1.Controls.Add(Me.btnDownAll)
        Me.scTop.Panel1.Controls.Add(Me.btnUpAll)
        '
        'scTop.Panel2
        '
        Me.scTop.Panel2.Controls.Add(Me.lblAddedRows)
        Me.scTop.Panel2.Controls.Add(Me.lvAddedRows)
        Me.scTop.Panel2.Controls.Add(Me.btnDownAdded)
        Me.scTop.Panel2.Controls.Add(Me.btnUpAdded)
        Me.scTop.Size = New System.Drawing.Size(612, 149)
        Me.scTop.SplitterDistance = 70
        Me.scTop.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "All Types of Changes"
        '
        'lv1
        '
        Me.lv1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lv1.BackColor = System.Drawing.Color.White
        Me.lv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lv1.LargeImageList = Me.imgList
        Me.lv1.Location = New System.Drawing.Point(5, 35)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(600, 25)
        Me.lv1.SmallImageList = Me.imgList
        Me.lv1.TabIndex = 4
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'btnDownAll
        '
        Me.btnDownAll.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDownAll.FlatAppearance.BorderSize = 0
        Me.btnDownAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownAll.Image = CType(resources.GetObject("btnDownAll.Image"), System.Drawing.Image)
        Me.btnDownAll.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDownAll.Location = New System.Drawing.Point(568, 6)
        Me.btnDownAll.Name = "btnDownAll"
        Me.btnDownAll.Size = New System.Drawing.Size(22, 19)
        Me.btnDownAll.TabIndex = 16
        Me.btnDownAll.UseVisualStyleBackColor = True
        '
        'btnUpAll
        '
        Me.btnUpAll.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUpAll.FlatAppearance.BorderSize = 0
        Me.btnUpAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpAll.Image = CType(resources.GetObject("btnUpAll.Image"), System.Drawing.Image)
        Me.btnUpAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpAll.Location = New System.Drawing.Point(569, 6)
        Me.btnUpAll.Name = "btnUpAll"
        Me.btnUpAll.Size = New System.Drawing.Size(22, 19)
        Me.btnUpAll.TabIndex = 15
        Me.btnUpAll.UseVisualStyleBackColor = True
        '
        'lblAddedRows
        '
        Me.lblAddedRows.AutoSize = True
        Me.lblAddedRows.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddedRows.ForeColor = System.Drawing.Color.Black
        Me.lblAddedRows.Location = New System.Drawing.Point(14, 10)
        Me.lblAddedRows.Name = "lblAddedRows"
        Me.lblAddedRows.Size = New System.Drawing.Size(162, 17)
        Me.lblAddedRows.TabIndex = 14
        Me.lblAddedRows.Text = "Added Cell Values per Row"
        '
        'lvAddedRows
        '
        Me.lvAddedRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lvAddedRows.BackColor = System.Drawing.Color.White
        Me.lvAddedRows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvAddedRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvAddedRows.FullRowSelect = True
        Me.lvAddedRows.GridLines = True
        Me.lvAddedRows.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvAddedRows.LargeImageList = Me.imgList
        Me.lvAddedRows.Location = New System.Drawing.Point(7, 37)
        Me.lvAddedRows.Name = "lvAddedRows"
        Me.lvAddedRows.Size = New System.Drawing.Size(597, 25)
        Me.lvAddedRows.SmallImageList = Me.imgList
        Me.lvAddedRows.TabIndex = 13
        Me.lvAddedRows.UseCompatibleStateImageBehavior = False
        Me.lvAddedRows.View = System.Windows.Forms.View.Details
        '
        'btnDownAdded
        '
        Me.btnDownAdded.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDownAdded.FlatAppearance.BorderSize = 0
        Me.btnDownAdded.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownAdded.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDownAdded.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownAdded.Image = CType(resources.GetObject("btnDownAdded.Image"), System.Drawing.Image)
        Me.btnDownAdded.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDownAdded.Location = New System.Drawing.Point(568, 11)
        Me.btnDownAdded.Name = "btnDownAdded"
        Me.btnDownAdded.Size = New System.Drawing.Size(22, 19)
        Me.btnDownAdded.TabIndex = 18
        Me.btnDownAdded.UseVisualStyleBackColor = True
        '
        'btnUpAdded
        '
        Me.btnUpAdded.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUpAdded.FlatAppearance.BorderSize = 0
        Me.btnUpAdded.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpAdded.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpAdded.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpAdded.Image = CType(resources.GetObject("btnUpAdded.Image"), System.Drawing.Image)
        Me.btnUpAdded.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpAdded.Location = New System.Drawing.Point(571, 10)
        Me.btnUpAdded.Name = "btnUpAdded"
        Me.btnUpAdded.Size = New System.Drawing.Size(22, 19)
        Me.btnUpAdded.TabIndex = 17
        Me.btnUpAdded.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(518, 379)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(105, 23)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'cbSaveChanges
        '
        Me.cbSaveChanges.AutoSize = True
        Me.cbSaveChanges.Location = New System.Drawing.Point(35, 379)
        Me.cbSaveChanges.Name = "cbSaveChanges"
        Me.cbSaveChanges.Size = New System.Drawing.Size(88, 17)
        Me.cbSaveChanges.TabIndex = 21
        Me.cbSaveChanges.Text = "save needed"
        Me.cbSaveChanges.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Meiryo", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(211, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(221, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Overview of changes made"
        '
        'frmComparisonChanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(652, 411)
        Me.Controls.Add(Me.pnlChanges)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cbSaveChanges)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComparisonChanges"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Table of Changes"
        Me.pnlChanges.ResumeLayout(False)
        Me.scBottom.Panel1.ResumeLayout(False)
        Me.scBottom.Panel1.PerformLayout()
        Me.scBottom.Panel2.ResumeLayout(False)
        Me.scBottom.Panel2.PerformLayout()
        CType(Me.scBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scBottom.ResumeLayout(False)
        Me.scTop.Panel1.ResumeLayout(False)
        Me.scTop.Panel1.PerformLayout()
        Me.scTop.Panel2.ResumeLayout(False)
        Me.scTop.Panel2.PerformLayout()
        CType(Me.scTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scTop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
    Friend WithEvents pnlChanges As System.Windows.Forms.Panel
    Friend WithEvents scBottom As System.Windows.Forms.SplitContainer
    Friend WithEvents lblDeletedRows As System.Windows.Forms.Label
    Friend WithEvents btnDownDeleted As System.Windows.Forms.Button
    Friend WithEvents btnUpDeleted As System.Windows.Forms.Button
    Friend WithEvents lvDeletedRows As System.Windows.Forms.ListView
    Friend WithEvents lblModifiedRows As System.Windows.Forms.Label
    Friend WithEvents btnDownModified As System.Windows.Forms.Button
    Friend WithEvents btnUpModified As System.Windows.Forms.Button
    Friend WithEvents lvModifiedRows As System.Windows.Forms.ListView
    Friend WithEvents scTop As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents btnDownAll As System.Windows.Forms.Button
    Friend WithEvents btnUpAll As System.Windows.Forms.Button
    Friend WithEvents lblAddedRows As System.Windows.Forms.Label
    Friend WithEvents lvAddedRows As System.Windows.Forms.ListView
    Friend WithEvents btnDownAdded As System.Windows.Forms.Button
    Friend WithEvents btnUpAdded As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cbSaveChanges As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
