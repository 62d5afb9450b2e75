<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackup))
        Me.gbSchema = New System.Windows.Forms.GroupBox()
        Me.cbOnlyStructure = New System.Windows.Forms.CheckBox()
        Me.cbStructureAndData = New System.Windows.Forms.CheckBox()
        Me.gbData = New System.Windows.Forms.GroupBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.gbSchema.SuspendLayout()
        Me.gbData.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSchema
        '
        Me.gbSchema.Controls.Add(Me.cbOnlyStructure)
        Me.gbSchema.Controls.Add(Me.cbStructureAndData)
        Me.gbSchema.Location = New System.Drawing.Point(13, 147)
        Me.gbSchema.Name = "gbSchema"
        Me.gbSchema.Size = New System.Drawing.Size(447, 68)
        Me.gbSchema.TabIndex = 17
        Me.gbSchema.TabStop = False
        Me.gbSchema.Text = "Backup Structure"
        '
        'cbOnlyStructure
        '
        Me.cbOnlyStructure.AutoSize = True
        Me.cbOnlyStructure.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOnlyStructure.Location = New System.Drawing.Point(32, 29)
        Me.cbOnlyStructure.Name = "cbOnlyStructure"
        Me.cbOnlyStructure.Size = New System.Drawing.Size(137, 21)
        Me.cbOnlyStructure.TabIndex = 7
        Me.cbOnlyStructure.Text = "Clone structure only"
        Me.cbOnlyStructure.UseVisualStyleBackColor = True
        '
        'cbStructureAndData
        '
        Me.cbStructureAndData.AutoSize = True
        Me.cbStructureAndData.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbStructureAndData.Location = New System.Drawing.Point(180, 29)
        Me.cbStructureAndData.Name = "cbStructureAndData"
        Me.cbStructureAndData.Size = New System.Drawing.Size(205, 21)
        Me.cbStructureAndData.TabIndex = 8
        Me.cbStructureAndData.Text = "Clone structure and current data"
        Me.cbStructureAndData.UseVisualStyleBackColor = True
        '
        'gbData
        '
        Me.gbData.Controls.Add(Me.gb1)
        Me.gbData.Controls.Add(Me.gb2)
        Me.gbData.Location = New System.Drawing.Point(9, 35)
        Me.gbData.Name = "gbData"
        Me.gbData.Size = New System.Drawing.Size(451, 106)
        Me.gbData.TabIndex = 16
        Me.gbData.TabStop = False
        Me.gbData.Text = "Backup only data"
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.rb1)
        Me.gb1.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb1.Location = New System.Drawing.Point(16, 22)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(205, 73)
        Me.gb1.TabIndex = 2
        Me.gb1.TabStop = False
        Me.gb1.Text = "Total Backup"
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(20, 26)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(166, 21)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Backup all original row(s)"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'gb2
        '
        Me.gb2.BackColor = System.Drawing.Color.White
        Me.gb2.Controls.Add(Me.rb3)
        Me.gb2.Controls.Add(Me.rb2)
        Me.gb2.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb2.Location = New System.Drawing.Point(235, 21)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(210, 74)
        Me.gb2.TabIndex = 3
        Me.gb2.TabStop = False
        Me.gb2.Text = "Partial Backup"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(22, 42)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(183, 21)
        Me.rb3.TabIndex = 2
        Me.rb3.TabStop = True
        Me.rb3.Text = "Backup only modified row(s)"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(22, 19)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(175, 21)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "Backup only deleted row(s)"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Select the backup method to protect your data"
        '
        'btnBackup
        '
        Me.btnBackup.BackColor = System.Drawing.Color.White
        Me.btnBackup.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackup.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackup.ForeColor = System.Drawing.Color.Black
        Me.btnBackup.Image = CType(resources.GetObject("btnBackup.Image"), System.Drawing.Image)
        Me.btnBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBackup.Location = New System.Drawing.Point(370, 219)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(84, 26)
        Me.btnBackup.TabIndex = 18
        Me.btnBackup.Text = "Apply"
        Me.btnBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBackup.UseVisualStyleBackColor = False
        '
        'frmBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(472, 251)
        Me.Controls.Add(Me.btnBackup)
        Me.Controls.Add(Me.gbSchema)
        Me.Controls.Add(Me.gbData)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backup of table"
        Me.gbSchema.ResumeLayout(False)
        Me.gbSchema.PerformLayout()
        Me.gbData.ResumeLayout(False)
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbSchema As System.Windows.Forms.GroupBox
    Friend WithEvents cbOnlyStructure As System.Windows.Forms.CheckBox
    Friend WithEvents cbStructureAndData As System.Windows.Forms.CheckBox
    Friend WithEvents gbData As System.Windows.Forms.GroupBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
    Friend WithEvents btnBackup As System.Windows.Forms.Button
End Class
