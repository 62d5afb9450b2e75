<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindReplace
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindReplace))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnFindNext = New System.Windows.Forms.Button()
        Me.btnFindAll = New System.Windows.Forms.Button()
        Me.cb1MAll = New System.Windows.Forms.CheckBox()
        Me.cb1MCase = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboFind = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnReplaceAll = New System.Windows.Forms.Button()
        Me.BtnReplace = New System.Windows.Forms.Button()
        Me.cbMCell2 = New System.Windows.Forms.CheckBox()
        Me.cbMCase2 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboReplace2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboReplace1 = New System.Windows.Forms.ComboBox()
        Me.btnHistory = New System.Windows.Forms.Button()
        Me.btnHistoryReplace = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(394, 171)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnHistory)
        Me.TabPage1.Controls.Add(Me.btnFindNext)
        Me.TabPage1.Controls.Add(Me.btnFindAll)
        Me.TabPage1.Controls.Add(Me.cb1MAll)
        Me.TabPage1.Controls.Add(Me.cb1MCase)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cboFind)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(386, 145)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Find"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnFindNext
        '
        Me.btnFindNext.Location = New System.Drawing.Point(295, 114)
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.Size = New System.Drawing.Size(75, 23)
        Me.btnFindNext.TabIndex = 5
        Me.btnFindNext.Text = "Find Next"
        Me.btnFindNext.UseVisualStyleBackColor = True
        '
        'btnFindAll
        '
        Me.btnFindAll.Location = New System.Drawing.Point(203, 114)
        Me.btnFindAll.Name = "btnFindAll"
        Me.btnFindAll.Size = New System.Drawing.Size(75, 23)
        Me.btnFindAll.TabIndex = 1
        Me.btnFindAll.Text = "Find All"
        Me.btnFindAll.UseVisualStyleBackColor = True
        '
        'cb1MAll
        '
        Me.cb1MAll.AutoSize = True
        Me.cb1MAll.Location = New System.Drawing.Point(222, 76)
        Me.cb1MAll.Name = "cb1MAll"
        Me.cb1MAll.Size = New System.Drawing.Size(151, 17)
        Me.cb1MAll.TabIndex = 4
        Me.cb1MAll.Text = "Match Entire Cell Contents"
        Me.cb1MAll.UseVisualStyleBackColor = True
        '
        'cb1MCase
        '
        Me.cb1MCase.AutoSize = True
        Me.cb1MCase.Location = New System.Drawing.Point(123, 76)
        Me.cb1MCase.Name = "cb1MCase"
        Me.cb1MCase.Size = New System.Drawing.Size(83, 17)
        Me.cb1MCase.TabIndex = 3
        Me.cb1MCase.Text = "Match Case"
        Me.cb1MCase.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Find What:"
        '
        'cboFind
        '
        Me.cboFind.FormattingEnabled = True
        Me.cboFind.Location = New System.Drawing.Point(80, 30)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(290, 21)
        Me.cboFind.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnHistoryReplace)
        Me.TabPage2.Controls.Add(Me.btnReplaceAll)
        Me.TabPage2.Controls.Add(Me.BtnReplace)
        Me.TabPage2.Controls.Add(Me.cbMCell2)
        Me.TabPage2.Controls.Add(Me.cbMCase2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.cboReplace2)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.cboReplace1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(386, 145)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Replace"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnReplaceAll
        '
        Me.btnReplaceAll.Location = New System.Drawing.Point(294, 114)
        Me.btnReplaceAll.Name = "btnReplaceAll"
        Me.btnReplaceAll.Size = New System.Drawing.Size(75, 23)
        Me.btnReplaceAll.TabIndex = 9
        Me.btnReplaceAll.Text = "Replace All"
        Me.btnReplaceAll.UseVisualStyleBackColor = True
        '
        'BtnReplace
        '
        Me.BtnReplace.Location = New System.Drawing.Point(202, 114)
        Me.BtnReplace.Name = "BtnReplace"
        Me.BtnReplace.Size = New System.Drawing.Size(75, 23)
        Me.BtnReplace.TabIndex = 8
        Me.BtnReplace.Text = "Replace"
        Me.BtnReplace.UseVisualStyleBackColor = True
        '
        'cbMCell2
        '
        Me.cbMCell2.AutoSize = True
        Me.cbMCell2.Location = New System.Drawing.Point(211, 80)
        Me.cbMCell2.Name = "cbMCell2"
        Me.cbMCell2.Size = New System.Drawing.Size(151, 17)
        Me.cbMCell2.TabIndex = 7
        Me.cbMCell2.Text = "Match Entire Cell Contents"
        Me.cbMCell2.UseVisualStyleBackColor = True
        '
        'cbMCase2
        '
        Me.cbMCase2.AutoSize = True
        Me.cbMCase2.Location = New System.Drawing.Point(116, 80)
        Me.cbMCase2.Name = "cbMCase2"
        Me.cbMCase2.Size = New System.Drawing.Size(83, 17)
        Me.cbMCase2.TabIndex = 6
        Me.cbMCase2.Text = "Match Case"
        Me.cbMCase2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Replace with:"
        '
        'cboReplace2
        '
        Me.cboReplace2.FormattingEnabled = True
        Me.cboReplace2.Location = New System.Drawing.Point(82, 53)
        Me.cboReplace2.Name = "cboReplace2"
        Me.cboReplace2.Size = New System.Drawing.Size(290, 21)
        Me.cboReplace2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Find What:"
        '
        'cboReplace1
        '
        Me.cboReplace1.FormattingEnabled = True
        Me.cboReplace1.Location = New System.Drawing.Point(81, 19)
        Me.cboReplace1.Name = "cboReplace1"
        Me.cboReplace1.Size = New System.Drawing.Size(291, 21)
        Me.cboReplace1.TabIndex = 2
        '
        'btnHistory
        '
        Me.btnHistory.Location = New System.Drawing.Point(20, 114)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(75, 23)
        Me.btnHistory.TabIndex = 6
        Me.btnHistory.Text = "Clear History"
        Me.btnHistory.UseVisualStyleBackColor = True
        '
        'btnHistoryReplace
        '
        Me.btnHistoryReplace.Location = New System.Drawing.Point(19, 114)
        Me.btnHistoryReplace.Name = "btnHistoryReplace"
        Me.btnHistoryReplace.Size = New System.Drawing.Size(75, 23)
        Me.btnHistoryReplace.TabIndex = 10
        Me.btnHistoryReplace.Text = "Clear History"
        Me.btnHistoryReplace.UseVisualStyleBackColor = True
        '
        'frmFindReplace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(395, 169)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmFindReplace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find & Replace"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnFindNext As System.Windows.Forms.Button
    Friend WithEvents btnFindAll As System.Windows.Forms.Button
    Friend WithEvents cb1MAll As System.Windows.Forms.CheckBox
    Friend WithEvents cb1MCase As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnReplaceAll As System.Windows.Forms.Button
    Friend WithEvents BtnReplace As System.Windows.Forms.Button
    Friend WithEvents cbMCell2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMCase2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboReplace2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboReplace1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnHistory As System.Windows.Forms.Button
    Friend WithEvents btnHistoryReplace As System.Windows.Forms.Button
End Class
