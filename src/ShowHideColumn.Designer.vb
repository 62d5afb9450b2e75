<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowHideColumn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShowHideColumn))
        Me.clb1 = New System.Windows.Forms.CheckedListBox
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnHideAll = New System.Windows.Forms.Button
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.cb2 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'clb1
        '
        Me.clb1.AllowDrop = True
        Me.clb1.BackColor = System.Drawing.Color.White
        Me.clb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.clb1.FormattingEnabled = True
        Me.clb1.Location = New System.Drawing.Point(0, 30)
        Me.clb1.Name = "clb1"
        Me.clb1.Size = New System.Drawing.Size(379, 212)
        Me.clb1.TabIndex = 1
        '
        'btnApply
        '
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(275, 262)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 25)
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnShowAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Location = New System.Drawing.Point(102, 262)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 25)
        Me.btnShowAll.TabIndex = 3
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnHideAll
        '
        Me.btnHideAll.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnHideAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHideAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHideAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHideAll.Location = New System.Drawing.Point(20, 262)
        Me.btnHideAll.Name = "btnHideAll"
        Me.btnHideAll.Size = New System.Drawing.Size(75, 25)
        Me.btnHideAll.TabIndex = 4
        Me.btnHideAll.Text = "Hide All"
        Me.btnHideAll.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Checked = True
        Me.cb1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb1.Location = New System.Drawing.Point(253, 7)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(56, 17)
        Me.cb1.TabIndex = 5
        Me.cb1.Text = "Show "
        Me.cb1.UseVisualStyleBackColor = True
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Location = New System.Drawing.Point(313, 7)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(48, 17)
        Me.cb2.TabIndex = 6
        Me.cb2.Text = "Hide"
        Me.cb2.UseVisualStyleBackColor = True
        '
        'ShowHideColumn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(379, 294)
        Me.Controls.Add(Me.cb2)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.btnHideAll)
        Me.Controls.Add(Me.btnShowAll)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.clb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ShowHideColumn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Show/Hide Column"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents clb1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnHideAll As System.Windows.Forms.Button
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
End Class
