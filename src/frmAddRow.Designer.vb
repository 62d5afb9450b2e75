<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRow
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
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbAllow = New System.Windows.Forms.CheckBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.rbAddEnd = New System.Windows.Forms.RadioButton()
        Me.rbAddN = New System.Windows.Forms.RadioButton()
        Me.nudCount = New System.Windows.Forms.NumericUpDown()
        Me.rbInsertAt = New System.Windows.Forms.RadioButton()
        Me.nudPos = New System.Windows.Forms.NumericUpDown()
        Me.gb1.SuspendLayout()
        CType(Me.nudCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblStatus.Location = New System.Drawing.Point(14, 157)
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
        Me.btnApply.Location = New System.Drawing.Point(238, 178)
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
        Me.cbAllow.Text = "Allow Add Row State"
        Me.cbAllow.UseVisualStyleBackColor = True
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.rbAddEnd)
        Me.gb1.Controls.Add(Me.rbAddN)
        Me.gb1.Controls.Add(Me.nudCount)
        Me.gb1.Controls.Add(Me.rbInsertAt)
        Me.gb1.Controls.Add(Me.nudPos)
        Me.gb1.Location = New System.Drawing.Point(14, 58)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(317, 95)
        Me.gb1.TabIndex = 11
        Me.gb1.TabStop = False
        Me.gb1.Text = "Method"
        '
        'rbAddEnd
        '
        Me.rbAddEnd.AutoSize = True
        Me.rbAddEnd.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAddEnd.Location = New System.Drawing.Point(10, 18)
        Me.rbAddEnd.Name = "rbAddEnd"
        Me.rbAddEnd.Size = New System.Drawing.Size(117, 18)
        Me.rbAddEnd.TabIndex = 2
        Me.rbAddEnd.TabStop = True
        Me.rbAddEnd.Text = "Add one row at the end"
        Me.rbAddEnd.UseVisualStyleBackColor = True
        '
        'rbAddN
        '
        Me.rbAddN.AutoSize = True
        Me.rbAddN.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAddN.Location = New System.Drawing.Point(10, 43)
        Me.rbAddN.Name = "rbAddN"
        Me.rbAddN.Size = New System.Drawing.Size(117, 18)
        Me.rbAddN.TabIndex = 3
        Me.rbAddN.TabStop = True
        Me.rbAddN.Text = "Add several rows:"
        Me.rbAddN.UseVisualStyleBackColor = True
        '
        'nudCount
        '
        Me.nudCount.BackColor = System.Drawing.Color.White
        Me.nudCount.ForeColor = System.Drawing.Color.Black
        Me.nudCount.Location = New System.Drawing.Point(180, 42)
        Me.nudCount.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCount.Name = "nudCount"
        Me.nudCount.Size = New System.Drawing.Size(50, 20)
        Me.nudCount.TabIndex = 4
        Me.nudCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbInsertAt
        '
        Me.rbInsertAt.AutoSize = True
        Me.rbInsertAt.Font = New System.Drawing.Font("Meiryo UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInsertAt.Location = New System.Drawing.Point(10, 68)
        Me.rbInsertAt.Name = "rbInsertAt"
        Me.rbInsertAt.Size = New System.Drawing.Size(117, 18)
        Me.rbInsertAt.TabIndex = 5
        Me.rbInsertAt.TabStop = True
        Me.rbInsertAt.Text = "Insert a row at position:"
        Me.rbInsertAt.UseVisualStyleBackColor = True
        '
        'nudPos
        '
        Me.nudPos.BackColor = System.Drawing.Color.White
        Me.nudPos.ForeColor = System.Drawing.Color.Black
        Me.nudPos.Location = New System.Drawing.Point(180, 67)
        Me.nudPos.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudPos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPos.Name = "nudPos"
        Me.nudPos.Size = New System.Drawing.Size(50, 20)
        Me.nudPos.TabIndex = 6
        Me.nudPos.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'frmAddRow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(345, 210)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbAllow)
        Me.Controls.Add(Me.gb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmAddRow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Advanced Add Row"
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.nudCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbAllow As System.Windows.Forms.CheckBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAddEnd As System.Windows.Forms.RadioButton
    Friend WithEvents rbAddN As System.Windows.Forms.RadioButton
    Friend WithEvents nudCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbInsertAt As System.Windows.Forms.RadioButton
    Friend WithEvents nudPos As System.Windows.Forms.NumericUpDown
End Class
