Partial Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectionPanel))
        Me.btnColHeaderVisible.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnColHeaderVisible.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnColHeaderVisible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColHeaderVisible.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColHeaderVisible.Image = CType(resources.GetObject("btnColHeaderVisible.Image"), System.Drawing.Image)
        Me.btnColHeaderVisible.Location = New System.Drawing.Point(195, 4)
        Me.btnColHeaderVisible.Name = "btnColHeaderVisible"
        Me.btnColHeaderVisible.Size = New System.Drawing.Size(45, 57)
        Me.btnColHeaderVisible.TabIndex = 211
        Me.btnColHeaderVisible.Text = "Show/Hide"
        Me.btnColHeaderVisible.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnColHeaderVisible.UseVisualStyleBackColor = True
        '
        'btnFormatNull
        '
        Me.btnFormatNull.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFormatNull.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnFormatNull.FlatAppearance.BorderSize = 2
        Me.btnFormatNull.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFormatNull.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFormatNull.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFormatNull.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFormatNull.Image = CType(resources.GetObject("btnFormatNull.Image"), System.Drawing.Image)
        Me.btnFormatNull.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFormatNull.Location = New System.Drawing.Point(116, 35)
        Me.btnFormatNull.Name = "btnFormatNull"
        Me.btnFormatNull.Size = New System.Drawing.Size(73, 26)
        Me.btnFormatNull.TabIndex = 209
        Me.btnFormatNull.Text = "Empty"
        Me.btnFormatNull.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFormatNull.UseVisualStyleBackColor = True
        '
        'btnAutoSizeColumns
        '
        Me.btnAutoSizeColumns.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAutoSizeColumns.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAutoSizeColumns.FlatAppearance.BorderSize = 2
        Me.btnAutoSizeColumns.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAutoSizeColumns.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAutoSizeColumns.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoSizeColumns.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoSizeColumns.Image = CType(resources.GetObject("btnAutoSizeColumns.Image"), System.Drawing.Image)
        Me.btnAutoSizeColumns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoSizeColumns.Location = New System.Drawing.Point(115, 4)
        Me.btnAutoSizeColumns.Name = "btnAutoSizeColumns"
        Me.btnAutoSizeColumns.Size = New System.Drawing.Size(74, 29)
        Me.btnAutoSizeColumns.TabIndex = 208
        Me.btnAutoSizeColumns.Text = "Resize"
        Me.btnAutoSizeColumns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAutoSizeColumns.UseVisualStyleBackColor = True
        '
        'btnNameColumn
        '
        Me.btnNameColumn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNameColumn.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNameColumn.FlatAppearance.BorderSize = 2
        Me.btnNameColumn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNameColumn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNameColumn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNameColumn.Image = CType(resources.GetObject("btnNameColumn.Image"), System.Drawing.Image)
        Me.btnNameColumn.Location = New System.Drawing.Point(64, 34)
        Me.btnNameColumn.Name = "btnNameColumn"
        Me.btnNameColumn.Size = New System.Drawing.Size(46, 27)
        Me.btnNameColumn.TabIndex = 212
        Me.btnNameColumn.UseVisualStyleBackColor = True
        '
        'btnNumericColumn
        '
        Me.btnNumericColumn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumericColumn.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNumericColumn.FlatAppearance.BorderSize = 2
        Me.btnNumericColumn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNumericColumn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNumericColumn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNumericColumn.Image = CType(resources.GetObject("btnNumericColumn.Image"), System.Drawing.Image)
        Me.btnNumericColumn.Location = New System.Drawing.Point(64, 4)
        Me.btnNumericColumn.Name = "btnNumericColumn"
        Me.btnNumericColumn.Size = New System.Drawing.Size(46, 29)
        Me.btnNumericColumn.TabIndex = 210
        Me.btnNumericColumn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(100, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 12)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Columns"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFilterMain
        '
        Me.btnFilterMain.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnFilterMain.FlatAppearance.BorderSize = 2
        Me.btnFilterMain.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFilterMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFilterMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilterMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterMain.Image = CType(resources.GetObject("btnFilterMain.Image"), System.Drawing.Image)
        Me.btnFilterMain.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFilterMain.Location = New System.Drawing.Point(11, 5)
        Me.btnFilterMain.Name = "btnFilterMain"
        Me.btnFilterMain.Size = New System.Drawing.Size(46, 57)
        Me.btnFilterMain.TabIndex = 196
        Me.btnFilterMain.Text = "Clear"
        Me.btnFilterMain.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFilterMain.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnFilterMain.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.tsDiscard)
        Me.Panel2.Controls.Add(Me.btnTableOfChanges)
        Me.Panel2.Controls.Add(Me.btnSave1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.btnReload)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Location = New System.Drawing.Point(7, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(257, 81)
        Me.Panel2.TabIndex = 49
        '
        'tsDiscard
        '
        Me.tsDiscard.AutoSize = False
        Me.tsDiscard.BackColor = System.Drawing.Color.White
        Me.tsDiscard.Dock = System.Windows.Forms.DockStyle.None
        Me.tsDiscard.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsDiscard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsddbDiscard})
        Me.tsDiscard.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsDiscard.Location = New System.Drawing.Point(193, 5)
        Me.tsDiscard.Name = "tsDiscard"
        Me.tsDiscard.Size = New System.Drawing.Size(91, 56)
        Me.tsDiscard.Stretch = True
        Me.tsDiscard.TabIndex = 236
        Me.tsDiscard.Text = "Open"
        '
        'tsddbDiscard
        '
        Me.tsddbDiscard.BackColor = System.Drawing.Color.Transparent
        Me.tsddbDiscard.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDiscardAll, Me.ToolStripMenuItem14})
        Me.tsddbDiscard.Image = CType(resources.GetObject("tsddbDiscard.Image"), System.Drawing.Image)
        Me.tsddbDiscard.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsddbDiscard.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbDiscard.ImageTransparentColor = System.Drawing.Color.White
        Me.tsddbDiscard.Name = "tsddbDiscard"
        Me.tsddbDiscard.Size = New System.Drawing.Size(59, 53)
        Me.tsddbDiscard.Text = "Discard"
        Me.tsddbDiscard.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsddbDiscard.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsmiDiscardAll
        '
        Me.tsmiDiscardAll.BackColor = System.Drawing.Color.White
        Me.tsmiDiscardAll.ForeColor = System.Drawing.Color.Black
        Me.tsmiDiscardAll.Image = CType(resources.GetObject("tsmiDiscardAll.Image"), System.Drawing.Image)
        Me.tsmiDiscardAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDiscardAll.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tsmiDiscardAll.Name = "tsmiDiscardAll"
        Me.tsmiDiscardAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.tsmiDiscardAll.Size = New System.Drawing.Size(210, 22)
        Me.tsmiDiscardAll.Text = "Revert all changes"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRevertDeleted, Me.tsmiRevertModified, Me.RevertOnlyAddedRowsToolStripMenuItem})
        Me.ToolStripMenuItem14.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem14.Text = "Revert partially changes"
        '
        'tsmiRevertDeleted
        '
        Me.tsmiRevertDeleted.Image = CType(resources.GetObject("tsmiRevertDeleted.Image"), System.Drawing.Image)
        Me.tsmiRevertDeleted.Name = "tsmiRevertDeleted"
        Me.tsmiRevertDeleted.Size = New System.Drawing.Size(220, 22)
        Me.tsmiRevertDeleted.Text = "Revert only deleted row(s)"
        '
        'tsmiRevertModified
        '
        Me.tsmiRevertModified.Image = CType(resources.GetObject("tsmiRevertModified.Image"), System.Drawing.Image)
        Me.tsmiRevertModified.Name = "tsmiRevertModified"
        Me.tsmiRevertModified.Size = New System.Drawing.Size(220, 22)
        Me.tsmiRevertModified.Text = "Revert only modified row(s)"
        '
        'RevertOnlyAddedRowsToolStripMenuItem
        '
        Me.RevertOnlyAddedRowsToolStripMenuItem.Image = CType(resources.GetObject("RevertOnlyAddedRowsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RevertOnlyAddedRowsToolStripMenuItem.Name = "RevertOnlyAddedRowsToolStripMenuItem"
        Me.RevertOnlyAddedRowsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.RevertOnlyAddedRowsToolStripMenuItem.Text = "Revert only added row(s)"
        '
        'btnTableOfChanges
        '
        Me.btnTableOfChanges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTableOfChanges.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnTableOfChanges.FlatAppearance.BorderSize = 2
        Me.btnTableOfChanges.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTableOfChanges.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTableOfChanges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTableOfChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTableOfChanges.ForeColor = System.Drawing.Color.Black
        Me.btnTableOfChanges.Image = CType(resources.GetObject("btnTableOfChanges.Image"), System.Drawing.Image)
        Me.btnTableOfChanges.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTableOfChanges.Location = New System.Drawing.Point(64, 4)
        Me.btnTableOfChanges.Name = "btnTableOfChanges"
        Me.btnTableOfChanges.Size = New System.Drawing.Size(59, 57)
        Me.btnTableOfChanges.TabIndex = 204
        Me.btnTableOfChanges.Text = "Overview"
        Me.btnTableOfChanges.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnTableOfChanges.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnTableOfChanges.UseVisualStyleBackColor = True
        '
        'btnSave1
        '
        Me.btnSave1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnSave1.FlatAppearance.BorderSize = 2
        Me.btnSave1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSave1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSave1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave1.Image = CType(resources.GetObject("btnSave1.Image"), System.Drawing.Image)
        Me.btnSave1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave1.Location = New System.Drawing.Point(3, 4)
        Me.btnSave1.Name = "btnSave1"
        Me.btnSave1.Size = New System.Drawing.Size(57, 57)
        Me.btnSave1.TabIndex = 178
        Me.btnSave1.Text = "Save"
        Me.btnSave1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(108, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "Edition "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReload
        '
        Me.btnReload.BackColor = System.Drawing.Color.White
        Me.btnReload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReload.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnReload.FlatAppearance.BorderSize = 2
        Me.btnReload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnReload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnReload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnReload.ForeColor = System.Drawing.Color.Black
        Me.btnReload.Image = CType(resources.GetObject("btnReload.Image"), System.Drawing.Image)
        Me.btnReload.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReload.Location = New System.Drawing.Point(127, 4)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(60, 57)
        Me.btnReload.TabIndex = 46
        Me.btnReload.Text = "Reload"
        Me.btnReload.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnReload.UseVisualStyleBackColor = False
        '
        'TabManagement
        '
        Me.TabManagement.BackColor = System.Drawing.Color.White
        Me.TabManagement.Controls.Add(Me.Panel6)
        Me.TabManagement.Controls.Add(Me.Panel9)
        Me.TabManagement.Controls.Add(Me.Panel8)
        Me.TabManagement.Controls.Add(Me.Panel7)
        Me.TabManagement.Location = New System.Drawing.Point(4, 22)
        Me.TabManagement.Name = "TabManagement"
        Me.TabManagement.Size = New System.Drawing.Size(1133, 90)
        Me.TabManagement.TabIndex = 2
        Me.TabManagement.Text = "Management"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.btnOpenTSQL)
        Me.Panel6.ForeColor = System.Drawing.Color.Blue
        Me.Panel6.Location = New System.Drawing.Point(524, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(91, 81)
        Me.Panel6.TabIndex = 163
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(34, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 12)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "T-SQL"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOpenTSQL
        '
        Me.btnOpenTSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOpenTSQL.BackColor = System.Drawing.Color.White
        Me.btnOpenTSQL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenTSQL.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnOpenTSQL.FlatAppearance.BorderSize = 2
        Me.btnOpenTSQL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOpenTSQL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOpenTSQL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenTSQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenTSQL.ForeColor = System.Drawing.Color.Black
        Me.btnOpenTSQL.Image = CType(resources.GetObject("btnOpenTSQL.Image"), System.Drawing.Image)
        Me.btnOpenTSQL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOpenTSQL.Location = New System.Drawing.Point(18, 7)
        Me.btnOpenTSQL.Name = "btnOpenTSQL"
        Me.btnOpenTSQL.Size = New System.Drawing.Size(58, 55)
        Me.btnOpenTSQL.TabIndex = 160
        Me.btnOpenTSQL.Text = "Open"
        Me.btnOpenTSQL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOpenTSQL.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.btnAddUser)
        Me.Panel9.Controls.Add(Me.btnDeleteUser)
        Me.Panel9.ForeColor = System.Drawing.Color.Blue
        Me.Panel9.Location = New System.Drawing.Point(387, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(137, 81)
        Me.Panel9.TabIndex = 92
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(51, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 12)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Users"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddUser
        '
        Me.btnAddUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddUser.BackColor = System.Drawing.Color.White
        Me.btnAddUser.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAddUser.FlatAppearance.BorderSize = 2
        Me.btnAddUser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAddUser.ForeColor = System.Drawing.Color.Black
        Me.btnAddUser.Image = CType(resources.GetObject("btnAddUser.Image"), System.Drawing.Image)
        Me.btnAddUser.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAddUser.Location = New System.Drawing.Point(8, 6)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(55, 56)
        Me.btnAddUser.TabIndex = 46
        Me.btnAddUser.Text = "Add"
        Me.btnAddUser.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddUser.UseVisualStyleBackColor = False
        '
        'btnDeleteUser
        '
        Me.btnDeleteUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteUser.BackColor = System.Drawing.Color.White
        Me.btnDeleteUser.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDeleteUser.FlatAppearance.BorderSize = 2
        Me.btnDeleteUser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDeleteUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDeleteUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDeleteUser.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteUser.Image = CType(resources.GetObject("btnDeleteUser.Image"), System.Drawing.Image)
        Me.btnDeleteUser.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeleteUser.Location = New System.Drawing.Point(70, 6)
        Me.btnDeleteUser.Name = "btnDeleteUser"
        Me.btnDeleteUser.Size = New System.Drawing.Size(55, 56)
        Me.btnDeleteUser.TabIndex = 22
        Me.btnDeleteUser.Text = "Delete"
        Me.btnDeleteUser.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteUser.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btnRefreshDatabase)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.btnAddDb)
        Me.Panel8.Controls.Add(Me.btnDeleteDb)
        Me.Panel8.ForeColor = System.Drawing.Color.Blue
        Me.Panel8.Location = New System.Drawing.Point(7, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(196, 81)
        Me.Panel8.TabIndex = 91
        '
        'btnRefreshDatabase
        '
        Me.btnRefreshDatabase.BackColor = System.Drawing.Color.White
        Me.btnRefreshDatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshDatabase.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnRefreshDatabase.FlatAppearance.BorderSize = 2
        Me.btnRefreshDatabase.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRefreshDatabase.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRefreshDatabase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnRefreshDatabase.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshDatabase.Image = CType(resources.GetObject("btnRefreshDatabase.Image"), System.Drawing.Image)
        Me.btnRefreshDatabase.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRefreshDatabase.Location = New System.Drawing.Point(132, 7)
        Me.btnRefreshDatabase.Name = "btnRefreshDatabase"
        Me.btnRefreshDatabase.Size = New System.Drawing.Size(56, 55)
        Me.btnRefreshDatabase.TabIndex = 93
        Me.btnRefreshDatabase.Text = "Refresh"
        Me.btnRefreshDatabase.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRefreshDatabase.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(77, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Database"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddDb
        '
        Me.btnAddDb.BackColor = System.Drawing.Color.White
        Me.btnAddDb.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnAddDb.FlatAppearance.BorderSize = 2
        Me.btnAddDb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddDb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddDb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddDb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAddDb.ForeColor = System.Drawing.Color.Black
        Me.btnAddDb.Image = CType(resources.GetObject("btnAddDb.Image"), System.Drawing.Image)
        Me.btnAddDb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAddDb.Location = New System.Drawing.Point(10, 7)
        Me.btnAddDb.Name = "btnAddDb"
        Me.btnAddDb.Size = New System.Drawing.Size(57, 55)
        Me.btnAddDb.TabIndex = 17
        Me.btnAddDb.Text = "Add"
        Me.btnAddDb.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddDb.UseVisualStyleBackColor = False
        '
        'btnDeleteDb
        '
        Me.btnDeleteDb.BackColor = System.Drawing.Color.White
        Me.btnDeleteDb.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDeleteDb.FlatAppearance.BorderSize = 2
        Me.btnDeleteDb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDeleteDb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDeleteDb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteDb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDeleteDb.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteDb.Image = CType(resources.GetObject("btnDeleteDb.Image"), System.Drawing.Image)
        Me.btnDeleteDb.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeleteDb.Location = New System.Drawing.Point(72, 6)
        Me.btnDeleteDb.Name = "btnDeleteDb"
        Me.btnDeleteDb.Size = New System.Drawing.Size(56, 56)
        Me.btnDeleteDb.TabIndex = 18
        Me.btnDeleteDb.Text = "Delete"
        Me.btnDeleteDb.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteDb.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.btnNewTable)
        Me.Panel7.Controls.Add(Me.btnDeleteTable)
        Me.Panel7.Controls.Add(Me.btnUpdateTable)
        Me.Panel7.ForeColor = System.Drawing.Color.Blue
        Me.Panel7.Location = New System.Drawing.Point(203, 2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(184, 81)
        Me.Panel7.TabIndex = 90
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(78, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 12)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Tables"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNewTable
        '
        Me.btnNewTable.BackColor = System.Drawing.Color.White
        Me.btnNewTable.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNewTable.FlatAppearance.BorderSize = 2
        Me.btnNewTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNewTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNewTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnNewTable.ForeColor = System.Drawing.Color.Black
        Me.btnNewTable.Image = CType(resources.GetObject("btnNewTable.Image"), System.Drawing.Image)
        Me.btnNewTable.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNewTable.Location = New System.Drawing.Point(6, 7)
        Me.btnNewTable.Name = "btnNewTable"
        Me.btnNewTable.Size = New System.Drawing.Size(52, 55)
        Me.btnNewTable.TabIndex = 57
        Me.btnNewTable.Text = "Add"
        Me.btnNewTable.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNewTable.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNewTable.UseVisualStyleBackColor = False
        '
        'btnDeleteTable
        '
        Me.btnDeleteTable.BackColor = System.Drawing.Color.White
        Me.btnDeleteTable.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnDeleteTable.FlatAppearance.BorderSize = 2
        Me.btnDeleteTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDeleteTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDeleteTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDeleteTable.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteTable.Image = CType(resources.GetObject("btnDeleteTable.Image"), System.Drawing.Image)
        Me.btnDeleteTable.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeleteTable.Location = New System.Drawing.Point(61, 7)
        Me.btnDeleteTable.Name = "btnDeleteTable"
        Me.btnDeleteTable.Size = New System.Drawing.Size(55, 55)
        Me.btnDeleteTable.TabIndex = 58
        Me.btnDeleteTable.Text = "Delete"
        Me.btnDeleteTable.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteTable.UseVisualStyleBackColor = False
        '
        'btnUpdateTable
        '
        Me.btnUpdateTable.BackColor = System.Drawing.Color.White
        Me.btnUpdateTable.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnUpdateTable.FlatAppearance.BorderSize = 2
        Me.btnUpdateTable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpdateTable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpdateTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnUpdateTable.ForeColor = System.Drawing.Color.Black
        Me.btnUpdateTable.Image = CType(resources.GetObject("btnUpdateTable.Image"), System.Drawing.Image)
        Me.btnUpdateTable.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpdateTable.Location = New System.Drawing.Point(121, 7)
        Me.btnUpdateTable.Name = "btnUpdateTable"
        Me.btnUpdateTable.Size = New System.Drawing.Size(55, 55)
        Me.btnUpdateTable.TabIndex = 59
        Me.btnUpdateTable.Text = "Update"
        Me.btnUpdateTable.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdateTable.UseVisualStyleBackColor = False
        '
        'TabData
        '
        Me.TabData.BackColor = System.Drawing.Color.White
        Me.TabData.Controls.Add(Me.Panel34)
        Me.TabData.Controls.Add(Me.Panel5)
        Me.TabData.Controls.Add(Me.Panel11)
        Me.TabData.Controls.Add(Me.Panel30)
        Me.TabData.Controls.Add(Me.Panel29)
        Me.TabData.Controls.Add(Me.Panel13)
        Me.TabData.Location = New System.Drawing.Point(4, 22)
        Me.TabData.Name = "TabData"
        Me.TabData.Size = New System.Drawing.Size(1133, 90)
        Me.TabData.TabIndex = 3
        Me.TabData.Text = "Data "
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.tsVertical)
        Me.Panel34.Controls.Add(Me.btnRowInWindow)
        Me.Panel34.Controls.Add(Me.btnFloatingTable)
        Me.Panel34.Controls.Add(Me.Label44)
        Me.Panel34.Location = New System.Drawing.Point(439, 3)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(190, 77)
        Me.Panel34.TabIndex = 204
        '
        'tsVertical
        '
        Me.tsVertical.AutoSize = False
        Me.tsVertical.BackColor = System.Drawing.Color.White
        Me.tsVertical.Dock = System.Windows.Forms.DockStyle.None
        Me.tsVertical.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsVertical.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsddbVertical})
        Me.tsVertical.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsVertical.Location = New System.Drawing.Point(78, 10)
        Me.tsVertical.Name = "tsVertical"
        Me.tsVertical.Size = New System.Drawing.Size(120, 44)
        Me.tsVertical.Stretch = True
        Me.tsVertical.TabIndex = 212
        Me.tsVertical.Text = "Open"
        '
        'tsddbVertical
        '
        Me.tsddbVertical.BackColor = System.Drawing.Color.Transparent
        Me.tsddbVertical.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInConfrontedTabToolStripMenuItem, Me.InFloatingTabToolStripMenuItem1})
        Me.tsddbVertical.Image = CType(resources.GetObject("tsddbVertical.Image"), System.Drawing.Image)
        Me.tsddbVertical.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsddbVertical.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbVertical.ImageTransparentColor = System.Drawing.Color.White
        Me.tsddbVertical.Name = "tsddbVertical"
        Me.tsddbVertical.Size = New System.Drawing.Size(102, 41)
        Me.tsddbVertical.Text = "Vertical Rows"
        Me.tsddbVertical.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenInConfrontedTabToolStripMenuItem
        '
        Me.OpenInConfrontedTabToolStripMenuItem.Name = "OpenInConfrontedTabToolStripMenuItem"
        Me.OpenInConfrontedTabToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.OpenInConfrontedTabToolStripMenuItem.Text = "In confronted tab"
        '
        'InFloatingTabToolStripMenuItem1
        '
        Me.InFloatingTabToolStripMenuItem1.Name = "InFloatingTabToolStripMenuItem1"
        Me.InFloatingTabToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.InFloatingTabToolStripMenuItem1.Text = "In floating tab"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(76, 60)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 12)
        Me.Label44.TabIndex = 95
        Me.Label44.Text = "Table/Row visualization"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.btnFilter)
        Me.Panel5.Location = New System.Drawing.Point(362, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(77, 77)
        Me.Panel5.TabIndex = 198
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(6, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 12)
        Me.Label29.TabIndex = 95
        Me.Label29.Text = "Column Filter"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFilter
        '
        Me.btnFilter.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnFilter.FlatAppearance.BorderSize = 2
        Me.btnFilter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFilter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Image = CType(resources.GetObject("btnFilter.Image"), System.Drawing.Image)
        Me.btnFilter.Location = New System.Drawing.Point(8, 5)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(56, 53)
        Me.btnFilter.TabIndex = 196
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.btnBackup)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Location = New System.Drawing.Point(274, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(88, 77)
        Me.Panel11.TabIndex = 197
        '
        'btnBackup
        '
        Me.btnBackup.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnBackup.FlatAppearance.BorderSize = 2
        Me.btnBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackup.Image = CType(resources.GetObject("btnBackup.Image"), System.Drawing.Image)
        Me.btnBackup.Location = New System.Drawing.Point(14, 4)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(58, 54)
        Me.btnBackup.TabIndex = 204
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(25, 61)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 12)
        Me.Label26.TabIndex = 95
        Me.Label26.Text = "Backup"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.btnChartData)
        Me.Panel30.Controls.Add(Me.Label16)
        Me.Panel30.Location = New System.Drawing.Point(184, 3)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(90, 77)
        Me.Panel30.TabIndex = 178
        '
        'btnChartData
        '
        Me.btnChartData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChartData.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnChartData.FlatAppearance.BorderSize = 2
        Me.btnChartData.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnChartData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnChartData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChartData.Image = CType(resources.GetObject("btnChartData.Image"), System.Drawing.Image)
        Me.btnChartData.Location = New System.Drawing.Point(17, 4)
        Me.btnChartData.Name = "btnChartData"
        Me.btnChartData.Size = New System.Drawing.Size(55, 54)
        Me.btnChartData.TabIndex = 203
        Me.btnChartData.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(5, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 12)
        Me.Label16.TabIndex = 93
        Me.Label16.Text = "Data visualization"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.btnImportCSV)
        Me.Panel29.Controls.Add(Me.Label11)
        Me.Panel29.Location = New System.Drawing.Point(93, 3)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(92, 77)
        Me.Panel29.TabIndex = 115
        '
        'btnImportCSV
        '
        Me.btnImportCSV.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnImportCSV.FlatAppearance.BorderSize = 2
        Me.btnImportCSV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImportCSV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnImportCSV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportCSV.Image = CType(resources.GetObject("btnImportCSV.Image"), System.Drawing.Image)
        Me.btnImportCSV.Location = New System.Drawing.Point(17, 3)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(57, 55)
        Me.btnImportCSV.TabIndex = 181
        Me.btnImportCSV.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(19, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Import from"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.btnExportExcel)
        Me.Panel13.Controls.Add(Me.Label4)
        Me.Panel13.Location = New System.Drawing.Point(3, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(90, 77)
        Me.Panel13.TabIndex = 114
        '
        'btnExportExcel
        '
        Me.btnExportExcel.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnExportExcel.FlatAppearance.BorderSize = 2
        Me.btnExportExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExportExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExportExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExportExcel.Image = CType(resources.GetObject("btnExportExcel.Image"), System.Drawing.Image)
        Me.btnExportExcel.Location = New System.Drawing.Point(13, 3)
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Size = New System.Drawing.Size(57, 55)
        Me.btnExportExcel.TabIndex = 180
        Me.btnExportExcel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(20, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 12)
        Me.Label4.TabIndex = 113
        Me.Label4.Text = "Export to"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabOperation
        '
        Me.TabOperation.BackColor = System.Drawing.Color.White
        Me.TabOperation.Controls.Add(Me.Panel4)
        Me.TabOperation.Controls.Add(Me.pnlColumnSort)
        Me.TabOperation.Controls.Add(Me.pnlDuplicates)
        Me.TabOperation.Controls.Add(Me.pnlCalculation)
        Me.TabOperation.Location = New System.Drawing.Point(4, 22)
        Me.TabOperation.Name = "TabOperation"
        Me.TabOperation.Size = New System.Drawing.Size(1133, 90)
        Me.TabOperation.TabIndex = 4
        Me.TabOperation.Text = "Operations"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.btnFindReplace)
        Me.Panel4.Location = New System.Drawing.Point(377, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(88, 77)
        Me.Panel4.TabIndex = 205
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(12, 61)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 12)
        Me.Label22.TabIndex = 95
        Me.Label22.Text = "Find / Replace"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFindReplace
        '
        Me.btnFindReplace.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnFindReplace.FlatAppearance.BorderSize = 2
        Me.btnFindReplace.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFindReplace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFindReplace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFindReplace.Image = CType(resources.GetObject("btnFindReplace.Image"), System.Drawing.Image)
        Me.btnFindReplace.Location = New System.Drawing.Point(17, 4)
        Me.btnFindReplace.Name = "btnFindReplace"
        Me.btnFindReplace.Size = New System.Drawing.Size(56, 51)
        Me.btnFindReplace.TabIndex = 196
        Me.btnFindReplace.UseVisualStyleBackColor = True
        '
        'pnlColumnSort
        '
        Me.pnlColumnSort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlColumnSort.Controls.Add(Me.btnSortForm)
        Me.pnlColumnSort.Controls.Add(Me.Label15)
        Me.pnlColumnSort.Controls.Add(Me.btnClearSort)
        Me.pnlColumnSort.ForeColor = System.Drawing.Color.Blue
        Me.pnlColumnSort.Location = New System.Drawing.Point(247, 3)
        Me.pnlColumnSort.Name = "pnlColumnSort"
        Me.pnlColumnSort.Size = New System.Drawing.Size(130, 77)
        Me.pnlColumnSort.TabIndex = 204
        '
        'btnSortForm
        '
        Me.btnSortForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSortForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSortForm.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnSortForm.FlatAppearance.BorderSize = 2
        Me.btnSortForm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSortForm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSortForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSortForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSortForm.ForeColor = System.Drawing.Color.Black
        Me.btnSortForm.Image = CType(resources.GetObject("btnSortForm.Image"), System.Drawing.Image)
        Me.btnSortForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSortForm.Location = New System.Drawing.Point(15, 3)
        Me.btnSortForm.Name = "btnSortForm"
        Me.btnSortForm.Size = New System.Drawing.Size(99, 29)
        Me.btnSortForm.TabIndex = 201
        Me.btnSortForm.Text = "Sort Form"
        Me.btnSortForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSortForm.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(35, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 12)
        Me.Label15.TabIndex = 95
        Me.Label15.Text = "Sort Column"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearSort
        '
        Me.btnClearSort.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearSort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearSort.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnClearSort.FlatAppearance.BorderSize = 2
        Me.btnClearSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClearSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClearSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearSort.ForeColor = System.Drawing.Color.Black
        Me.btnClearSort.Image = CType(resources.GetObject("btnClearSort.Image"), System.Drawing.Image)
        Me.btnClearSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearSort.Location = New System.Drawing.Point(15, 34)
        Me.btnClearSort.Name = "btnClearSort"
        Me.btnClearSort.Size = New System.Drawing.Size(99, 29)
        Me.btnClearSort.TabIndex = 202
        Me.btnClearSort.Text = "Clear All Sort"
        Me.btnClearSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearSort.UseVisualStyleBackColor = True
        '
        'pnlDuplicates
        '
        Me.pnlDuplicates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDuplicates.Controls.Add(Me.btnTopDuplicate)
        Me.pnlDuplicates.Controls.Add(Me.btnRemoveDuplicates)
        Me.pnlDuplicates.Controls.Add(Me.Label9)
        Me.pnlDuplicates.Location = New System.Drawing.Point(85, 3)
        Me.pnlDuplicates.Name = "pnlDuplicates"
        Me.pnlDuplicates.Size = New System.Drawing.Size(162, 77)
        Me.pnlDuplicates.TabIndex = 178
        '
        'btnRemoveDuplicates
        '
        Me.btnRemoveDuplicates.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemoveDuplicates.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnRemoveDuplicates.FlatAppearance.BorderSize = 2
        Me.btnRemoveDuplicates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRemoveDuplicates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRemoveDuplicates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveDuplicates.Image = CType(resources.GetObject("btnRemoveDuplicates.Image"), System.Drawing.Image)
        Me.btnRemoveDuplicates.Location = New System.Drawing.Point(83, 6)
        Me.btnRemoveDuplicates.Name = "btnRemoveDuplicates"
    End Sub

End Class
