Partial Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectionPanel))
        Me.btnRowInWindow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRowInWindow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRowInWindow.Image = CType(resources.GetObject("btnRowInWindow.Image"), System.Drawing.Image)
        Me.btnRowInWindow.Location = New System.Drawing.Point(8, 36)
        Me.btnRowInWindow.Name = "btnRowInWindow"
        Me.btnRowInWindow.Size = New System.Drawing.Size(63, 31)
        Me.btnRowInWindow.TabIndex = 210
        Me.btnRowInWindow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tt1.SetToolTip(Me.btnRowInWindow, "Visualize the selected row in a separate window")
        Me.btnRowInWindow.UseVisualStyleBackColor = True
        '
        'btnFloatingTable
        '
        Me.btnFloatingTable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFloatingTable.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnFloatingTable.FlatAppearance.BorderSize = 2
        Me.btnFloatingTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFloatingTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFloatingTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFloatingTable.Image = CType(resources.GetObject("btnFloatingTable.Image"), System.Drawing.Image)
        Me.btnFloatingTable.Location = New System.Drawing.Point(8, 2)
        Me.btnFloatingTable.Name = "btnFloatingTable"
        Me.btnFloatingTable.Size = New System.Drawing.Size(63, 31)
        Me.btnFloatingTable.TabIndex = 208
        Me.btnFloatingTable.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tt1.SetToolTip(Me.btnFloatingTable, "Load the selected table in a separate window")
        Me.btnFloatingTable.UseVisualStyleBackColor = True
        '
        'btnCalculation
        '
        Me.btnCalculation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculation.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnCalculation.FlatAppearance.BorderSize = 2
        Me.btnCalculation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCalculation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCalculation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalculation.Image = CType(resources.GetObject("btnCalculation.Image"), System.Drawing.Image)
        Me.btnCalculation.Location = New System.Drawing.Point(13, 6)
        Me.btnCalculation.Name = "btnCalculation"
        Me.btnCalculation.Size = New System.Drawing.Size(50, 49)
        Me.btnCalculation.TabIndex = 203
        Me.btnCalculation.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tt1.SetToolTip(Me.btnCalculation, "Calculate sum, average, Min, Max and others ")
        Me.btnCalculation.UseVisualStyleBackColor = True
        '
        'btnTopDuplicate
        '
        Me.btnTopDuplicate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTopDuplicate.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnTopDuplicate.FlatAppearance.BorderSize = 2
        Me.btnTopDuplicate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTopDuplicate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTopDuplicate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTopDuplicate.Image = CType(resources.GetObject("btnTopDuplicate.Image"), System.Drawing.Image)
        Me.btnTopDuplicate.Location = New System.Drawing.Point(18, 6)
        Me.btnTopDuplicate.Name = "btnTopDuplicate"
        Me.btnTopDuplicate.Size = New System.Drawing.Size(59, 49)
        Me.btnTopDuplicate.TabIndex = 204
        Me.btnTopDuplicate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tt1.SetToolTip(Me.btnTopDuplicate, "Search for duplicates on first rows")
        Me.btnTopDuplicate.UseVisualStyleBackColor = True
        '
        'pbClose
        '
        Me.pbClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbClose.Image = CType(resources.GetObject("pbClose.Image"), System.Drawing.Image)
        Me.pbClose.Location = New System.Drawing.Point(9, 165)
        Me.pbClose.Name = "pbClose"
        Me.pbClose.Size = New System.Drawing.Size(16, 16)
        Me.pbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose.TabIndex = 12
        Me.pbClose.TabStop = False
        Me.tt1.SetToolTip(Me.pbClose, "Close")
        '
        'pbClose1
        '
        Me.pbClose1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbClose1.Image = CType(resources.GetObject("pbClose1.Image"), System.Drawing.Image)
        Me.pbClose1.Location = New System.Drawing.Point(8, 176)
        Me.pbClose1.Name = "pbClose1"
        Me.pbClose1.Size = New System.Drawing.Size(16, 16)
        Me.pbClose1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose1.TabIndex = 32
        Me.pbClose1.TabStop = False
        Me.tt1.SetToolTip(Me.pbClose1, "Close")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem2.Text = "Save As New Search"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(244, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem1.Text = "Open a Saved Search"
        '
        'cmsTreeview
        '
        Me.cmsTreeview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator15, Me.TableInfoToolStripMenuItem, Me.ToolStripSeparator17, Me.AlphabeticalOrderToolStripMenuItem, Me.ComparatibleOrderToolStripMenuItem, Me.ToolStripSeparator16, Me.RefreshTreeviewToolStripMenuItem, Me.LoadProceduresViewsToolStripMenuItem, Me.ToolStripSeparator18, Me.DisconnectToolStripMenuItem})
        Me.cmsTreeview.Name = "ContexTreeview"
        Me.cmsTreeview.Size = New System.Drawing.Size(178, 182)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InANewTabToolStripMenuItem, Me.InCurrentTabToolStripMenuItem, Me.InFloatingTabToolStripMenuItem})
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'InANewTabToolStripMenuItem
        '
        Me.InANewTabToolStripMenuItem.Image = CType(resources.GetObject("InANewTabToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InANewTabToolStripMenuItem.Name = "InANewTabToolStripMenuItem"
        Me.InANewTabToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.InANewTabToolStripMenuItem.Text = "In a new tab"
        '
        'InCurrentTabToolStripMenuItem
        '
        Me.InCurrentTabToolStripMenuItem.Name = "InCurrentTabToolStripMenuItem"
        Me.InCurrentTabToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.InCurrentTabToolStripMenuItem.Text = "In current tab"
        '
        'InFloatingTabToolStripMenuItem
        '
        Me.InFloatingTabToolStripMenuItem.Image = CType(resources.GetObject("InFloatingTabToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InFloatingTabToolStripMenuItem.Name = "InFloatingTabToolStripMenuItem"
        Me.InFloatingTabToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.InFloatingTabToolStripMenuItem.Text = "In floating tab"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(174, 6)
        '
        'TableInfoToolStripMenuItem
        '
        Me.TableInfoToolStripMenuItem.Image = CType(resources.GetObject("TableInfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TableInfoToolStripMenuItem.Name = "TableInfoToolStripMenuItem"
        Me.TableInfoToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.TableInfoToolStripMenuItem.Text = "Preview Table"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(174, 6)
        '
        'AlphabeticalOrderToolStripMenuItem
        '
        Me.AlphabeticalOrderToolStripMenuItem.Image = CType(resources.GetObject("AlphabeticalOrderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AlphabeticalOrderToolStripMenuItem.Name = "AlphabeticalOrderToolStripMenuItem"
        Me.AlphabeticalOrderToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AlphabeticalOrderToolStripMenuItem.Text = "Alphabetical order"
        '
        'ComparatibleOrderToolStripMenuItem
        '
        Me.ComparatibleOrderToolStripMenuItem.Name = "ComparatibleOrderToolStripMenuItem"
        Me.ComparatibleOrderToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ComparatibleOrderToolStripMenuItem.Text = "Comparatible order"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(174, 6)
        '
        'RefreshTreeviewToolStripMenuItem
        '
        Me.RefreshTreeviewToolStripMenuItem.Image = CType(resources.GetObject("RefreshTreeviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshTreeviewToolStripMenuItem.Name = "RefreshTreeviewToolStripMenuItem"
        Me.RefreshTreeviewToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.RefreshTreeviewToolStripMenuItem.Text = "Refresh Treeview"
        '
        'LoadProceduresViewsToolStripMenuItem
        '
        Me.LoadProceduresViewsToolStripMenuItem.Name = "LoadProceduresViewsToolStripMenuItem"
        Me.LoadProceduresViewsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LoadProceduresViewsToolStripMenuItem.Text = "Reload Treeview"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(174, 6)
        '
        'DisconnectToolStripMenuItem
        '
        Me.DisconnectToolStripMenuItem.Image = CType(resources.GetObject("DisconnectToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DisconnectToolStripMenuItem.Name = "DisconnectToolStripMenuItem"
        Me.DisconnectToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.DisconnectToolStripMenuItem.Text = "Disconnect"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Sienna
        Me.Label7.Location = New System.Drawing.Point(1053, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 15)
        Me.Label7.TabIndex = 210
        Me.Label7.Text = "ELRANEX SQL"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1029, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 191
        Me.PictureBox2.TabStop = False
        '
        'lblshowuser
        '
        Me.lblshowuser.AutoSize = True
        Me.lblshowuser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblshowuser.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblshowuser.Location = New System.Drawing.Point(265, 3)
        Me.lblshowuser.Name = "lblshowuser"
        Me.lblshowuser.Size = New System.Drawing.Size(14, 15)
        Me.lblshowuser.TabIndex = 217
        Me.lblshowuser.Text = "?"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = CType(resources.GetObject("PictureBox4.InitialImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(246, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 215
        Me.PictureBox4.TabStop = False
        '
        'pnlCount
        '
        Me.pnlCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlCount.BackColor = System.Drawing.Color.White
        Me.pnlCount.Controls.Add(Me.lblAllcount2)
        Me.pnlCount.Controls.Add(Me.lblAllCount)
        Me.pnlCount.Location = New System.Drawing.Point(9, 587)
        Me.pnlCount.Name = "pnlCount"
        Me.pnlCount.Size = New System.Drawing.Size(206, 25)
        Me.pnlCount.TabIndex = 214
        '
        'lblAllcount2
        '
        Me.lblAllcount2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllcount2.AutoSize = True
        Me.lblAllcount2.Font = New System.Drawing.Font("Lucida Fax", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllcount2.ForeColor = System.Drawing.Color.Black
        Me.lblAllcount2.Location = New System.Drawing.Point(3, 6)
        Me.lblAllcount2.Name = "lblAllcount2"
        Me.lblAllcount2.Size = New System.Drawing.Size(13, 14)
        Me.lblAllcount2.TabIndex = 226
        Me.lblAllcount2.Text = "?"
        '
        'lblAllCount
        '
        Me.lblAllCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAllCount.AutoSize = True
        Me.lblAllCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllCount.ForeColor = System.Drawing.Color.Black
        Me.lblAllCount.Location = New System.Drawing.Point(4, 6)
        Me.lblAllCount.Name = "lblAllCount"
        Me.lblAllCount.Size = New System.Drawing.Size(13, 13)
        Me.lblAllCount.TabIndex = 182
        Me.lblAllCount.Text = "?"
        '
        'llSignInOut
        '
        Me.llSignInOut.ActiveLinkColor = System.Drawing.Color.White
        Me.llSignInOut.AutoSize = True
        Me.llSignInOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.llSignInOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llSignInOut.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llSignInOut.LinkColor = System.Drawing.Color.Brown
        Me.llSignInOut.Location = New System.Drawing.Point(194, 6)
        Me.llSignInOut.Name = "llSignInOut"
        Me.llSignInOut.Size = New System.Drawing.Size(45, 15)
        Me.llSignInOut.TabIndex = 213
        Me.llSignInOut.TabStop = True
        Me.llSignInOut.Text = "Sign in"
        '
        'pnlPaging
        '
        Me.pnlPaging.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPaging.BackColor = System.Drawing.Color.White
        Me.pnlPaging.Controls.Add(Me.Label21)
        Me.pnlPaging.Controls.Add(Me.Nud1)
        Me.pnlPaging.Controls.Add(Me.cboRowPage)
        Me.pnlPaging.Controls.Add(Me.bn1)
        Me.pnlPaging.Location = New System.Drawing.Point(867, 588)
        Me.pnlPaging.Name = "pnlPaging"
        Me.pnlPaging.Size = New System.Drawing.Size(312, 28)
        Me.pnlPaging.TabIndex = 206
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Lucida Fax", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 14)
        Me.Label21.TabIndex = 185
        Me.Label21.Text = "Rows:"
        '
        'bn1
        '
        Me.bn1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.bn1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bn1.BackColor = System.Drawing.Color.White
        Me.bn1.CountItem = Nothing
        Me.bn1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.bn1.Dock = System.Windows.Forms.DockStyle.None
        Me.bn1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.bn1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.bn1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorDeleteItem, Me.BindingNavigatorAddNewItem})
        Me.bn1.Location = New System.Drawing.Point(143, 2)
        Me.bn1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bn1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bn1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bn1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bn1.Name = "bn1"
        Me.bn1.PositionItem = Me.tstxtPosition
        Me.bn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bn1.Size = New System.Drawing.Size(141, 25)
        Me.bn1.TabIndex = 178
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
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
        'tstxtPosition
        '
        Me.tstxtPosition.Name = "tstxtPosition"
        Me.tstxtPosition.Size = New System.Drawing.Size(100, 23)
        Me.tstxtPosition.Text = "0"
        '
        'txthideplatform
        '
        Me.txthideplatform.Location = New System.Drawing.Point(811, 593)
        Me.txthideplatform.Name = "txthideplatform"
        Me.txthideplatform.Size = New System.Drawing.Size(33, 20)
        Me.txthideplatform.TabIndex = 212
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.toolStripSeparator, Me.btnUpdatemenu, Me.PrintToolStripButton, Me.ToolStripDropDownButton3})
        Me.ToolStrip3.Location = New System.Drawing.Point(9, 1)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(153, 25)
        Me.ToolStrip3.TabIndex = 211
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New"
        Me.NewToolStripButton.ToolTipText = "New task"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open"
        Me.OpenToolStripButton.ToolTipText = "Open a saved query"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save - Ctrl + S"
        Me.SaveToolStripButton.ToolTipText = "Save current table "
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'btnUpdatemenu
        '
        Me.btnUpdatemenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUpdatemenu.Image = CType(resources.GetObject("btnUpdatemenu.Image"), System.Drawing.Image)
        Me.btnUpdatemenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUpdatemenu.Name = "btnUpdatemenu"
        Me.btnUpdatemenu.Size = New System.Drawing.Size(23, 22)
        Me.btnUpdatemenu.Text = "Updates"
        Me.btnUpdatemenu.ToolTipText = "Check for updates"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "Exit"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTaskToolStripMenuItem, Me.OpenSavedQueryToolStripMenuItem, Me.SaveTableToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton3.Text = "ToolStripDropDownButton3"
        '
        'NewTaskToolStripMenuItem
        '
        Me.NewTaskToolStripMenuItem.CheckOnClick = True
        Me.NewTaskToolStripMenuItem.Name = "NewTaskToolStripMenuItem"
        Me.NewTaskToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.NewTaskToolStripMenuItem.Text = "New Task"
        '
        'OpenSavedQueryToolStripMenuItem
        '
        Me.OpenSavedQueryToolStripMenuItem.CheckOnClick = True
        Me.OpenSavedQueryToolStripMenuItem.Name = "OpenSavedQueryToolStripMenuItem"
        Me.OpenSavedQueryToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OpenSavedQueryToolStripMenuItem.Text = "Open Query"
        '
        'SaveTableToolStripMenuItem
        '
        Me.SaveTableToolStripMenuItem.CheckOnClick = True
        Me.SaveTableToolStripMenuItem.Name = "SaveTableToolStripMenuItem"
        Me.SaveTableToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SaveTableToolStripMenuItem.Text = "Save Table"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.CheckOnClick = True
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'tbcMenu
        '
        Me.tbcMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcMenu.Controls.Add(Me.TabFile)
        Me.tbcMenu.Controls.Add(Me.TabEdition)
        Me.tbcMenu.Controls.Add(Me.TabManagement)
        Me.tbcMenu.Controls.Add(Me.TabData)
        Me.tbcMenu.Controls.Add(Me.TabOperation)
        Me.tbcMenu.Controls.Add(Me.TabTableLayout)
        Me.tbcMenu.Controls.Add(Me.TabHelp)
        Me.tbcMenu.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tbcMenu.Location = New System.Drawing.Point(9, 28)
        Me.tbcMenu.Name = "tbcMenu"
        Me.tbcMenu.SelectedIndex = 0
        Me.tbcMenu.Size = New System.Drawing.Size(1141, 116)
        Me.tbcMenu.TabIndex = 207
        '
        'TabFile
        '
        Me.TabFile.BackColor = System.Drawing.Color.White
        Me.TabFile.Controls.Add(Me.Panel18)
        Me.TabFile.Controls.Add(Me.Panel17)
        Me.TabFile.Controls.Add(Me.Panel16)
        Me.TabFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabFile.Location = New System.Drawing.Point(4, 22)
        Me.TabFile.Name = "TabFile"
        Me.TabFile.Size = New System.Drawing.Size(1133, 90)
        Me.TabFile.TabIndex = 7
        Me.TabFile.Text = "File"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.ToolStrip6)
        Me.Panel18.Location = New System.Drawing.Point(187, 4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(90, 76)
        Me.Panel18.TabIndex = 2
        '
        'ToolStrip6
        '
        Me.ToolStrip6.BackColor = System.Drawing.Color.White
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton7})
        Me.ToolStrip6.Location = New System.Drawing.Point(12, 5)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(67, 54)
        Me.ToolStrip6.TabIndex = 0
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'ToolStripSplitButton7
        '
        Me.ToolStripSplitButton7.BackColor = System.Drawing.Color.White
        Me.ToolStripSplitButton7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10})
        Me.ToolStripSplitButton7.Image = CType(resources.GetObject("ToolStripSplitButton7.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton7.Name = "ToolStripSplitButton7"
        Me.ToolStripSplitButton7.Size = New System.Drawing.Size(64, 51)
        Me.ToolStripSplitButton7.Text = "Change"
        Me.ToolStripSplitButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem10.Text = "Change Server"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.ToolStrip5)
        Me.Panel17.Location = New System.Drawing.Point(97, 4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(90, 76)
        Me.Panel17.TabIndex = 1
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.Color.White
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton6})
        Me.ToolStrip5.Location = New System.Drawing.Point(14, 5)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(55, 54)
        Me.ToolStrip5.TabIndex = 0
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripSplitButton6
        '
        Me.ToolStripSplitButton6.BackColor = System.Drawing.Color.White
        Me.ToolStripSplitButton6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripSeparator2, Me.PowershellToolStripMenuItem, Me.TSQLToolStripMenuItem})
        Me.ToolStripSplitButton6.Image = CType(resources.GetObject("ToolStripSplitButton6.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton6.Name = "ToolStripSplitButton6"
        Me.ToolStripSplitButton6.Size = New System.Drawing.Size(52, 51)
        Me.ToolStripSplitButton6.Text = "Open"
        Me.ToolStripSplitButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem4.Text = "Open Chart"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'PowershellToolStripMenuItem
        '
        Me.PowershellToolStripMenuItem.Name = "PowershellToolStripMenuItem"
        Me.PowershellToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PowershellToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PowershellToolStripMenuItem.Text = "Powershell"
        '
        'TSQLToolStripMenuItem
        '
        Me.TSQLToolStripMenuItem.Image = CType(resources.GetObject("TSQLToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TSQLToolStripMenuItem.Name = "TSQLToolStripMenuItem"
        Me.TSQLToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.TSQLToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.TSQLToolStripMenuItem.Text = "T-SQL"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.ToolStrip4)
        Me.Panel16.Location = New System.Drawing.Point(7, 4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(90, 76)
        Me.Panel16.TabIndex = 0
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.White
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton4})
        Me.ToolStrip4.Location = New System.Drawing.Point(10, 9)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(67, 48)
        Me.ToolStrip4.TabIndex = 0
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripSplitButton4
        '
        Me.ToolStripSplitButton4.BackColor = System.Drawing.Color.White
        Me.ToolStripSplitButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveCurrentTableToolStripMenuItem, Me.ToolStripSeparator1, Me.ExcelFormatToolStripMenuItem1})
        Me.ToolStripSplitButton4.Image = CType(resources.GetObject("ToolStripSplitButton4.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton4.Name = "ToolStripSplitButton4"
        Me.ToolStripSplitButton4.Size = New System.Drawing.Size(64, 45)
        Me.ToolStripSplitButton4.Text = "Save as "
        Me.ToolStripSplitButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SaveCurrentTableToolStripMenuItem
        '
        Me.SaveCurrentTableToolStripMenuItem.Name = "SaveCurrentTableToolStripMenuItem"
        Me.SaveCurrentTableToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveCurrentTableToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SaveCurrentTableToolStripMenuItem.Text = "Save Current Table"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(210, 6)
        '
        'ExcelFormatToolStripMenuItem1
        '
        Me.ExcelFormatToolStripMenuItem1.Image = CType(resources.GetObject("ExcelFormatToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ExcelFormatToolStripMenuItem1.Name = "ExcelFormatToolStripMenuItem1"
        Me.ExcelFormatToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExcelFormatToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.ExcelFormatToolStripMenuItem1.Text = "Export to"
        '
        'TabEdition
        '
        Me.TabEdition.BackColor = System.Drawing.Color.White
        Me.TabEdition.Controls.Add(Me.Panel1)
        Me.TabEdition.Controls.Add(Me.Panel14)
        Me.TabEdition.Controls.Add(Me.Panel12)
        Me.TabEdition.Controls.Add(Me.Panel19)
        Me.TabEdition.Controls.Add(Me.Panel2)
        Me.TabEdition.Location = New System.Drawing.Point(4, 22)
        Me.TabEdition.Name = "TabEdition"
        Me.TabEdition.Padding = New System.Windows.Forms.Padding(3)
        Me.TabEdition.Size = New System.Drawing.Size(1133, 90)
        Me.TabEdition.TabIndex = 1
        Me.TabEdition.Text = "Main"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnOpenAdSearch)
        Me.Panel1.Location = New System.Drawing.Point(753, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 81)
        Me.Panel1.TabIndex = 201
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(5, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 12)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Advanced search"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOpenAdSearch
        '
        Me.btnOpenAdSearch.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnOpenAdSearch.FlatAppearance.BorderSize = 2
        Me.btnOpenAdSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOpenAdSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOpenAdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenAdSearch.Image = CType(resources.GetObject("btnOpenAdSearch.Image"), System.Drawing.Image)
        Me.btnOpenAdSearch.Location = New System.Drawing.Point(18, 6)
        Me.btnOpenAdSearch.Name = "btnOpenAdSearch"
        Me.btnOpenAdSearch.Size = New System.Drawing.Size(52, 49)
        Me.btnOpenAdSearch.TabIndex = 196
        Me.btnOpenAdSearch.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.btnOpenChart)
        Me.Panel14.Controls.Add(Me.Label2)
        Me.Panel14.Location = New System.Drawing.Point(430, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(68, 81)
        Me.Panel14.TabIndex = 177
        '
        'btnOpenChart
        '
        Me.btnOpenChart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenChart.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnOpenChart.FlatAppearance.BorderSize = 2
        Me.btnOpenChart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOpenChart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOpenChart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenChart.Image = CType(resources.GetObject("btnOpenChart.Image"), System.Drawing.Image)
        Me.btnOpenChart.Location = New System.Drawing.Point(6, 6)
        Me.btnOpenChart.Name = "btnOpenChart"
        Me.btnOpenChart.Size = New System.Drawing.Size(55, 54)
        Me.btnOpenChart.TabIndex = 202
        Me.btnOpenChart.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(20, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 12)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "Chart"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.ToolStrip2)
        Me.Panel12.Controls.Add(Me.btnRowVisible)
        Me.Panel12.Controls.Add(Me.Label17)
        Me.Panel12.Location = New System.Drawing.Point(264, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(166, 81)
        Me.Panel12.TabIndex = 176
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.White
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsddbAdd, Me.tsddbRemoveRow})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(56, 11)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(124, 44)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 203
        Me.ToolStrip2.Text = "Open"
        '
        'tsddbAdd
        '
        Me.tsddbAdd.AutoSize = False
        Me.tsddbAdd.BackColor = System.Drawing.Color.Transparent
        Me.tsddbAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowToolStripMenuItem, Me.ToolStripMenuItem3, Me.AdvancedToolStripMenuItem})
        Me.tsddbAdd.Image = CType(resources.GetObject("tsddbAdd.Image"), System.Drawing.Image)
        Me.tsddbAdd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsddbAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbAdd.ImageTransparentColor = System.Drawing.Color.White
        Me.tsddbAdd.Name = "tsddbAdd"
        Me.tsddbAdd.Size = New System.Drawing.Size(42, 41)
        Me.tsddbAdd.Text = "Add"
        Me.tsddbAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsddbAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'AddRowToolStripMenuItem
        '
        Me.AddRowToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.AddRowToolStripMenuItem.ForeColor = System.Drawing.Color.Sienna
        Me.AddRowToolStripMenuItem.Image = CType(resources.GetObject("AddRowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddRowToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddRowToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AddRowToolStripMenuItem.Name = "AddRowToolStripMenuItem"
        Me.AddRowToolStripMenuItem.ShowShortcutKeys = False
        Me.AddRowToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AddRowToolStripMenuItem.Text = "Add one row"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowMuchToolStripMenuItem, Me.tstxtHowMuch})
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Sienna
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem3.Text = "Add multiple rows"
        '
        'HowMuchToolStripMenuItem
        '
        Me.HowMuchToolStripMenuItem.AutoSize = False
        Me.HowMuchToolStripMenuItem.ForeColor = System.Drawing.Color.Sienna
        Me.HowMuchToolStripMenuItem.Name = "HowMuchToolStripMenuItem"
        Me.HowMuchToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.HowMuchToolStripMenuItem.Text = "How many?"
        Me.HowMuchToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tstxtHowMuch
        '
        Me.tstxtHowMuch.Name = "tstxtHowMuch"
        Me.tstxtHowMuch.Size = New System.Drawing.Size(100, 23)
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.ForeColor = System.Drawing.Color.Sienna
        Me.AdvancedToolStripMenuItem.Image = CType(resources.GetObject("AdvancedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AdvancedToolStripMenuItem.Text = "Advanced Add Row"
        '
        'tsddbRemoveRow
        '
        Me.tsddbRemoveRow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveRowsToolStripMenuItem, Me.RemoveAllSelectedRowsToolStripMenuItem, Me.AdvancedToolStripMenuItem1})
        Me.tsddbRemoveRow.Image = CType(resources.GetObject("tsddbRemoveRow.Image"), System.Drawing.Image)
        Me.tsddbRemoveRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsddbRemoveRow.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbRemoveRow.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsddbRemoveRow.Name = "tsddbRemoveRow"
        Me.tsddbRemoveRow.Size = New System.Drawing.Size(63, 41)
        Me.tsddbRemoveRow.Text = "Remove"
        Me.tsddbRemoveRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsddbRemoveRow.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'RemoveRowsToolStripMenuItem
        '
        Me.RemoveRowsToolStripMenuItem.ForeColor = System.Drawing.Color.Sienna
        Me.RemoveRowsToolStripMenuItem.Image = CType(resources.GetObject("RemoveRowsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveRowsToolStripMenuItem.Name = "RemoveRowsToolStripMenuItem"
        Me.RemoveRowsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.RemoveRowsToolStripMenuItem.Text = "Remove only selected row"
        '
        'RemoveAllSelectedRowsToolStripMenuItem
        '
        Me.RemoveAllSelectedRowsToolStripMenuItem.ForeColor = System.Drawing.Color.Sienna
        Me.RemoveAllSelectedRowsToolStripMenuItem.Name = "RemoveAllSelectedRowsToolStripMenuItem"
        Me.RemoveAllSelectedRowsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.RemoveAllSelectedRowsToolStripMenuItem.Text = "Remove all selected rows"
        '
        'AdvancedToolStripMenuItem1
        '
        Me.AdvancedToolStripMenuItem1.ForeColor = System.Drawing.Color.Sienna
        Me.AdvancedToolStripMenuItem1.Image = CType(resources.GetObject("AdvancedToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AdvancedToolStripMenuItem1.Name = "AdvancedToolStripMenuItem1"
        Me.AdvancedToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.AdvancedToolStripMenuItem1.Text = "Advanced Remove Row"
        '
        'btnRowVisible
        '
        Me.btnRowVisible.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRowVisible.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnRowVisible.FlatAppearance.BorderSize = 2
        Me.btnRowVisible.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRowVisible.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRowVisible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRowVisible.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRowVisible.Image = CType(resources.GetObject("btnRowVisible.Image"), System.Drawing.Image)
        Me.btnRowVisible.Location = New System.Drawing.Point(3, 4)
        Me.btnRowVisible.Name = "btnRowVisible"
        Me.btnRowVisible.Size = New System.Drawing.Size(45, 58)
        Me.btnRowVisible.TabIndex = 203
        Me.btnRowVisible.Text = "Show/Hide"
        Me.btnRowVisible.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRowVisible.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(81, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 12)
        Me.Label17.TabIndex = 92
        Me.Label17.Text = "Rows"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.btnColHeaderVisible)
        Me.Panel19.Controls.Add(Me.btnFormatNull)
        Me.Panel19.Controls.Add(Me.btnAutoSizeColumns)
        Me.Panel19.Controls.Add(Me.btnNameColumn)
        Me.Panel19.Controls.Add(Me.btnNumericColumn)
        Me.Panel19.Controls.Add(Me.Label1)
        Me.Panel19.Controls.Add(Me.btnFilterMain)
        Me.Panel19.Location = New System.Drawing.Point(498, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(255, 81)
        Me.Panel19.TabIndex = 200
        '
        'btnColHeaderVisible
        '
        Me.btnColHeaderVisible.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColHeaderVisible.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnColHeaderVisible.FlatAppearance.BorderSize = 2
    End Sub

End Class
