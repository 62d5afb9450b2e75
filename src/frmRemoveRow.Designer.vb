<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemoveRow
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
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.nudTo = New System.Windows.Forms.NumericUpDown()
        Me.lblfrom = New System.Windows.Forms.Label()
        Me.nudFrom = New System.Windows.Forms.NumericUpDown()
        Me.rbBetween = New System.Windows.Forms.RadioButton()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbAllow = New System.Windows.Forms.CheckBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.rbRemoveAll = New System.Windows.Forms.RadioButton()
        Me.rbRemoveAt = New System.Windows.Forms.RadioButton()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.nudat = New System.Windows.Forms.NumericUpDown()
        Me.rbRemoveCurrent = New System.Windows.Forms.RadioButton()
        Me.gb2.SuspendLayout()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1.SuspendLayout()
        CType(Me.nudat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.lblTo)
        Me.gb2.Controls.Add(Me.nudTo)
        Me.gb2.Controls.Add(Me.lblfrom)
        Me.gb2.Controls.Add(Me.nudFrom)
        Me.gb2.Controls.Add(Me.rbBetween)
        Me.gb2.Location = New System.Drawing.Point(14, 149)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(317, 43)
        Me.gb2.TabIndex = 16
        Me.gb2.TabStop = False
        Me.gb2.Text = "Special"
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(231, 18)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(19, 13)
        Me.lblTo.TabIndex = 13
        Me.lblTo.Text = "to:"
        '
        'nudTo
        '
        Me.nudTo.BackColor = System.Drawing.Color.White
        Me.nudTo.ForeColor = System.Drawing.Color.Black
        Me.nudTo.Location = New System.Drawing.Point(253, 16)
        Me.nudTo.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTo.Name = "nudTo"
        Me.nudTo.Size = New System.Drawing.Size(37, 20)
        Me.nudTo.TabIndex = 12
        Me.nudTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblfrom
        '
        Me.lblfrom.AutoSize = True
        Me.lblfrom.Location = New System.Drawing.Point(150, 19)
        Me.lblfrom.Name = "lblfrom"
        Me.lblfrom.Size = New System.Drawing.Size(30, 13)
        Me.lblfrom.TabIndex = 11
        Me.lblfrom.Text = "from:"
        '
        'nudFrom
        '
        Me.nudFrom.BackColor = System.Drawing.Color.White
        Me.nudFrom.ForeColor = System.Drawing.Color.Black
        Me.nudFrom.Location = New System.Drawing.Point(185, 16)
        Me.nudFrom.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFrom.Name = "nudFrom"
        Me.nudFrom.Size = New System.Drawing.Size(37, 20)
        Me.nudFrom.TabIndex = 10
        Me.nudFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbBetween
        '
        Me.rbBetween.AutoSize = True
        Me.rbBetween.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBetween.Location = New System.Drawing.Point(17, 16)
        Me.rbBetween.Name = "rbBetween"
        Me.rbBetween.Size = New System.Drawing.Size(118, 18)
        Me.rbBetween.TabIndex = 9
        Me.rbBetween.TabStop = True
        Me.rbBetween.Text = "Remove between"
        Me.rbBetween.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblStatus.Location = New System.Drawing.Point(14, 197)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(104, 17)
        Me.lblStatus.TabIndex = 15
        Me.lblStatus.Text = "Action: undefined"
        '
        'btnApply
        '
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(238, 218)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(84, 23)
        Me.btnApply.TabIndex = 14
        Me.btnApply.Text = "OK"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 18)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Select method to apply"
        '
        'cbAllow
        '
        Me.cbAllow.AutoSize = True
        Me.cbAllow.Location = New System.Drawing.Point(16, 37)
        Me.cbAllow.Name = "cbAllow"
        Me.cbAllow.Size = New System.Drawing.Size(147, 17)
        Me.cbAllow.TabIndex = 12
        Me.cbAllow.Text = "Allow Remove Row State"
        Me.cbAllow.UseVisualStyleBackColor = True
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.rbRemoveAll)
        Me.gb1.Controls.Add(Me.rbRemoveAt)
        Me.gb1.Controls.Add(Me.lblPosition)
        Me.gb1.Controls.Add(Me.nudat)
        Me.gb1.Controls.Add(Me.rbRemoveCurrent)
        Me.gb1.Location = New System.Drawing.Point(14, 58)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(317, 88)
        Me.gb1.TabIndex = 11
        Me.gb1.TabStop = False
        Me.gb1.Text = "Method"
        '
        'rbRemoveAll
        '
        Me.rbRemoveAll.AutoSize = True
        Me.rbRemoveAll.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRemoveAll.Location = New System.Drawing.Point(223, 27)
        Me.rbRemoveAll.Name = "rbRemoveAll"
        Me.rbRemoveAll.Size = New System.Drawing.Size(85, 18)
        Me.rbRemoveAll.TabIndex = 10
        Me.rbRemoveAll.TabStop = True
        Me.rbRemoveAll.Text = "Remove all"
        Me.rbRemoveAll.UseVisualStyleBackColor = True
        '
        'rbRemoveAt
        '
        Me.rbRemoveAt.AutoSize = True
        Me.rbRemoveAt.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRemoveAt.Location = New System.Drawing.Point(132, 27)
        Me.rbRemoveAt.Name = "rbRemoveAt"
        Me.rbRemoveAt.Size = New System.Drawing.Size(83, 18)
        Me.rbRemoveAt.TabIndex = 9
        Me.rbRemoveAt.TabStop = True
        Me.rbRemoveAt.Text = "Remove at"
        Me.rbRemoveAt.UseVisualStyleBackColor = True
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Location = New System.Drawing.Point(71, 63)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(58, 13)
        Me.lblPosition.TabIndex = 8
        Me.lblPosition.Text = "at position:"
        '
        'nudat
        '
        Me.nudat.BackColor = System.Drawing.Color.White
        Me.nudat.ForeColor = System.Drawing.Color.Black
        Me.nudat.Location = New System.Drawing.Point(135, 60)
        Me.nudat.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudat.Name = "nudat"
        Me.nudat.Size = New System.Drawing.Size(50, 20)
        Me.nudat.TabIndex = 7
        Me.nudat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbRemoveCurrent
        '
        Me.rbRemoveCurrent.AutoSize = True
        Me.rbRemoveCurrent.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRemoveCurrent.Location = New System.Drawing.Point(10, 27)
        Me.rbRemoveCurrent.Name = "rbRemoveCurrent"
        Me.rbRemoveCurrent.Size = New System.Drawing.Size(117, 18)
        Me.rbRemoveCurrent.TabIndex = 2
        Me.rbRemoveCurrent.TabStop = True
        Me.rbRemoveCurrent.Text = "Remove current "
        Me.rbRemoveCurrent.UseVisualStyleBackColor = True
        '
        'frmRemoveRow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(345, 250)
        Me.Controls.Add(Me.gb2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbAllow)
        Me.Controls.Add(Me.gb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmRemoveRow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Advanced Remove Row"
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.nudat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents nudTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblfrom As System.Windows.Forms.Label
    Friend WithEvents nudFrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbBetween As System.Windows.Forms.RadioButton
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbAllow As System.Windows.Forms.CheckBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbRemoveAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbRemoveAt As System.Windows.Forms.RadioButton
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents nudat As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbRemoveCurrent As System.Windows.Forms.RadioButton
End Class
