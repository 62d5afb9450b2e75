Partial Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectionPanel))
        Me.btnRemoveDuplicates.Size = New System.Drawing.Size(59, 49)
        Me.btnRemoveDuplicates.TabIndex = 202
        Me.btnRemoveDuplicates.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRemoveDuplicates.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(37, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 12)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "Search for Duplicates" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCalculation
        '
        Me.pnlCalculation.BackColor = System.Drawing.Color.White
        Me.pnlCalculation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCalculation.Controls.Add(Me.btnCalculation)
        Me.pnlCalculation.Controls.Add(Me.Label20)
        Me.pnlCalculation.Location = New System.Drawing.Point(3, 3)
        Me.pnlCalculation.Name = "pnlCalculation"
        Me.pnlCalculation.Size = New System.Drawing.Size(82, 77)
        Me.pnlCalculation.TabIndex = 177
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(14, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 12)
        Me.Label20.TabIndex = 92
        Me.Label20.Text = "Calculation"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabTableLayout
        '
        Me.TabTableLayout.BackColor = System.Drawing.Color.White
        Me.TabTableLayout.Controls.Add(Me.Panel33)
        Me.TabTableLayout.Controls.Add(Me.Panel31)
        Me.TabTableLayout.Controls.Add(Me.Panel3)
        Me.TabTableLayout.Controls.Add(Me.Panel10)
        Me.TabTableLayout.Controls.Add(Me.Panel15)
        Me.TabTableLayout.Controls.Add(Me.Panel22)
        Me.TabTableLayout.Controls.Add(Me.Panel21)
        Me.TabTableLayout.Location = New System.Drawing.Point(4, 22)
        Me.TabTableLayout.Name = "TabTableLayout"
        Me.TabTableLayout.Size = New System.Drawing.Size(1133, 90)
        Me.TabTableLayout.TabIndex = 5
        Me.TabTableLayout.Text = "Table Layout"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label30)
        Me.Panel33.Controls.Add(Me.btnProxySet)
        Me.Panel33.Location = New System.Drawing.Point(658, 4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(87, 76)
        Me.Panel33.TabIndex = 195
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(9, 57)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(66, 12)
        Me.Label30.TabIndex = 193
        Me.Label30.Text = "Proxy  settings"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnProxySet
        '
        Me.btnProxySet.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnProxySet.FlatAppearance.BorderSize = 2
        Me.btnProxySet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnProxySet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnProxySet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProxySet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProxySet.Image = CType(resources.GetObject("btnProxySet.Image"), System.Drawing.Image)
        Me.btnProxySet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProxySet.Location = New System.Drawing.Point(14, 7)
        Me.btnProxySet.Name = "btnProxySet"
        Me.btnProxySet.Size = New System.Drawing.Size(55, 45)
        Me.btnProxySet.TabIndex = 192
        Me.btnProxySet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnProxySet.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label6)
        Me.Panel31.Controls.Add(Me.btnAutoSaving)
        Me.Panel31.Location = New System.Drawing.Point(571, 4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(87, 76)
        Me.Panel31.TabIndex = 194
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(16, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 12)
        Me.Label6.TabIndex = 193
        Me.Label6.Text = "Auto-Save"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAutoSaving
        '
        Me.btnAutoSaving.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAutoSaving.FlatAppearance.BorderSize = 2
        Me.btnAutoSaving.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAutoSaving.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAutoSaving.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoSaving.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoSaving.Image = CType(resources.GetObject("btnAutoSaving.Image"), System.Drawing.Image)
        Me.btnAutoSaving.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoSaving.Location = New System.Drawing.Point(13, 7)
        Me.btnAutoSaving.Name = "btnAutoSaving"
        Me.btnAutoSaving.Size = New System.Drawing.Size(59, 45)
        Me.btnAutoSaving.TabIndex = 192
        Me.btnAutoSaving.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAutoSaving.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnShowColumn)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Location = New System.Drawing.Point(465, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(106, 76)
        Me.Panel3.TabIndex = 192
        '
        'btnShowColumn
        '
        Me.btnShowColumn.BackColor = System.Drawing.Color.White
        Me.btnShowColumn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowColumn.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnShowColumn.FlatAppearance.BorderSize = 2
        Me.btnShowColumn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowColumn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowColumn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowColumn.Image = CType(resources.GetObject("btnShowColumn.Image"), System.Drawing.Image)
        Me.btnShowColumn.Location = New System.Drawing.Point(25, 7)
        Me.btnShowColumn.Name = "btnShowColumn"
        Me.btnShowColumn.Size = New System.Drawing.Size(60, 45)
        Me.btnShowColumn.TabIndex = 96
        Me.btnShowColumn.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(11, 59)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 12)
        Me.Label28.TabIndex = 95
        Me.Label28.Text = "Show/Hide Column"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Controls.Add(Me.tbZoom)
        Me.Panel10.Controls.Add(Me.lblPercentZoom)
        Me.Panel10.Location = New System.Drawing.Point(307, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(158, 76)
        Me.Panel10.TabIndex = 190
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(63, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Zoom"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPercentZoom
        '
        Me.lblPercentZoom.AutoSize = True
        Me.lblPercentZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentZoom.Location = New System.Drawing.Point(127, 25)
        Me.lblPercentZoom.Name = "lblPercentZoom"
        Me.lblPercentZoom.Size = New System.Drawing.Size(18, 13)
        Me.lblPercentZoom.TabIndex = 189
        Me.lblPercentZoom.Text = " %"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Controls.Add(Me.btnCustomSearch)
        Me.Panel15.Location = New System.Drawing.Point(221, 4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(86, 76)
        Me.Panel15.TabIndex = 96
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(5, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 12)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "Custom search"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCustomSearch
        '
        Me.btnCustomSearch.BackColor = System.Drawing.Color.White
        Me.btnCustomSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCustomSearch.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnCustomSearch.FlatAppearance.BorderSize = 2
        Me.btnCustomSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCustomSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCustomSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomSearch.Image = CType(resources.GetObject("btnCustomSearch.Image"), System.Drawing.Image)
        Me.btnCustomSearch.Location = New System.Drawing.Point(14, 6)
        Me.btnCustomSearch.Name = "btnCustomSearch"
        Me.btnCustomSearch.Size = New System.Drawing.Size(56, 44)
        Me.btnCustomSearch.TabIndex = 76
        Me.btnCustomSearch.UseVisualStyleBackColor = False
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.btnCustomParameter)
        Me.Panel22.Controls.Add(Me.Label25)
        Me.Panel22.Location = New System.Drawing.Point(121, 4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(100, 76)
        Me.Panel22.TabIndex = 75
        '
        'btnCustomParameter
        '
        Me.btnCustomParameter.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnCustomParameter.FlatAppearance.BorderSize = 2
        Me.btnCustomParameter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCustomParameter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCustomParameter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomParameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomParameter.Image = CType(resources.GetObject("btnCustomParameter.Image"), System.Drawing.Image)
        Me.btnCustomParameter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCustomParameter.Location = New System.Drawing.Point(20, 6)
        Me.btnCustomParameter.Name = "btnCustomParameter"
        Me.btnCustomParameter.Size = New System.Drawing.Size(58, 45)
        Me.btnCustomParameter.TabIndex = 195
        Me.btnCustomParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCustomParameter.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(29, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 12)
        Me.Label25.TabIndex = 95
        Me.Label25.Text = "Format"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label24)
        Me.Panel21.Controls.Add(Me.StatusStrip6)
        Me.Panel21.Location = New System.Drawing.Point(7, 4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(114, 76)
        Me.Panel21.TabIndex = 74
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(14, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 12)
        Me.Label24.TabIndex = 94
        Me.Label24.Text = "Temporary Style"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip6
        '
        Me.StatusStrip6.AutoSize = False
        Me.StatusStrip6.BackColor = System.Drawing.Color.White
        Me.StatusStrip6.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripDropDownButton9, Me.ToolStripSplitButton1})
        Me.StatusStrip6.Location = New System.Drawing.Point(4, 9)
        Me.StatusStrip6.Name = "StatusStrip6"
        Me.StatusStrip6.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip6.Size = New System.Drawing.Size(113, 42)
        Me.StatusStrip6.SizingGrip = False
        Me.StatusStrip6.TabIndex = 73
        Me.StatusStrip6.Text = "StatusStrip6"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(0, 37)
        '
        'ToolStripDropDownButton9
        '
        Me.ToolStripDropDownButton9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem12})
        Me.ToolStripDropDownButton9.Image = CType(resources.GetObject("ToolStripDropDownButton9.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripDropDownButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton9.Name = "ToolStripDropDownButton9"
        Me.ToolStripDropDownButton9.Size = New System.Drawing.Size(44, 40)
        Me.ToolStripDropDownButton9.Text = "Font"
        Me.ToolStripDropDownButton9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripDropDownButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem7.Text = "Word cell font"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem12.Text = "Word row font"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.BackColor = System.Drawing.Color.White
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackcolorCellToolStripMenuItem, Me.BackcolorRowToolStripMenuItem, Me.ToolStripSeparator37, Me.BackcolorRowToolStripMenuItem2, Me.WordColorRowToolStripMenuItem, Me.ToolStripSeparator36, Me.BackcolorGridToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(52, 40)
        Me.ToolStripSplitButton1.Text = "Color"
        Me.ToolStripSplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BackcolorCellToolStripMenuItem
        '
        Me.BackcolorCellToolStripMenuItem.Image = CType(resources.GetObject("BackcolorCellToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackcolorCellToolStripMenuItem.Name = "BackcolorCellToolStripMenuItem"
        Me.BackcolorCellToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.BackcolorCellToolStripMenuItem.Text = "Backcolor cell"
        '
        'BackcolorRowToolStripMenuItem
        '
        Me.BackcolorRowToolStripMenuItem.Image = CType(resources.GetObject("BackcolorRowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackcolorRowToolStripMenuItem.Name = "BackcolorRowToolStripMenuItem"
        Me.BackcolorRowToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.BackcolorRowToolStripMenuItem.Text = "Word color cell"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(153, 6)
        '
        'BackcolorRowToolStripMenuItem2
        '
        Me.BackcolorRowToolStripMenuItem2.Image = CType(resources.GetObject("BackcolorRowToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.BackcolorRowToolStripMenuItem2.Name = "BackcolorRowToolStripMenuItem2"
        Me.BackcolorRowToolStripMenuItem2.Size = New System.Drawing.Size(156, 22)
        Me.BackcolorRowToolStripMenuItem2.Text = "0"
        '
        'WordColorRowToolStripMenuItem
        '
        Me.WordColorRowToolStripMenuItem.Image = CType(resources.GetObject("WordColorRowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WordColorRowToolStripMenuItem.Name = "WordColorRowToolStripMenuItem"
        Me.WordColorRowToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.WordColorRowToolStripMenuItem.Text = "Word color row"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(153, 6)
        '
        'BackcolorGridToolStripMenuItem
        '
        Me.BackcolorGridToolStripMenuItem.Image = CType(resources.GetObject("BackcolorGridToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackcolorGridToolStripMenuItem.Name = "BackcolorGridToolStripMenuItem"
        Me.BackcolorGridToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.BackcolorGridToolStripMenuItem.Text = "Backcolor grid"
        '
        'TabHelp
        '
        Me.TabHelp.BackColor = System.Drawing.Color.White
        Me.TabHelp.Controls.Add(Me.Panel20)
        Me.TabHelp.Controls.Add(Me.Label27)
        Me.TabHelp.Controls.Add(Me.Panel27)
        Me.TabHelp.Controls.Add(Me.Panel25)
        Me.TabHelp.Controls.Add(Me.Panel23)
        Me.TabHelp.Location = New System.Drawing.Point(4, 22)
        Me.TabHelp.Name = "TabHelp"
        Me.TabHelp.Size = New System.Drawing.Size(1133, 90)
        Me.TabHelp.TabIndex = 6
        Me.TabHelp.Text = "Help"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.btnAbout)
        Me.Panel20.Controls.Add(Me.Panel28)
        Me.Panel20.Location = New System.Drawing.Point(195, 3)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(95, 77)
        Me.Panel20.TabIndex = 27
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.White
        Me.btnAbout.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAbout.FlatAppearance.BorderSize = 2
        Me.btnAbout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAbout.ForeColor = System.Drawing.Color.Black
        Me.btnAbout.Image = CType(resources.GetObject("btnAbout.Image"), System.Drawing.Image)
        Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAbout.Location = New System.Drawing.Point(15, 8)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(64, 61)
        Me.btnAbout.TabIndex = 3
        Me.btnAbout.Text = "About"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAbout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAbout.UseVisualStyleBackColor = False
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Location = New System.Drawing.Point(145, -1)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(143, 69)
        Me.Panel28.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Label27.ForeColor = System.Drawing.Color.Sienna
        Me.Label27.Location = New System.Drawing.Point(976, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(151, 33)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "ELRANEX SQL for PostgreSQL v7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "           Update 2"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.LinkLabel3)
        Me.Panel27.Controls.Add(Me.PictureBox1)
        Me.Panel27.Controls.Add(Me.LinkLabel2)
        Me.Panel27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Panel27.Location = New System.Drawing.Point(290, 3)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(229, 77)
        Me.Panel27.TabIndex = 23
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkColor = System.Drawing.Color.SaddleBrown
        Me.LinkLabel3.Location = New System.Drawing.Point(81, 42)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(73, 15)
        Me.LinkLabel3.TabIndex = 22
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Know more!"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.SaddleBrown
        Me.LinkLabel2.Location = New System.Drawing.Point(79, 18)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(141, 15)
        Me.LinkLabel2.TabIndex = 20
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Activate the product now!"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.btnFeedback)
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Location = New System.Drawing.Point(100, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(95, 77)
        Me.Panel25.TabIndex = 1
        '
        'btnFeedback
        '
        Me.btnFeedback.BackColor = System.Drawing.Color.White
        Me.btnFeedback.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFeedback.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnFeedback.FlatAppearance.BorderSize = 2
        Me.btnFeedback.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFeedback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFeedback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFeedback.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFeedback.ForeColor = System.Drawing.Color.Black
        Me.btnFeedback.Image = CType(resources.GetObject("btnFeedback.Image"), System.Drawing.Image)
        Me.btnFeedback.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFeedback.Location = New System.Drawing.Point(11, 8)
        Me.btnFeedback.Name = "btnFeedback"
        Me.btnFeedback.Size = New System.Drawing.Size(68, 61)
        Me.btnFeedback.TabIndex = 3
        Me.btnFeedback.Text = "Feedback"
        Me.btnFeedback.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFeedback.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnFeedback.UseVisualStyleBackColor = False
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Location = New System.Drawing.Point(145, -1)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(143, 69)
        Me.Panel26.TabIndex = 1
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.btnELearning)
        Me.Panel23.Controls.Add(Me.Panel24)
        Me.Panel23.Location = New System.Drawing.Point(3, 3)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(97, 77)
        Me.Panel23.TabIndex = 0
        '
        'btnELearning
        '
        Me.btnELearning.BackColor = System.Drawing.Color.White
        Me.btnELearning.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnELearning.FlatAppearance.BorderSize = 2
        Me.btnELearning.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnELearning.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnELearning.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnELearning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnELearning.ForeColor = System.Drawing.Color.Black
        Me.btnELearning.Image = CType(resources.GetObject("btnELearning.Image"), System.Drawing.Image)
        Me.btnELearning.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnELearning.Location = New System.Drawing.Point(14, 8)
        Me.btnELearning.Name = "btnELearning"
        Me.btnELearning.Size = New System.Drawing.Size(66, 61)
        Me.btnELearning.TabIndex = 2
        Me.btnELearning.Text = "E-help"
        Me.btnELearning.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnELearning.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnELearning.UseVisualStyleBackColor = False
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Location = New System.Drawing.Point(145, -1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(143, 69)
        Me.Panel24.TabIndex = 1
        '
        'txthidetable
        '
        Me.txthidetable.Location = New System.Drawing.Point(621, 599)
        Me.txthidetable.Name = "txthidetable"
        Me.txthidetable.Size = New System.Drawing.Size(33, 20)
        Me.txthidetable.TabIndex = 208
        '
        'lblCurrentDB
        '
        Me.lblCurrentDB.AutoSize = True
        Me.lblCurrentDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCurrentDB.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentDB.Location = New System.Drawing.Point(8, 149)
        Me.lblCurrentDB.Name = "lblCurrentDB"
        Me.lblCurrentDB.Size = New System.Drawing.Size(90, 13)
        Me.lblCurrentDB.TabIndex = 205
        Me.lblCurrentDB.Text = "Current schema : "
        '
        'txthideSchema
        '
        Me.txthideSchema.Location = New System.Drawing.Point(755, 596)
        Me.txthideSchema.Name = "txthideSchema"
        Me.txthideSchema.Size = New System.Drawing.Size(38, 20)
        Me.txthideSchema.TabIndex = 175
        '
        'txthidecustom
        '
        Me.txthidecustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txthidecustom.Location = New System.Drawing.Point(443, 594)
        Me.txthidecustom.Name = "txthidecustom"
        Me.txthidecustom.Size = New System.Drawing.Size(35, 20)
        Me.txthidecustom.TabIndex = 197
        '
        'txttableshow
        '
        Me.txttableshow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txttableshow.Location = New System.Drawing.Point(86, 169)
        Me.txttableshow.Name = "txttableshow"
        Me.txttableshow.ReadOnly = True
        Me.txttableshow.Size = New System.Drawing.Size(151, 20)
        Me.txttableshow.TabIndex = 202
        '
        'pnlAreaInput
        '
        Me.pnlAreaInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAreaInput.BackColor = System.Drawing.Color.Sienna
        Me.pnlAreaInput.Controls.Add(Me.btnWebWord)
        Me.pnlAreaInput.Controls.Add(Me.btnSearchWord)
        Me.pnlAreaInput.Controls.Add(Me.btnClearAllWord)
        Me.pnlAreaInput.Controls.Add(Me.txtSearchWord)
        Me.pnlAreaInput.Controls.Add(Me.btnStop)
        Me.pnlAreaInput.Controls.Add(Me.btnForward)
        Me.pnlAreaInput.Controls.Add(Me.pnlAreaInputSmall)
        Me.pnlAreaInput.Controls.Add(Me.ProgressBar1)
        Me.pnlAreaInput.Location = New System.Drawing.Point(245, 146)
        Me.pnlAreaInput.Name = "pnlAreaInput"
        Me.pnlAreaInput.Size = New System.Drawing.Size(904, 40)
        Me.pnlAreaInput.TabIndex = 195
        '
        'btnWebWord
        '
        Me.btnWebWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebWord.BackColor = System.Drawing.Color.White
        Me.btnWebWord.FlatAppearance.BorderSize = 0
        Me.btnWebWord.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnWebWord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWebWord.Image = CType(resources.GetObject("btnWebWord.Image"), System.Drawing.Image)
        Me.btnWebWord.Location = New System.Drawing.Point(873, 10)
        Me.btnWebWord.Name = "btnWebWord"
        Me.btnWebWord.Size = New System.Drawing.Size(22, 17)
        Me.btnWebWord.TabIndex = 227
        Me.btnWebWord.UseVisualStyleBackColor = False
        '
        'btnSearchWord
        '
        Me.btnSearchWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchWord.BackColor = System.Drawing.Color.White
        Me.btnSearchWord.FlatAppearance.BorderSize = 0
        Me.btnSearchWord.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSearchWord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchWord.Image = CType(resources.GetObject("btnSearchWord.Image"), System.Drawing.Image)
        Me.btnSearchWord.Location = New System.Drawing.Point(873, 10)
        Me.btnSearchWord.Name = "btnSearchWord"
        Me.btnSearchWord.Size = New System.Drawing.Size(22, 17)
        Me.btnSearchWord.TabIndex = 226
        Me.btnSearchWord.UseVisualStyleBackColor = False
        '
        'btnClearAllWord
        '
        Me.btnClearAllWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearAllWord.BackColor = System.Drawing.Color.White
        Me.btnClearAllWord.FlatAppearance.BorderSize = 0
        Me.btnClearAllWord.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnClearAllWord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearAllWord.Image = CType(resources.GetObject("btnClearAllWord.Image"), System.Drawing.Image)
        Me.btnClearAllWord.Location = New System.Drawing.Point(870, 9)
        Me.btnClearAllWord.Name = "btnClearAllWord"
        Me.btnClearAllWord.Size = New System.Drawing.Size(22, 17)
        Me.btnClearAllWord.TabIndex = 226
        Me.btnClearAllWord.UseVisualStyleBackColor = False
        '
        'txtSearchWord
        '
        Me.txtSearchWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchWord.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtSearchWord.Location = New System.Drawing.Point(687, 8)
        Me.txtSearchWord.Name = "txtSearchWord"
        Me.txtSearchWord.Size = New System.Drawing.Size(208, 20)
        Me.txtSearchWord.TabIndex = 226
        Me.txtSearchWord.Text = "Search for words"
        '
        'pnlAreaInputSmall
        '
        Me.pnlAreaInputSmall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAreaInputSmall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlAreaInputSmall.Controls.Add(Me.btnCollapseArea)
        Me.pnlAreaInputSmall.Controls.Add(Me.btnExpandArea)
        Me.pnlAreaInputSmall.Controls.Add(Me.StatusStrip2)
        Me.pnlAreaInputSmall.Controls.Add(Me.txtColRow)
        Me.pnlAreaInputSmall.Controls.Add(Me.btnHome)
        Me.pnlAreaInputSmall.Controls.Add(Me.txtCellContent)
        Me.pnlAreaInputSmall.Controls.Add(Me.btnBack)
        Me.pnlAreaInputSmall.Controls.Add(Me.btnRefresh)
        Me.pnlAreaInputSmall.Location = New System.Drawing.Point(3, 1)
        Me.pnlAreaInputSmall.Name = "pnlAreaInputSmall"
        Me.pnlAreaInputSmall.Size = New System.Drawing.Size(623, 36)
        Me.pnlAreaInputSmall.TabIndex = 176
        '
        'btnCollapseArea
        '
        Me.btnCollapseArea.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCollapseArea.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCollapseArea.Image = CType(resources.GetObject("btnCollapseArea.Image"), System.Drawing.Image)
        Me.btnCollapseArea.Location = New System.Drawing.Point(598, 7)
        Me.btnCollapseArea.Name = "btnCollapseArea"
        Me.btnCollapseArea.Size = New System.Drawing.Size(22, 18)
        Me.btnCollapseArea.TabIndex = 183
        Me.btnCollapseArea.UseVisualStyleBackColor = True
        '
        'btnExpandArea
        '
        Me.btnExpandArea.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnExpandArea.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExpandArea.Image = CType(resources.GetObject("btnExpandArea.Image"), System.Drawing.Image)
        Me.btnExpandArea.Location = New System.Drawing.Point(598, 6)
        Me.btnExpandArea.Name = "btnExpandArea"
        Me.btnExpandArea.Size = New System.Drawing.Size(22, 18)
        Me.btnExpandArea.TabIndex = 181
        Me.btnExpandArea.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.AutoSize = False
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2})
        Me.StatusStrip2.Location = New System.Drawing.Point(61, 7)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(35, 21)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 112
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.BackColor = System.Drawing.Color.White
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExtToolStripMenuItem, Me.FindReplaceToolStripMenuItem1})
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(32, 19)
        '
        'ExtToolStripMenuItem
        '
        Me.ExtToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.ExtToolStripMenuItem.Image = CType(resources.GetObject("ExtToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExtToolStripMenuItem.Name = "ExtToolStripMenuItem"
        Me.ExtToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ExtToolStripMenuItem.Text = "Expand/Collapse Input Area"
        '
        'FindReplaceToolStripMenuItem1
        '
        Me.FindReplaceToolStripMenuItem1.BackColor = System.Drawing.Color.White
        Me.FindReplaceToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("FindReplaceToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.FindReplaceToolStripMenuItem1.Name = "FindReplaceToolStripMenuItem1"
        Me.FindReplaceToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.FindReplaceToolStripMenuItem1.Text = "Find/Replace"
        '
        'txtColRow
        '
        Me.txtColRow.BackColor = System.Drawing.Color.White
        Me.txtColRow.Enabled = False
        Me.txtColRow.Location = New System.Drawing.Point(6, 7)
        Me.txtColRow.Name = "txtColRow"
        Me.txtColRow.Size = New System.Drawing.Size(54, 20)
        Me.txtColRow.TabIndex = 111
        '
        'txtCellContent
        '
        Me.txtCellContent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCellContent.Location = New System.Drawing.Point(98, 7)
        Me.txtCellContent.Multiline = True
        Me.txtCellContent.Name = "txtCellContent"
        Me.txtCellContent.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCellContent.Size = New System.Drawing.Size(498, 20)
        Me.txtCellContent.TabIndex = 109
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 33)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(904, 6)
        Me.ProgressBar1.TabIndex = 86
        '
        'txthidedb
        '
        Me.txthidedb.Location = New System.Drawing.Point(660, 596)
        Me.txthidedb.Name = "txthidedb"
        Me.txthidedb.Size = New System.Drawing.Size(38, 20)
        Me.txthidedb.TabIndex = 194
        '
        'txthidesearch
        '
        Me.txthidesearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txthidesearch.Location = New System.Drawing.Point(484, 589)
        Me.txthidesearch.Name = "txthidesearch"
        Me.txthidesearch.Size = New System.Drawing.Size(37, 20)
        Me.txthidesearch.TabIndex = 193
        '
        'lblDatabase
        '
        Me.lblDatabase.AutoSize = True
        Me.lblDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDatabase.ForeColor = System.Drawing.Color.Black
        Me.lblDatabase.Location = New System.Drawing.Point(10, 172)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(73, 13)
        Me.lblDatabase.TabIndex = 192
        Me.lblDatabase.Text = "Current table :"
        '
        'txthidesv
        '
        Me.txthidesv.Location = New System.Drawing.Point(704, 595)
        Me.txthidesv.Name = "txthidesv"
        Me.txthidesv.Size = New System.Drawing.Size(45, 20)
        Me.txthidesv.TabIndex = 190
        '
        'txthidecnn
        '
        Me.txthidecnn.Location = New System.Drawing.Point(569, 596)
        Me.txthidecnn.Multiline = True
        Me.txthidecnn.Name = "txthidecnn"
        Me.txthidecnn.Size = New System.Drawing.Size(45, 20)
        Me.txthidecnn.TabIndex = 189
        '
        'ToolStrip8
        '
        Me.ToolStrip8.BackColor = System.Drawing.Color.White
        Me.ToolStrip8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip8.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsTablesOpen, Me.tsTablesClose})
        Me.ToolStrip8.Location = New System.Drawing.Point(3, 343)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip8.Size = New System.Drawing.Size(35, 85)
        Me.ToolStrip8.TabIndex = 224
        Me.ToolStrip8.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '
        'tsTablesOpen
        '
        ' Both keep their designed size: Mono measures their text across again when the strip lays them out.
        Me.tsTablesOpen.AutoSize = False
        Me.tsTablesOpen.AutoToolTip = True
        Me.tsTablesOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsTablesOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.tsTablesOpen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsTablesOpen.Name = "tsTablesOpen"
        Me.tsTablesOpen.Size = New System.Drawing.Size(16, 82)
        Me.tsTablesOpen.Text = "Expand >"
        Me.tsTablesOpen.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.tsTablesOpen.ToolTipText = "Expand spreadsheet"
        '
        'tsTablesClose
        '
        Me.tsTablesClose.AutoSize = False
        Me.tsTablesClose.AutoToolTip = True
        Me.tsTablesClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsTablesClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsTablesClose.DoubleClickEnabled = True
        Me.tsTablesClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsTablesClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsTablesClose.Name = "tsTablesClose"
        Me.tsTablesClose.Size = New System.Drawing.Size(16, 82)
        Me.tsTablesClose.Text = "Collapse <"
        Me.tsTablesClose.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.tsTablesClose.ToolTipText = "Collapse spreadsheet"
        '
        'cboSelectdb
        '
        Me.cboSelectdb.DropDownWidth = 120
        Me.cboSelectdb.FormattingEnabled = True
        Me.cboSelectdb.Location = New System.Drawing.Point(101, 145)
        Me.cboSelectdb.Name = "cboSelectdb"
        Me.cboSelectdb.Size = New System.Drawing.Size(136, 21)
        Me.cboSelectdb.TabIndex = 202
        '
        'cmsColumnHeader
        '
        Me.cmsColumnHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilterToolStripMenuItem, Me.ClearAllSortToolStripMenuItem, Me.ToolStripSeparator3, Me.GetColumnNumberToolStripMenuItem, Me.SwapFirstColumnWithLastToolStripMenuItem, Me.ShowHideColumnToolStripMenuItem1, Me.SortColumnToolStripMenuItem})
        Me.cmsColumnHeader.Name = "ContextMenuStrip1"
        Me.cmsColumnHeader.Size = New System.Drawing.Size(180, 164)
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.Image = CType(resources.GetObject("FilterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.FilterToolStripMenuItem.Text = "Clear Filter"
        '
        'ClearAllSortToolStripMenuItem
        '
        Me.ClearAllSortToolStripMenuItem.Image = CType(resources.GetObject("ClearAllSortToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClearAllSortToolStripMenuItem.Name = "ClearAllSortToolStripMenuItem"
        Me.ClearAllSortToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ClearAllSortToolStripMenuItem.Text = "Clear All Sort"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(176, 6)
        '
        'GetColumnNumberToolStripMenuItem
        '
        Me.GetColumnNumberToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColumnNumberToolStripMenuItem, Me.ColumnNameToolStripMenuItem})
        Me.GetColumnNumberToolStripMenuItem.Image = CType(resources.GetObject("GetColumnNumberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GetColumnNumberToolStripMenuItem.Name = "GetColumnNumberToolStripMenuItem"
        Me.GetColumnNumberToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.GetColumnNumberToolStripMenuItem.Text = "Format Number"
        '
        'ColumnNumberToolStripMenuItem
        '
        Me.ColumnNumberToolStripMenuItem.Image = CType(resources.GetObject("ColumnNumberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ColumnNumberToolStripMenuItem.Name = "ColumnNumberToolStripMenuItem"
        Me.ColumnNumberToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ColumnNumberToolStripMenuItem.Text = "Column number"
        '
        'ColumnNameToolStripMenuItem
        '
        Me.ColumnNameToolStripMenuItem.Name = "ColumnNameToolStripMenuItem"
        Me.ColumnNameToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ColumnNameToolStripMenuItem.Text = "Column Name"
        '
        'SwapFirstColumnWithLastToolStripMenuItem
        '
        Me.SwapFirstColumnWithLastToolStripMenuItem.Name = "SwapFirstColumnWithLastToolStripMenuItem"
        Me.SwapFirstColumnWithLastToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SwapFirstColumnWithLastToolStripMenuItem.Text = "Swap Columns"
        '
        'ShowHideColumnToolStripMenuItem1
        '
        Me.ShowHideColumnToolStripMenuItem1.Image = CType(resources.GetObject("ShowHideColumnToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ShowHideColumnToolStripMenuItem1.Name = "ShowHideColumnToolStripMenuItem1"
        Me.ShowHideColumnToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.ShowHideColumnToolStripMenuItem1.Text = "Show/Hide Column"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label23.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label23.Location = New System.Drawing.Point(937, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 13)
        Me.Label23.TabIndex = 227
        '
        'spc1
        '
        Me.spc1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spc1.Location = New System.Drawing.Point(20, 192)
        Me.spc1.Name = "spc1"
        '
        'spc1.Panel1
        '
        Me.spc1.Panel1.BackColor = System.Drawing.Color.White
        Me.spc1.Panel1.Controls.Add(Me.TCTreev)
        Me.spc1.Panel1.Controls.Add(Me.ToolStrip1)
        Me.spc1.Panel1.Controls.Add(Me.pnlSearchTree)
        Me.spc1.Panel1MinSize = 125
        '
        'spc1.Panel2
        '
        Me.spc1.Panel2.BackColor = System.Drawing.Color.White
    End Sub
End Class
