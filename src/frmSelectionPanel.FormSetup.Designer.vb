Partial Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectionPanel))
        '
        'RowHeightToolStripMenuItem
        '
        Me.RowHeightToolStripMenuItem.Image = CType(resources.GetObject("RowHeightToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RowHeightToolStripMenuItem.Name = "RowHeightToolStripMenuItem"
        Me.RowHeightToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.RowHeightToolStripMenuItem.Text = "Row Height"
        '
        'pnlTop
        '
        Me.pnlTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTop.Controls.Add(Me.pbSaving)
        Me.pnlTop.Controls.Add(Me.tsAlertMessage)
        Me.pnlTop.Location = New System.Drawing.Point(820, 2)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(207, 24)
        Me.pnlTop.TabIndex = 236
        '
        'pbSaving
        '
        Me.pbSaving.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbSaving.Location = New System.Drawing.Point(28, 4)
        Me.pbSaving.Name = "pbSaving"
        Me.pbSaving.Size = New System.Drawing.Size(100, 15)
        Me.pbSaving.TabIndex = 225
        '
        'tsAlertMessage
        '
        Me.tsAlertMessage.AutoSize = False
        Me.tsAlertMessage.BackColor = System.Drawing.Color.White
        Me.tsAlertMessage.Dock = System.Windows.Forms.DockStyle.None
        Me.tsAlertMessage.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsAlertMessage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsddbMessage, Me.tsbFeedback})
        Me.tsAlertMessage.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsAlertMessage.Location = New System.Drawing.Point(133, 1)
        Me.tsAlertMessage.Name = "tsAlertMessage"
        Me.tsAlertMessage.Size = New System.Drawing.Size(92, 22)
        Me.tsAlertMessage.Stretch = True
        Me.tsAlertMessage.TabIndex = 211
        Me.tsAlertMessage.Text = "Open"
        '
        'tsddbMessage
        '
        Me.tsddbMessage.BackColor = System.Drawing.Color.Transparent
        Me.tsddbMessage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNewVersion, Me.tsmiTrial, Me.tsmiGetDiscount})
        Me.tsddbMessage.Image = CType(resources.GetObject("tsddbMessage.Image"), System.Drawing.Image)
        Me.tsddbMessage.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsddbMessage.ImageTransparentColor = System.Drawing.Color.White
        Me.tsddbMessage.Name = "tsddbMessage"
        Me.tsddbMessage.Size = New System.Drawing.Size(42, 19)
        Me.tsddbMessage.Text = "2"
        Me.tsddbMessage.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tsddbMessage.ToolTipText = "Notifications"
        '
        'tsmiNewVersion
        '
        Me.tsmiNewVersion.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tsmiNewVersion.Image = CType(resources.GetObject("tsmiNewVersion.Image"), System.Drawing.Image)
        Me.tsmiNewVersion.Name = "tsmiNewVersion"
        Me.tsmiNewVersion.Size = New System.Drawing.Size(192, 22)
        Me.tsmiNewVersion.Text = "New version available!"
        '
        'tsmiTrial
        '
        Me.tsmiTrial.ForeColor = System.Drawing.Color.Maroon
        Me.tsmiTrial.Image = CType(resources.GetObject("tsmiTrial.Image"), System.Drawing.Image)
        Me.tsmiTrial.Name = "tsmiTrial"
        Me.tsmiTrial.Size = New System.Drawing.Size(192, 22)
        Me.tsmiTrial.Text = "Activate the product!"
        '
        'tsmiGetDiscount
        '
        Me.tsmiGetDiscount.ForeColor = System.Drawing.Color.Green
        Me.tsmiGetDiscount.Image = CType(resources.GetObject("tsmiGetDiscount.Image"), System.Drawing.Image)
        Me.tsmiGetDiscount.Name = "tsmiGetDiscount"
        Me.tsmiGetDiscount.Size = New System.Drawing.Size(192, 22)
        Me.tsmiGetDiscount.Text = "Get a discount of 20 %"
        '
        'tsbFeedback
        '
        Me.tsbFeedback.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFeedbackFormToolStripMenuItem, Me.ReportABugToolStripMenuItem})
        Me.tsbFeedback.Image = CType(resources.GetObject("tsbFeedback.Image"), System.Drawing.Image)
        Me.tsbFeedback.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbFeedback.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFeedback.Name = "tsbFeedback"
        Me.tsbFeedback.Size = New System.Drawing.Size(32, 19)
        Me.tsbFeedback.ToolTipText = "Feedback"
        '
        'OpenFeedbackFormToolStripMenuItem
        '
        Me.OpenFeedbackFormToolStripMenuItem.Image = CType(resources.GetObject("OpenFeedbackFormToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenFeedbackFormToolStripMenuItem.Name = "OpenFeedbackFormToolStripMenuItem"
        Me.OpenFeedbackFormToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OpenFeedbackFormToolStripMenuItem.Text = "Open feedback form"
        '
        'ReportABugToolStripMenuItem
        '
        Me.ReportABugToolStripMenuItem.Image = CType(resources.GetObject("ReportABugToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReportABugToolStripMenuItem.Name = "ReportABugToolStripMenuItem"
        Me.ReportABugToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ReportABugToolStripMenuItem.Text = "Report a bug"
        '
        'btnReconnection
        '
        Me.btnReconnection.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnReconnection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReconnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReconnection.ForeColor = System.Drawing.Color.Silver
        Me.btnReconnection.Location = New System.Drawing.Point(466, 2)
        Me.btnReconnection.Name = "btnReconnection"
        Me.btnReconnection.Size = New System.Drawing.Size(98, 23)
        Me.btnReconnection.TabIndex = 238
        Me.btnReconnection.Text = "Reconnecting..."
        Me.btnReconnection.UseVisualStyleBackColor = True
        '
        'cmsOtherTabs
        '
        Me.cmsOtherTabs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportGridToolStripMenuItem, Me.PrintCurrentRowsToolStripMenuItem, Me.CopyToClipboardToolStripMenuItem})
        Me.cmsOtherTabs.Name = "cmsOtherTabs"
        Me.cmsOtherTabs.Size = New System.Drawing.Size(221, 70)
        '
        'ExportGridToolStripMenuItem
        '
        Me.ExportGridToolStripMenuItem.Image = CType(resources.GetObject("ExportGridToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportGridToolStripMenuItem.Name = "ExportGridToolStripMenuItem"
        Me.ExportGridToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ExportGridToolStripMenuItem.Text = "Export in Excel spreadsheets"
        '
        'PrintCurrentRowsToolStripMenuItem
        '
        Me.PrintCurrentRowsToolStripMenuItem.Image = CType(resources.GetObject("PrintCurrentRowsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintCurrentRowsToolStripMenuItem.Name = "PrintCurrentRowsToolStripMenuItem"
        Me.PrintCurrentRowsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintCurrentRowsToolStripMenuItem.Text = "Print Current Rows"
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy to clipboard"
        '
        'SortColumnToolStripMenuItem
        '
        Me.SortColumnToolStripMenuItem.Name = "SortColumnToolStripMenuItem"
        Me.SortColumnToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SortColumnToolStripMenuItem.Text = "Sort Column"
        '
        'frmSelectionPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1157, 617)
        Me.Controls.Add(Me.btnReconnection)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.lblToolTips)
        Me.Controls.Add(Me.pnlSumAvg)
        Me.Controls.Add(Me.btnShowMenu)
        Me.Controls.Add(Me.btnhideMenu)
        Me.Controls.Add(Me.spc1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cboSelectdb)
        Me.Controls.Add(Me.txthideSchema)
        Me.Controls.Add(Me.ToolStrip8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblshowuser)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.pnlCount)
        Me.Controls.Add(Me.llSignInOut)
        Me.Controls.Add(Me.pnlPaging)
        Me.Controls.Add(Me.txthideplatform)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.tbcMenu)
        Me.Controls.Add(Me.txthidetable)
        Me.Controls.Add(Me.lblCurrentDB)
        Me.Controls.Add(Me.txthidecustom)
        Me.Controls.Add(Me.txttableshow)
        Me.Controls.Add(Me.pnlAreaInput)
        Me.Controls.Add(Me.txthidedb)
        Me.Controls.Add(Me.txthidesearch)
        Me.Controls.Add(Me.lblDatabase)
        Me.Controls.Add(Me.txthidesv)
        Me.Controls.Add(Me.txthidecnn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(760, 490)
        Me.Name = "frmSelectionPanel"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Menu"
        Me.cmsDataCell.ResumeLayout(False)
        Me.cmsTabTables.ResumeLayout(False)
        CType(Me.tbZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbClose1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTreeview.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCount.ResumeLayout(False)
        Me.pnlCount.PerformLayout()
        Me.pnlPaging.ResumeLayout(False)
        Me.pnlPaging.PerformLayout()
        CType(Me.bn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bn1.ResumeLayout(False)
        Me.bn1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.tbcMenu.ResumeLayout(False)
        Me.TabFile.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.TabEdition.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tsDiscard.ResumeLayout(False)
        Me.tsDiscard.PerformLayout()
        Me.TabManagement.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabData.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.tsVertical.ResumeLayout(False)
        Me.tsVertical.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.TabOperation.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlColumnSort.ResumeLayout(False)
        Me.pnlColumnSort.PerformLayout()
        Me.pnlDuplicates.ResumeLayout(False)
        Me.pnlDuplicates.PerformLayout()
        Me.pnlCalculation.ResumeLayout(False)
        Me.pnlCalculation.PerformLayout()
        Me.TabTableLayout.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.StatusStrip6.ResumeLayout(False)
        Me.StatusStrip6.PerformLayout()
        Me.TabHelp.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.pnlAreaInput.ResumeLayout(False)
        Me.pnlAreaInput.PerformLayout()
        Me.pnlAreaInputSmall.ResumeLayout(False)
        Me.pnlAreaInputSmall.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.cmsColumnHeader.ResumeLayout(False)
        Me.spc1.Panel1.ResumeLayout(False)
        Me.spc1.Panel1.PerformLayout()
        Me.spc1.Panel2.ResumeLayout(False)
        CType(Me.spc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spc1.ResumeLayout(False)
        Me.TCTreev.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.tab2.ResumeLayout(False)
        Me.tab3.ResumeLayout(False)
        Me.tab4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlSearchTree.ResumeLayout(False)
        Me.pnlSearchTree.PerformLayout()
        Me.scMainTabControl.Panel1.ResumeLayout(False)
        Me.scMainTabControl.Panel2.ResumeLayout(False)
        CType(Me.scMainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scMainTabControl.ResumeLayout(False)
        Me.scMainChart.Panel1.ResumeLayout(False)
        Me.scMainChart.Panel2.ResumeLayout(False)
        CType(Me.scMainChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scMainChart.ResumeLayout(False)
        Me.scWelcomeTop.Panel2.ResumeLayout(False)
        CType(Me.scWelcomeTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scWelcomeTop.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scWelcomeBottom.Panel1.ResumeLayout(False)
        Me.scWelcomeBottom.Panel2.ResumeLayout(False)
        CType(Me.scWelcomeBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scWelcomeBottom.ResumeLayout(False)
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.pnlback.ResumeLayout(False)
        CType(Me.pbNORVEDEX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcTables.ResumeLayout(False)
        Me.scSideRigth.Panel1.ResumeLayout(False)
        Me.scSideRigth.Panel1.PerformLayout()
        Me.scSideRigth.Panel2.ResumeLayout(False)
        Me.scSideRigth.Panel2.PerformLayout()
        CType(Me.scSideRigth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scSideRigth.ResumeLayout(False)
        Me.pnlSumAvg.ResumeLayout(False)
        Me.pnlSumAvg.PerformLayout()
        Me.MenuIcon.ResumeLayout(False)
        Me.cmsRowHeader.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.tsAlertMessage.ResumeLayout(False)
        Me.tsAlertMessage.PerformLayout()
        Me.cmsOtherTabs.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
