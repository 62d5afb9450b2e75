Partial Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectionPanel))
        Me.spc1.Panel2.Controls.Add(Me.scMainTabControl)
        Me.spc1.Panel2MinSize = 100
        Me.spc1.Size = New System.Drawing.Size(1130, 390)
        Me.spc1.SplitterDistance = 270
        Me.spc1.TabIndex = 230
        '
        'TCTreev
        '
        Me.TCTreev.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TCTreev.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TCTreev.Controls.Add(Me.tab1)
        Me.TCTreev.Controls.Add(Me.tab2)
        Me.TCTreev.Controls.Add(Me.tab3)
        Me.TCTreev.Controls.Add(Me.tab4)
        Me.TCTreev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TCTreev.ImageList = Me.imglist
        Me.TCTreev.Location = New System.Drawing.Point(5, 67)
        Me.TCTreev.Name = "TCTreev"
        Me.TCTreev.SelectedIndex = 0
        Me.TCTreev.ShowToolTips = True
        Me.TCTreev.Size = New System.Drawing.Size(261, 318)
        Me.TCTreev.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TCTreev.TabIndex = 223
        '
        'tab1
        '
        Me.tab1.BackColor = System.Drawing.Color.White
        Me.tab1.Controls.Add(Me.Tree1)
        Me.tab1.Cursor = System.Windows.Forms.Cursors.Default
        Me.tab1.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab1.ImageIndex = 17
        Me.tab1.Location = New System.Drawing.Point(4, 26)
        Me.tab1.Name = "tab1"
        Me.tab1.Size = New System.Drawing.Size(253, 288)
        Me.tab1.TabIndex = 0
        Me.tab1.Text = "Tables"
        '
        'Tree1
        '
        Me.Tree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tree1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tree1.Location = New System.Drawing.Point(0, 0)
        Me.Tree1.Name = "Tree1"
        Me.Tree1.Size = New System.Drawing.Size(253, 288)
        Me.Tree1.TabIndex = 0
        '
        'tab2
        '
        Me.tab2.BackColor = System.Drawing.Color.Transparent
        Me.tab2.Controls.Add(Me.tree2)
        Me.tab2.Cursor = System.Windows.Forms.Cursors.Default
        Me.tab2.ImageIndex = 7
        Me.tab2.Location = New System.Drawing.Point(4, 26)
        Me.tab2.Name = "tab2"
        Me.tab2.Size = New System.Drawing.Size(253, 288)
        Me.tab2.TabIndex = 1
        Me.tab2.Text = "Procedures"
        '
        'tree2
        '
        Me.tree2.BackColor = System.Drawing.Color.White
        Me.tree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tree2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tree2.Location = New System.Drawing.Point(0, 0)
        Me.tree2.Name = "tree2"
        Me.tree2.Size = New System.Drawing.Size(253, 288)
        Me.tree2.TabIndex = 0
        '
        'tab3
        '
        Me.tab3.BackColor = System.Drawing.Color.Transparent
        Me.tab3.Controls.Add(Me.tree3)
        Me.tab3.Cursor = System.Windows.Forms.Cursors.Default
        Me.tab3.ImageIndex = 9
        Me.tab3.Location = New System.Drawing.Point(4, 26)
        Me.tab3.Name = "tab3"
        Me.tab3.Size = New System.Drawing.Size(253, 288)
        Me.tab3.TabIndex = 2
        Me.tab3.Text = "Views"
        '
        'tree3
        '
        Me.tree3.BackColor = System.Drawing.Color.White
        Me.tree3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tree3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tree3.Location = New System.Drawing.Point(0, 0)
        Me.tree3.Name = "tree3"
        Me.tree3.Size = New System.Drawing.Size(253, 288)
        Me.tree3.TabIndex = 0
        '
        'tab4
        '
        Me.tab4.Controls.Add(Me.tree4)
        Me.tab4.ImageIndex = 15
        Me.tab4.Location = New System.Drawing.Point(4, 26)
        Me.tab4.Name = "tab4"
        Me.tab4.Padding = New System.Windows.Forms.Padding(3)
        Me.tab4.Size = New System.Drawing.Size(253, 288)
        Me.tab4.TabIndex = 3
        Me.tab4.Text = "Functions"
        Me.tab4.UseVisualStyleBackColor = True
        '
        'tree4
        '
        Me.tree4.BackColor = System.Drawing.Color.White
        Me.tree4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tree4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tree4.Location = New System.Drawing.Point(3, 3)
        Me.tree4.Name = "tree4"
        Me.tree4.Size = New System.Drawing.Size(247, 282)
        Me.tree4.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton3, Me.tsbCnnStatus, Me.ToolStripbtnRefresh, Me.ToolStripProgressBar1})
        Me.ToolStrip1.Location = New System.Drawing.Point(5, 7)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(203, 25)
        Me.ToolStrip1.TabIndex = 222
        '
        'ToolStripSplitButton3
        '
        Me.ToolStripSplitButton3.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripSplitButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServerToolStripMenuItem})
        Me.ToolStripSplitButton3.Image = CType(resources.GetObject("ToolStripSplitButton3.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        Me.ToolStripSplitButton3.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton3.ToolTipText = "Change server or database"
        '
        'ServerToolStripMenuItem
        '
        Me.ServerToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.ServerToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ServerToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ServerToolStripMenuItem.Image = CType(resources.GetObject("ServerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServerToolStripMenuItem.Name = "ServerToolStripMenuItem"
        Me.ServerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ServerToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ServerToolStripMenuItem.Text = "Server"
        '
        'tsbCnnStatus
        '
        Me.tsbCnnStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCnnStatus.Image = CType(resources.GetObject("tsbCnnStatus.Image"), System.Drawing.Image)
        Me.tsbCnnStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCnnStatus.Name = "tsbCnnStatus"
        Me.tsbCnnStatus.Size = New System.Drawing.Size(23, 22)
        Me.tsbCnnStatus.ToolTipText = "Connection Status"
        '
        'ToolStripbtnRefresh
        '
        Me.ToolStripbtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtnRefresh.Image = CType(resources.GetObject("ToolStripbtnRefresh.Image"), System.Drawing.Image)
        Me.ToolStripbtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtnRefresh.Name = "ToolStripbtnRefresh"
        Me.ToolStripbtnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripbtnRefresh.ToolTipText = "Refresh all content of tree-view pane"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.ForeColor = System.Drawing.Color.White
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(120, 22)
        '
        'pnlSearchTree
        '
        Me.pnlSearchTree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSearchTree.BackColor = System.Drawing.Color.Sienna
        Me.pnlSearchTree.Controls.Add(Me.btnSearchTree)
        Me.pnlSearchTree.Controls.Add(Me.btnClearSearch)
        Me.pnlSearchTree.Controls.Add(Me.txtSearchTree)
        Me.pnlSearchTree.Controls.Add(Me.Label19)
        Me.pnlSearchTree.Location = New System.Drawing.Point(2, 36)
        Me.pnlSearchTree.Name = "pnlSearchTree"
        Me.pnlSearchTree.Size = New System.Drawing.Size(275, 28)
        Me.pnlSearchTree.TabIndex = 221
        '
        'btnSearchTree
        '
        Me.btnSearchTree.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSearchTree.BackColor = System.Drawing.Color.White
        Me.btnSearchTree.FlatAppearance.BorderSize = 0
        Me.btnSearchTree.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSearchTree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchTree.Image = CType(resources.GetObject("btnSearchTree.Image"), System.Drawing.Image)
        Me.btnSearchTree.Location = New System.Drawing.Point(236, 5)
        Me.btnSearchTree.Name = "btnSearchTree"
        Me.btnSearchTree.Size = New System.Drawing.Size(22, 18)
        Me.btnSearchTree.TabIndex = 109
        Me.btnSearchTree.UseVisualStyleBackColor = False
        '
        'btnClearSearch
        '
        Me.btnClearSearch.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClearSearch.BackColor = System.Drawing.Color.White
        Me.btnClearSearch.FlatAppearance.BorderSize = 0
        Me.btnClearSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnClearSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearSearch.Image = CType(resources.GetObject("btnClearSearch.Image"), System.Drawing.Image)
        Me.btnClearSearch.Location = New System.Drawing.Point(235, 5)
        Me.btnClearSearch.Name = "btnClearSearch"
        Me.btnClearSearch.Size = New System.Drawing.Size(22, 17)
        Me.btnClearSearch.TabIndex = 109
        Me.btnClearSearch.UseVisualStyleBackColor = False
        '
        'txtSearchTree
        '
        Me.txtSearchTree.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchTree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchTree.ForeColor = System.Drawing.Color.LightGray
        Me.txtSearchTree.Location = New System.Drawing.Point(4, 4)
        Me.txtSearchTree.Name = "txtSearchTree"
        Me.txtSearchTree.Size = New System.Drawing.Size(256, 20)
        Me.txtSearchTree.TabIndex = 109
        Me.txtSearchTree.Text = "Search in treeview explorer"
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label19.Location = New System.Drawing.Point(4, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 15)
        Me.Label19.TabIndex = 55
        '
        'scMainTabControl
        '
        Me.scMainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.scMainTabControl.Name = "scMainTabControl"
        '
        'scMainTabControl.Panel1
        '
        Me.scMainTabControl.Panel1.Controls.Add(Me.scMainChart)
        Me.scMainTabControl.Panel1MinSize = 200
        '
        'scMainTabControl.Panel2
        '
        Me.scMainTabControl.Panel2.Controls.Add(Me.scSideRigth)
        Me.scMainTabControl.Panel2MinSize = 200
        Me.scMainTabControl.Size = New System.Drawing.Size(854, 388)
        Me.scMainTabControl.SplitterDistance = 645
        Me.scMainTabControl.TabIndex = 181
        '
        'scMainChart
        '
        Me.scMainChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMainChart.Location = New System.Drawing.Point(0, 0)
        Me.scMainChart.Name = "scMainChart"
        Me.scMainChart.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scMainChart.Panel1
        '
        Me.scMainChart.Panel1.Controls.Add(Me.scWelcomeTop)
        Me.scMainChart.Panel1MinSize = 50
        '
        'scMainChart.Panel2
        '
        Me.scMainChart.Panel2.Controls.Add(Me.scWelcomeBottom)
        Me.scMainChart.Panel2MinSize = 150
        Me.scMainChart.Size = New System.Drawing.Size(645, 388)
        Me.scMainChart.SplitterDistance = 97
        Me.scMainChart.TabIndex = 181
        '
        'scWelcomeTop
        '
        Me.scWelcomeTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scWelcomeTop.Location = New System.Drawing.Point(0, 0)
        Me.scWelcomeTop.Name = "scWelcomeTop"
        '
        'scWelcomeTop.Panel2
        '
        Me.scWelcomeTop.Panel2.Controls.Add(Me.dgv1)
        Me.scWelcomeTop.Size = New System.Drawing.Size(645, 97)
        Me.scWelcomeTop.SplitterDistance = 215
        Me.scWelcomeTop.TabIndex = 4
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.GridColor = System.Drawing.Color.White
        Me.dgv1.Location = New System.Drawing.Point(0, 0)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.Size = New System.Drawing.Size(426, 97)
        Me.dgv1.TabIndex = 3
        '
        'scWelcomeBottom
        '
        Me.scWelcomeBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scWelcomeBottom.Location = New System.Drawing.Point(0, 0)
        Me.scWelcomeBottom.Name = "scWelcomeBottom"
        '
        'scWelcomeBottom.Panel1
        '
        Me.scWelcomeBottom.Panel1.Controls.Add(Me.pnl1)
        '
        'scWelcomeBottom.Panel2
        '
        Me.scWelcomeBottom.Panel2.Controls.Add(Me.tcTables)
        Me.scWelcomeBottom.Size = New System.Drawing.Size(645, 287)
        Me.scWelcomeBottom.SplitterDistance = 483
        Me.scWelcomeBottom.TabIndex = 181
        '
        'pnl1
        '
        Me.pnl1.AutoScroll = True
        Me.pnl1.AutoScrollMargin = New System.Drawing.Size(30, 30)
        Me.pnl1.BackColor = System.Drawing.Color.Gainsboro
        Me.pnl1.Controls.Add(Me.PictureBox5)
        Me.pnl1.Controls.Add(Me.Label32)
        Me.pnl1.Controls.Add(Me.llFeedback)
        Me.pnl1.Controls.Add(Me.Label33)
        Me.pnl1.Controls.Add(Me.btnShowHow)
        Me.pnl1.Controls.Add(Me.Panel32)
        Me.pnl1.Controls.Add(Me.pnlback)
        Me.pnl1.Controls.Add(Me.Label37)
        Me.pnl1.Controls.Add(Me.llEmail)
        Me.pnl1.Controls.Add(Me.llKnow)
        Me.pnl1.Controls.Add(Me.lblNewFeatures)
        Me.pnl1.Controls.Add(Me.Label39)
        Me.pnl1.Controls.Add(Me.Label40)
        Me.pnl1.Controls.Add(Me.llActivate)
        Me.pnl1.Controls.Add(Me.llRead)
        Me.pnl1.Controls.Add(Me.Label41)
        Me.pnl1.Controls.Add(Me.Label42)
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl1.Location = New System.Drawing.Point(0, 0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(483, 287)
        Me.pnl1.TabIndex = 3
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(26, 77)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 90
        Me.PictureBox5.TabStop = False
        '
        'Label32
        '
        Me.Label32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(34, 337)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(92, 17)
        Me.Label32.TabIndex = 45
        Me.Label32.Text = "Quickly start:"
        '
        'llFeedback
        '
        Me.llFeedback.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llFeedback.AutoSize = True
        Me.llFeedback.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llFeedback.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llFeedback.Location = New System.Drawing.Point(639, 312)
        Me.llFeedback.Name = "llFeedback"
        Me.llFeedback.Size = New System.Drawing.Size(57, 14)
        Me.llFeedback.TabIndex = 44
        Me.llFeedback.TabStop = True
        Me.llFeedback.Text = "Feedback"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(417, 313)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(215, 15)
        Me.Label33.TabIndex = 43
        Me.Label33.Text = "Let us know what you think about: "
        '
        'btnShowHow
        '
        Me.btnShowHow.BackColor = System.Drawing.Color.Transparent
        Me.btnShowHow.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowHow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
        Me.btnShowHow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnShowHow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowHow.Font = New System.Drawing.Font("Meiryo", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowHow.Location = New System.Drawing.Point(132, 332)
        Me.btnShowHow.Name = "btnShowHow"
        Me.btnShowHow.Size = New System.Drawing.Size(144, 26)
        Me.btnShowHow.TabIndex = 42
        Me.btnShowHow.Text = "How it works ..."
        Me.btnShowHow.UseVisualStyleBackColor = False
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel32.Controls.Add(Me.cbShowAgain)
        Me.Panel32.Controls.Add(Me.Label34)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel32.Location = New System.Drawing.Point(0, 388)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(466, 37)
        Me.Panel32.TabIndex = 41
        '
        'cbShowAgain
        '
        Me.cbShowAgain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbShowAgain.AutoSize = True
        Me.cbShowAgain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbShowAgain.Location = New System.Drawing.Point(302, 10)
        Me.cbShowAgain.Name = "cbShowAgain"
        Me.cbShowAgain.Size = New System.Drawing.Size(158, 17)
        Me.cbShowAgain.TabIndex = 43
        Me.cbShowAgain.Text = "Don't show again on startup"
        Me.cbShowAgain.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label34.Location = New System.Drawing.Point(25, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(251, 26)
        Me.Label34.TabIndex = 37
        Me.Label34.Text = "Copyright © 2014 Telvilix. All rights reserved" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " "
        '
        'pnlback
        '
        Me.pnlback.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlback.Controls.Add(Me.pbNORVEDEX)
        Me.pnlback.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlback.Location = New System.Drawing.Point(0, 0)
        Me.pnlback.Name = "pnlback"
        Me.pnlback.Size = New System.Drawing.Size(466, 59)
        Me.pnlback.TabIndex = 40
        '
        'pbNORVEDEX
        '
        Me.pbNORVEDEX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbNORVEDEX.Image = CType(resources.GetObject("pbNORVEDEX.Image"), System.Drawing.Image)
        Me.pbNORVEDEX.Location = New System.Drawing.Point(0, 0)
        Me.pbNORVEDEX.Name = "pbNORVEDEX"
        Me.pbNORVEDEX.Size = New System.Drawing.Size(466, 59)
        Me.pbNORVEDEX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbNORVEDEX.TabIndex = 93
        Me.pbNORVEDEX.TabStop = False
        '
        'Label37
        '
        Me.Label37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 116)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 15)
        Me.Label37.TabIndex = 38
        '
        'llEmail
        '
        Me.llEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llEmail.AutoSize = True
        Me.llEmail.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llEmail.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llEmail.Location = New System.Drawing.Point(639, 330)
        Me.llEmail.Name = "llEmail"
        Me.llEmail.Size = New System.Drawing.Size(57, 14)
        Me.llEmail.TabIndex = 36
        Me.llEmail.TabStop = True
        Me.llEmail.Text = "Click me!"
        '
        'llKnow
        '
        Me.llKnow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llKnow.AutoSize = True
        Me.llKnow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llKnow.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llKnow.Location = New System.Drawing.Point(459, 202)
        Me.llKnow.Name = "llKnow"
        Me.llKnow.Size = New System.Drawing.Size(232, 15)
        Me.llKnow.TabIndex = 34
        Me.llKnow.TabStop = True
        Me.llKnow.Text = "Know more about our activation policy"
        '
        'lblNewFeatures
        '
        Me.lblNewFeatures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewFeatures.AutoSize = True
        Me.lblNewFeatures.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewFeatures.Location = New System.Drawing.Point(23, 120)
        Me.lblNewFeatures.Name = "lblNewFeatures"
        Me.lblNewFeatures.Size = New System.Drawing.Size(323, 51)
        Me.lblNewFeatures.TabIndex = 35
        Me.lblNewFeatures.Text = "# Compatible with the 5 most popular databases." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "#  Windows 8 Fully Compatibl" & _
            "e." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "#  Ready to use in 2 minutes."
        '
        'Label39
        '
        Me.Label39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(417, 330)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(216, 15)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "Any question, please contact us at: "
        '
        'Label40
        '
        Me.Label40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(25, 269)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(379, 17)
        Me.Label40.TabIndex = 33
        Me.Label40.Text = "You can find more info about these and other features" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'llActivate
        '
        Me.llActivate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llActivate.AutoSize = True
        Me.llActivate.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llActivate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llActivate.Location = New System.Drawing.Point(459, 181)
        Me.llActivate.Name = "llActivate"
        Me.llActivate.Size = New System.Drawing.Size(88, 15)
        Me.llActivate.TabIndex = 30
        Me.llActivate.TabStop = True
        Me.llActivate.Text = "Activate now!"
        '
        'llRead
        '
        Me.llRead.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llRead.AutoSize = True
        Me.llRead.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llRead.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llRead.Location = New System.Drawing.Point(25, 296)
        Me.llRead.Name = "llRead"
        Me.llRead.Size = New System.Drawing.Size(182, 15)
        Me.llRead.TabIndex = 31
        Me.llRead.TabStop = True
        Me.llRead.Text = "Read the help documentation "
        '
        'Label41
        '
        Me.Label41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Meiryo", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label41.Location = New System.Drawing.Point(452, 140)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(247, 31)
        Me.Label41.TabIndex = 28
        Me.Label41.Text = "Activate the product "
        '
        'Label42
        '
        Me.Label42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Meiryo", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label42.Location = New System.Drawing.Point(62, 73)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(668, 41)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "Discover what's new in ELRANEX SQL 7 (Update 2)"
        '
        'tcTables
        '
        Me.tcTables.Controls.Add(Me.tbHome)
        Me.tcTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcTables.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tcTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tcTables.HotTrack = True
        Me.tcTables.Location = New System.Drawing.Point(0, 0)
        Me.tcTables.Multiline = True
        Me.tcTables.Name = "tcTables"
        Me.tcTables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tcTables.SelectedIndex = 0
        Me.tcTables.Size = New System.Drawing.Size(158, 287)
        Me.tcTables.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tcTables.TabIndex = 180
        '
        'tbHome
        '
        Me.tbHome.Location = New System.Drawing.Point(4, 22)
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Padding = New System.Windows.Forms.Padding(3)
        Me.tbHome.Size = New System.Drawing.Size(150, 261)
        Me.tbHome.TabIndex = 0
        Me.tbHome.Text = "Home"
        Me.tbHome.UseVisualStyleBackColor = True
        '
        'scSideRigth
        '
        Me.scSideRigth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scSideRigth.Location = New System.Drawing.Point(0, 0)
        Me.scSideRigth.Name = "scSideRigth"
        Me.scSideRigth.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scSideRigth.Panel1
        '
        Me.scSideRigth.Panel1.Controls.Add(Me.pbClose)
        Me.scSideRigth.Panel1.Controls.Add(Me.btnApply)
        Me.scSideRigth.Panel1.Controls.Add(Me.btnShowAll)
        Me.scSideRigth.Panel1.Controls.Add(Me.btnHideAll)
        Me.scSideRigth.Panel1.Controls.Add(Me.clb1)
        '
        'scSideRigth.Panel2
        '
        Me.scSideRigth.Panel2.Controls.Add(Me.pbClose1)
        Me.scSideRigth.Panel2.Controls.Add(Me.btnClearFilters)
        Me.scSideRigth.Panel2.Controls.Add(Me.btnApplySort)
        Me.scSideRigth.Panel2.Controls.Add(Me.rb2)
        Me.scSideRigth.Panel2.Controls.Add(Me.rb1)
        Me.scSideRigth.Panel2.Controls.Add(Me.clb2)
        Me.scSideRigth.Size = New System.Drawing.Size(205, 388)
        Me.scSideRigth.SplitterDistance = 185
        Me.scSideRigth.TabIndex = 0
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApply.Location = New System.Drawing.Point(122, 103)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(71, 25)
        Me.btnApply.TabIndex = 9
        Me.btnApply.Text = "Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnShowAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Location = New System.Drawing.Point(15, 103)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(69, 25)
        Me.btnShowAll.TabIndex = 10
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnHideAll
        '
        Me.btnHideAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHideAll.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnHideAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHideAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHideAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHideAll.Location = New System.Drawing.Point(15, 133)
        Me.btnHideAll.Name = "btnHideAll"
        Me.btnHideAll.Size = New System.Drawing.Size(69, 25)
        Me.btnHideAll.TabIndex = 11
        Me.btnHideAll.Text = "Hide All"
        Me.btnHideAll.UseVisualStyleBackColor = True
        '
        'clb1
        '
        Me.clb1.AllowDrop = True
        Me.clb1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clb1.BackColor = System.Drawing.Color.White
        Me.clb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.clb1.FormattingEnabled = True
        Me.clb1.Location = New System.Drawing.Point(3, 5)
        Me.clb1.Name = "clb1"
        Me.clb1.Size = New System.Drawing.Size(198, 92)
        Me.clb1.TabIndex = 8
        '
        'btnClearFilters
        '
        Me.btnClearFilters.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearFilters.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClearFilters.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClearFilters.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClearFilters.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearFilters.Location = New System.Drawing.Point(50, 167)
        Me.btnClearFilters.Name = "btnClearFilters"
        Me.btnClearFilters.Size = New System.Drawing.Size(71, 25)
        Me.btnClearFilters.TabIndex = 31
        Me.btnClearFilters.Text = "Clear Filter"
        Me.btnClearFilters.UseVisualStyleBackColor = True
        '
        'btnApplySort
        '
        Me.btnApplySort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApplySort.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApplySort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplySort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApplySort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApplySort.Image = CType(resources.GetObject("btnApplySort.Image"), System.Drawing.Image)
        Me.btnApplySort.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnApplySort.Location = New System.Drawing.Point(127, 167)
        Me.btnApplySort.Name = "btnApplySort"
        Me.btnApplySort.Size = New System.Drawing.Size(71, 25)
        Me.btnApplySort.TabIndex = 30
        Me.btnApplySort.Text = "Apply"
        Me.btnApplySort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApplySort.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(112, 134)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(82, 17)
        Me.rb2.TabIndex = 29
        Me.rb2.TabStop = True
        Me.rb2.Text = "Descending"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(31, 134)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(75, 17)
        Me.rb1.TabIndex = 28
        Me.rb1.TabStop = True
        Me.rb1.Text = "Ascending"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'clb2
        '
        Me.clb2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clb2.FormattingEnabled = True
        Me.clb2.Location = New System.Drawing.Point(6, 4)
        Me.clb2.Name = "clb2"
        Me.clb2.Size = New System.Drawing.Size(194, 124)
        Me.clb2.TabIndex = 27
        '
        'lblToolTips
        '
        Me.lblToolTips.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblToolTips.Image = CType(resources.GetObject("lblToolTips.Image"), System.Drawing.Image)
        Me.lblToolTips.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblToolTips.Location = New System.Drawing.Point(164, 4)
        Me.lblToolTips.Name = "lblToolTips"
        Me.lblToolTips.Size = New System.Drawing.Size(25, 20)
        Me.lblToolTips.TabIndex = 233
        Me.lblToolTips.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlSumAvg
        '
        Me.pnlSumAvg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSumAvg.Controls.Add(Me.lblSumAvg)
        Me.pnlSumAvg.Location = New System.Drawing.Point(216, 587)
        Me.pnlSumAvg.Name = "pnlSumAvg"
        Me.pnlSumAvg.Size = New System.Drawing.Size(222, 25)
        Me.pnlSumAvg.TabIndex = 235
        '
        'lblSumAvg
        '
        Me.lblSumAvg.AutoSize = True
        Me.lblSumAvg.Font = New System.Drawing.Font("Lucida Fax", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumAvg.Location = New System.Drawing.Point(4, 6)
        Me.lblSumAvg.Name = "lblSumAvg"
        Me.lblSumAvg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSumAvg.Size = New System.Drawing.Size(13, 14)
        Me.lblSumAvg.TabIndex = 201
        Me.lblSumAvg.Text = "?"
        '
        'hp1
        '
        Me.hp1.HelpNamespace = ""
        '
        'MenuIcon
        '
        Me.MenuIcon.BackColor = System.Drawing.Color.White
        Me.MenuIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDeleteDatabse, Me.DeleteRowToolStripMenuItem, Me.GoToToolStripMenuItem, Me.ToolStripMenuItem5, Me.SettingsToolStripMenuItem, Me.RunAtStartupToolStripMenuItem})
        Me.MenuIcon.Name = "MenuRowHeader"
        Me.MenuIcon.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuIcon.ShowItemToolTips = False
        Me.MenuIcon.Size = New System.Drawing.Size(117, 136)
        '
        'tsmiDeleteDatabse
        '
        Me.tsmiDeleteDatabse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateToolStripMenuItem1, Me.DeleteToolStripMenuItem1})
        Me.tsmiDeleteDatabse.Image = CType(resources.GetObject("tsmiDeleteDatabse.Image"), System.Drawing.Image)
        Me.tsmiDeleteDatabse.Name = "tsmiDeleteDatabse"
        Me.tsmiDeleteDatabse.Size = New System.Drawing.Size(116, 22)
        Me.tsmiDeleteDatabse.Text = "Schema"
        Me.tsmiDeleteDatabse.ToolTipText = "Add Row "
        '
        'CreateToolStripMenuItem1
        '
        Me.CreateToolStripMenuItem1.Image = CType(resources.GetObject("CreateToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CreateToolStripMenuItem1.Name = "CreateToolStripMenuItem1"
        Me.CreateToolStripMenuItem1.Size = New System.Drawing.Size(108, 22)
        Me.CreateToolStripMenuItem1.Text = "Create"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Size = New System.Drawing.Size(108, 22)
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.UpdateToolStripMenuItem})
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Table"
        Me.DeleteRowToolStripMenuItem.ToolTipText = "Remove Selected Row"
        '
        'CreateToolStripMenuItem
        '
        Me.CreateToolStripMenuItem.Image = CType(resources.GetObject("CreateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateToolStripMenuItem.Name = "CreateToolStripMenuItem"
        Me.CreateToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.CreateToolStripMenuItem.Text = "Create"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'GoToToolStripMenuItem
        '
        Me.GoToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateChangeDeleteToolStripMenuItem})
        Me.GoToToolStripMenuItem.Image = CType(resources.GetObject("GoToToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GoToToolStripMenuItem.Name = "GoToToolStripMenuItem"
        Me.GoToToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.GoToToolStripMenuItem.Text = "User"
        Me.GoToToolStripMenuItem.ToolTipText = "Browser to a particular row"
        '
        'CreateChangeDeleteToolStripMenuItem
        '
        Me.CreateChangeDeleteToolStripMenuItem.Name = "CreateChangeDeleteToolStripMenuItem"
        Me.CreateChangeDeleteToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CreateChangeDeleteToolStripMenuItem.Text = "Create/Change/Delete"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ImportToolStripMenuItem, Me.VisualizationToolStripMenuItem})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuItem5.Text = "Data "
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Image = CType(resources.GetObject("ExportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Image = CType(resources.GetObject("ImportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'VisualizationToolStripMenuItem
        '
        Me.VisualizationToolStripMenuItem.Image = CType(resources.GetObject("VisualizationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisualizationToolStripMenuItem.Name = "VisualizationToolStripMenuItem"
        Me.VisualizationToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.VisualizationToolStripMenuItem.Text = "Visualization"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = CType(resources.GetObject("SettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'RunAtStartupToolStripMenuItem
        '
        Me.RunAtStartupToolStripMenuItem.Image = CType(resources.GetObject("RunAtStartupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RunAtStartupToolStripMenuItem.Name = "RunAtStartupToolStripMenuItem"
        Me.RunAtStartupToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RunAtStartupToolStripMenuItem.Text = "Exit "
        '
        'nti1
        '
        Me.nti1.BalloonTipText = "ELRANEX SQL Database Tool"
        Me.nti1.BalloonTipTitle = "ELRANEX SQL Database Tool"
        Me.nti1.ContextMenuStrip = Me.MenuIcon
        Me.nti1.Icon = CType(resources.GetObject("nti1.Icon"), System.Drawing.Icon)
        Me.nti1.Text = "ELRANEX SQL Database Tool"
        Me.nti1.Visible = True
        '
        'cmsRowHeader
        '
        Me.cmsRowHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem13, Me.cmsFirstRow, Me.cmsLastRow, Me.ToolStripSeparator6, Me.BrowserRowInWindowsToolStripMenuItem, Me.ToolStripMenuItem18, Me.RowHeightToolStripMenuItem})
        Me.cmsRowHeader.Name = "cmsRowHeader"
        Me.cmsRowHeader.Size = New System.Drawing.Size(232, 164)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddOneRowToolStripMenuItem, Me.ToolStripMenuItem11})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(231, 22)
        Me.ToolStripMenuItem6.Text = "Add row"
        '
        'AddOneRowToolStripMenuItem
        '
        Me.AddOneRowToolStripMenuItem.Image = CType(resources.GetObject("AddOneRowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddOneRowToolStripMenuItem.Name = "AddOneRowToolStripMenuItem"
        Me.AddOneRowToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AddOneRowToolStripMenuItem.Text = "Add one row"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.tstxtHowManyFromMenu})
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem11.Text = "Add more than one row"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem8.Text = "How many?"
        '
        'tstxtHowManyFromMenu
        '
        Me.tstxtHowManyFromMenu.Name = "tstxtHowManyFromMenu"
        Me.tstxtHowManyFromMenu.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteOnlySelectedRowToolStripMenuItem, Me.DeleteAllSelectedRowsToolStripMenuItem})
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(231, 22)
        Me.ToolStripMenuItem13.Text = "Delete Row"
        '
        'DeleteOnlySelectedRowToolStripMenuItem
        '
        Me.DeleteOnlySelectedRowToolStripMenuItem.Image = CType(resources.GetObject("DeleteOnlySelectedRowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteOnlySelectedRowToolStripMenuItem.Name = "DeleteOnlySelectedRowToolStripMenuItem"
        Me.DeleteOnlySelectedRowToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.DeleteOnlySelectedRowToolStripMenuItem.Text = "Delete only selected row"
        '
        'DeleteAllSelectedRowsToolStripMenuItem
        '
        Me.DeleteAllSelectedRowsToolStripMenuItem.Name = "DeleteAllSelectedRowsToolStripMenuItem"
        Me.DeleteAllSelectedRowsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.DeleteAllSelectedRowsToolStripMenuItem.Text = "Delete all selected rows"
        '
        'cmsFirstRow
        '
        Me.cmsFirstRow.Image = CType(resources.GetObject("cmsFirstRow.Image"), System.Drawing.Image)
        Me.cmsFirstRow.Name = "cmsFirstRow"
        Me.cmsFirstRow.Size = New System.Drawing.Size(231, 22)
        Me.cmsFirstRow.Text = "Move first row"
        '
        'cmsLastRow
        '
        Me.cmsLastRow.Image = CType(resources.GetObject("cmsLastRow.Image"), System.Drawing.Image)
        Me.cmsLastRow.Name = "cmsLastRow"
        Me.cmsLastRow.Size = New System.Drawing.Size(231, 22)
        Me.cmsLastRow.Text = "Move last row"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(228, 6)
        '
        'BrowserRowInWindowsToolStripMenuItem
        '
        Me.BrowserRowInWindowsToolStripMenuItem.Name = "BrowserRowInWindowsToolStripMenuItem"
        Me.BrowserRowInWindowsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.BrowserRowInWindowsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.BrowserRowInWindowsToolStripMenuItem.Text = "Edit Row in Window"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.tstxtPosition})
        Me.ToolStripMenuItem18.Image = CType(resources.GetObject("ToolStripMenuItem18.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(231, 22)
        Me.ToolStripMenuItem18.Text = "Go to Row ..."
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem19.Text = "Current Row"
    End Sub

End Class
