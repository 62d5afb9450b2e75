<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiscardOnly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiscardOnly))
        Me.ll1 = New System.Windows.Forms.LinkLabel()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.tc1 = New System.Windows.Forms.TabControl()
        Me.tp1 = New System.Windows.Forms.TabPage()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.tp2 = New System.Windows.Forms.TabPage()
        Me.lv2 = New System.Windows.Forms.ListView()
        Me.tp3 = New System.Windows.Forms.TabPage()
        Me.lv3 = New System.Windows.Forms.ListView()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.tc1.SuspendLayout()
        Me.tp1.SuspendLayout()
        Me.tp2.SuspendLayout()
        Me.tp3.SuspendLayout()
        Me.SuspendLayout()
        '
        'll1
        '
        Me.ll1.AutoSize = True
        Me.ll1.Location = New System.Drawing.Point(26, 314)
        Me.ll1.Name = "ll1"
        Me.ll1.Size = New System.Drawing.Size(50, 13)
        Me.ll1.TabIndex = 7
        Me.ll1.TabStop = True
        Me.ll1.Text = "Select all"
        '
        'btnApply
        '
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(437, 309)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(102, 23)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'tc1
        '
        Me.tc1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tc1.Controls.Add(Me.tp1)
        Me.tc1.Controls.Add(Me.tp2)
        Me.tc1.Controls.Add(Me.tp3)
        Me.tc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tc1.Location = New System.Drawing.Point(10, 33)
        Me.tc1.Multiline = True
        Me.tc1.Name = "tc1"
        Me.tc1.SelectedIndex = 0
        Me.tc1.Size = New System.Drawing.Size(547, 272)
        Me.tc1.TabIndex = 4
        '
        'tp1
        '
        Me.tp1.BackColor = System.Drawing.Color.White
        Me.tp1.Controls.Add(Me.lv1)
        Me.tp1.Location = New System.Drawing.Point(4, 25)
        Me.tp1.Name = "tp1"
        Me.tp1.Padding = New System.Windows.Forms.Padding(3)
        Me.tp1.Size = New System.Drawing.Size(539, 243)
        Me.tp1.TabIndex = 0
        Me.tp1.Text = "Modified Row(s)"
        '
        'lv1
        '
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Location = New System.Drawing.Point(3, 3)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(533, 237)
        Me.lv1.TabIndex = 0
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'tp2
        '
        Me.tp2.BackColor = System.Drawing.Color.White
        Me.tp2.Controls.Add(Me.lv2)
        Me.tp2.Location = New System.Drawing.Point(4, 25)
        Me.tp2.Name = "tp2"
        Me.tp2.Padding = New System.Windows.Forms.Padding(3)
        Me.tp2.Size = New System.Drawing.Size(539, 243)
        Me.tp2.TabIndex = 1
        Me.tp2.Text = "Deleted Row(s)"
        '
        'lv2
        '
        Me.lv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv2.Location = New System.Drawing.Point(3, 3)
        Me.lv2.Name = "lv2"
        Me.lv2.Size = New System.Drawing.Size(533, 237)
        Me.lv2.TabIndex = 1
        Me.lv2.UseCompatibleStateImageBehavior = False
        Me.lv2.View = System.Windows.Forms.View.Details
        '
        'tp3
        '
        Me.tp3.BackColor = System.Drawing.Color.White
        Me.tp3.Controls.Add(Me.lv3)
        Me.tp3.Location = New System.Drawing.Point(4, 25)
        Me.tp3.Name = "tp3"
        Me.tp3.Padding = New System.Windows.Forms.Padding(3)
        Me.tp3.Size = New System.Drawing.Size(539, 243)
        Me.tp3.TabIndex = 2
        Me.tp3.Text = "Added Row(s)"
        '
        'lv3
        '
        Me.lv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv3.Location = New System.Drawing.Point(3, 3)
        Me.lv3.Name = "lv3"
        Me.lv3.Size = New System.Drawing.Size(533, 237)
        Me.lv3.TabIndex = 2
        Me.lv3.UseCompatibleStateImageBehavior = False
        Me.lv3.View = System.Windows.Forms.View.Details
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Black
        Me.lblMessage.Location = New System.Drawing.Point(12, 9)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(304, 17)
        Me.lblMessage.TabIndex = 9
        Me.lblMessage.Text = "Select the row(s) that you need to revert changes."
        '
        'frmDiscardOnly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(563, 339)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.ll1)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.tc1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiscardOnly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Discard Only"
        Me.tc1.ResumeLayout(False)
        Me.tp1.ResumeLayout(False)
        Me.tp2.ResumeLayout(False)
        Me.tp3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ll1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents tc1 As System.Windows.Forms.TabControl
    Friend WithEvents tp1 As System.Windows.Forms.TabPage
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents tp2 As System.Windows.Forms.TabPage
    Friend WithEvents lv2 As System.Windows.Forms.ListView
    Friend WithEvents tp3 As System.Windows.Forms.TabPage
    Friend WithEvents lv3 As System.Windows.Forms.ListView
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblMessage As System.Windows.Forms.Label
End Class
