<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimerSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimerSave))
        Me.cbEnabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb2m = New System.Windows.Forms.RadioButton()
        Me.rb10m = New System.Windows.Forms.RadioButton()
        Me.rb5m = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbEnabled
        '
        Me.cbEnabled.AutoSize = True
        Me.cbEnabled.Location = New System.Drawing.Point(159, 33)
        Me.cbEnabled.Name = "cbEnabled"
        Me.cbEnabled.Size = New System.Drawing.Size(118, 17)
        Me.cbEnabled.TabIndex = 6
        Me.cbEnabled.Text = "Enabled Auto-Save"
        Me.cbEnabled.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb2m)
        Me.GroupBox1.Controls.Add(Me.rb10m)
        Me.GroupBox1.Controls.Add(Me.rb5m)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(134, 101)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set up interval"
        '
        'rb2m
        '
        Me.rb2m.AutoSize = True
        Me.rb2m.Location = New System.Drawing.Point(43, 19)
        Me.rb2m.Name = "rb2m"
        Me.rb2m.Size = New System.Drawing.Size(42, 17)
        Me.rb2m.TabIndex = 2
        Me.rb2m.TabStop = True
        Me.rb2m.Text = "2 m"
        Me.rb2m.UseVisualStyleBackColor = True
        '
        'rb10m
        '
        Me.rb10m.AutoSize = True
        Me.rb10m.Location = New System.Drawing.Point(43, 70)
        Me.rb10m.Name = "rb10m"
        Me.rb10m.Size = New System.Drawing.Size(48, 17)
        Me.rb10m.TabIndex = 1
        Me.rb10m.TabStop = True
        Me.rb10m.Text = "10 m"
        Me.rb10m.UseVisualStyleBackColor = True
        '
        'rb5m
        '
        Me.rb5m.AutoSize = True
        Me.rb5m.Location = New System.Drawing.Point(43, 45)
        Me.rb5m.Name = "rb5m"
        Me.rb5m.Size = New System.Drawing.Size(42, 17)
        Me.rb5m.TabIndex = 0
        Me.rb5m.TabStop = True
        Me.rb5m.Text = "5 m"
        Me.rb5m.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.Location = New System.Drawing.Point(200, 90)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(77, 25)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmTimerSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(289, 127)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cbEnabled)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimerSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Auto-Save"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb2m As System.Windows.Forms.RadioButton
    Friend WithEvents rb10m As System.Windows.Forms.RadioButton
    Friend WithEvents rb5m As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
End Class
