<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTopDuplicates
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTopDuplicates))
        Me.cbSelectedColumn = New System.Windows.Forms.CheckBox()
        Me.cbAll = New System.Windows.Forms.CheckBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.clb1 = New System.Windows.Forms.CheckedListBox()
        Me.gb1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbSelectedColumn
        '
        Me.cbSelectedColumn.AutoSize = True
        Me.cbSelectedColumn.Location = New System.Drawing.Point(256, 69)
        Me.cbSelectedColumn.Name = "cbSelectedColumn"
        Me.cbSelectedColumn.Size = New System.Drawing.Size(133, 17)
        Me.cbSelectedColumn.TabIndex = 34
        Me.cbSelectedColumn.Text = "Show selected column"
        Me.cbSelectedColumn.UseVisualStyleBackColor = True
        '
        'cbAll
        '
        Me.cbAll.AutoSize = True
        Me.cbAll.Location = New System.Drawing.Point(256, 46)
        Me.cbAll.Name = "cbAll"
        Me.cbAll.Size = New System.Drawing.Size(108, 17)
        Me.cbAll.TabIndex = 33
        Me.cbAll.Text = "Show all columns"
        Me.cbAll.UseVisualStyleBackColor = True
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.rb1)
        Me.gb1.Controls.Add(Me.rb2)
        Me.gb1.Controls.Add(Me.rb3)
        Me.gb1.Location = New System.Drawing.Point(15, 35)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(208, 59)
        Me.gb1.TabIndex = 32
        Me.gb1.TabStop = False
        Me.gb1.Text = "First Rows"
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(15, 23)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(65, 17)
        Me.rb1.TabIndex = 16
        Me.rb1.TabStop = True
        Me.rb1.Text = "Top 100"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(88, 23)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(65, 17)
        Me.rb2.TabIndex = 17
        Me.rb2.TabStop = True
        Me.rb2.Text = "Top 500"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(160, 23)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(36, 17)
        Me.rb3.TabIndex = 18
        Me.rb3.TabStop = True
        Me.rb3.Text = "All"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 16)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Select a column that contains duplicates and first rows"
        '
        'btnApply
        '
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(366, 274)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(104, 25)
        Me.btnApply.TabIndex = 30
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'clb1
        '
        Me.clb1.BackColor = System.Drawing.Color.White
        Me.clb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.clb1.FormattingEnabled = True
        Me.clb1.Location = New System.Drawing.Point(2, 100)
        Me.clb1.Name = "clb1"
        Me.clb1.Size = New System.Drawing.Size(480, 167)
        Me.clb1.TabIndex = 29
        '
        'frmTopDuplicates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(486, 303)
        Me.Controls.Add(Me.cbSelectedColumn)
        Me.Controls.Add(Me.cbAll)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.clb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTopDuplicates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search for Duplicates on First Rows"
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbSelectedColumn As System.Windows.Forms.CheckBox
    Friend WithEvents cbAll As System.Windows.Forms.CheckBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents clb1 As System.Windows.Forms.CheckedListBox
End Class
