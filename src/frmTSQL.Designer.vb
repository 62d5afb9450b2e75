<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTSQL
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
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnExecute = New System.Windows.Forms.Button()
        Me.spC1 = New System.Windows.Forms.SplitContainer()
        Me.rtbQuery = New System.Windows.Forms.RichTextBox()
        Me.dgvResult = New System.Windows.Forms.DataGridView()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pnl1.SuspendLayout()
        Me.spC1.Panel1.SuspendLayout()
        Me.spC1.Panel2.SuspendLayout()
        Me.spC1.SuspendLayout()
        CType(Me.dgvResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl1
        '
        Me.pnl1.Controls.Add(Me.btnClear)
        Me.pnl1.Controls.Add(Me.btnSave)
        Me.pnl1.Controls.Add(Me.btnOpen)
        Me.pnl1.Controls.Add(Me.btnExecute)
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl1.Location = New System.Drawing.Point(0, 0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(784, 36)
        Me.pnl1.TabIndex = 0
        '
        'btnExecute
        '
        Me.btnExecute.Location = New System.Drawing.Point(6, 6)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(90, 24)
        Me.btnExecute.TabIndex = 0
        Me.btnExecute.Text = "Execute (F5)"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(102, 6)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 24)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Open"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(183, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 24)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(264, 6)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 24)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "Clear"
        '
        'spC1
        '
        Me.spC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spC1.Location = New System.Drawing.Point(0, 36)
        Me.spC1.Name = "spC1"
        Me.spC1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spC1.Panel1
        '
        Me.spC1.Panel1.Controls.Add(Me.rtbQuery)
        '
        'spC1.Panel2
        '
        Me.spC1.Panel2.Controls.Add(Me.dgvResult)
        Me.spC1.Size = New System.Drawing.Size(784, 503)
        Me.spC1.SplitterDistance = 220
        Me.spC1.TabIndex = 1
        '
        'rtbQuery
        '
        Me.rtbQuery.AcceptsTab = True
        Me.rtbQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbQuery.Font = New System.Drawing.Font("Courier New", 10.0!)
        Me.rtbQuery.Location = New System.Drawing.Point(0, 0)
        Me.rtbQuery.Name = "rtbQuery"
        Me.rtbQuery.Size = New System.Drawing.Size(784, 220)
        Me.rtbQuery.TabIndex = 0
        Me.rtbQuery.Text = ""
        '
        'dgvResult
        '
        Me.dgvResult.AllowUserToAddRows = False
        Me.dgvResult.AllowUserToDeleteRows = False
        Me.dgvResult.BackgroundColor = System.Drawing.Color.White
        Me.dgvResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResult.Location = New System.Drawing.Point(0, 0)
        Me.dgvResult.Name = "dgvResult"
        Me.dgvResult.ReadOnly = True
        Me.dgvResult.Size = New System.Drawing.Size(784, 279)
        Me.dgvResult.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Location = New System.Drawing.Point(0, 539)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(784, 22)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.spC1)
        Me.Controls.Add(Me.pnl1)
        Me.Controls.Add(Me.lblStatus)
        Me.KeyPreview = True
        Me.Name = "frmTSQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "T-SQL"
        Me.pnl1.ResumeLayout(False)
        Me.spC1.Panel1.ResumeLayout(False)
        Me.spC1.Panel2.ResumeLayout(False)
        Me.spC1.ResumeLayout(False)
        CType(Me.dgvResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents btnExecute As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents spC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents rtbQuery As System.Windows.Forms.RichTextBox
    Friend WithEvents dgvResult As System.Windows.Forms.DataGridView
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
