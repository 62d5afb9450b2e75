<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrimaryKey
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.rbNewColumn = New System.Windows.Forms.RadioButton()
        Me.txtColumnName = New System.Windows.Forms.TextBox()
        Me.rbExisting = New System.Windows.Forms.RadioButton()
        Me.cboColumns = New System.Windows.Forms.ComboBox()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.gb1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Add a primary key to the table"
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.rbNewColumn)
        Me.gb1.Controls.Add(Me.txtColumnName)
        Me.gb1.Controls.Add(Me.rbExisting)
        Me.gb1.Controls.Add(Me.cboColumns)
        Me.gb1.Location = New System.Drawing.Point(14, 35)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(317, 85)
        Me.gb1.TabIndex = 1
        Me.gb1.TabStop = False
        Me.gb1.Text = "Method"
        '
        'rbNewColumn
        '
        Me.rbNewColumn.AutoSize = True
        Me.rbNewColumn.Checked = True
        Me.rbNewColumn.Location = New System.Drawing.Point(10, 22)
        Me.rbNewColumn.Name = "rbNewColumn"
        Me.rbNewColumn.Size = New System.Drawing.Size(130, 17)
        Me.rbNewColumn.TabIndex = 0
        Me.rbNewColumn.TabStop = True
        Me.rbNewColumn.Text = "New key column:"
        Me.rbNewColumn.UseVisualStyleBackColor = True
        '
        'txtColumnName
        '
        Me.txtColumnName.Location = New System.Drawing.Point(160, 20)
        Me.txtColumnName.Name = "txtColumnName"
        Me.txtColumnName.Size = New System.Drawing.Size(145, 20)
        Me.txtColumnName.TabIndex = 1
        Me.txtColumnName.Text = "id"
        '
        'rbExisting
        '
        Me.rbExisting.AutoSize = True
        Me.rbExisting.Location = New System.Drawing.Point(10, 52)
        Me.rbExisting.Name = "rbExisting"
        Me.rbExisting.Size = New System.Drawing.Size(130, 17)
        Me.rbExisting.TabIndex = 2
        Me.rbExisting.Text = "Existing column:"
        Me.rbExisting.UseVisualStyleBackColor = True
        '
        'cboColumns
        '
        Me.cboColumns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColumns.Location = New System.Drawing.Point(160, 50)
        Me.cboColumns.Name = "cboColumns"
        Me.cboColumns.Size = New System.Drawing.Size(145, 21)
        Me.cboColumns.TabIndex = 3
        '
        'btnApply
        '
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(156, 130)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(84, 23)
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "OK"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(247, 130)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmPrimaryKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(345, 165)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmPrimaryKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add a primary key"
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbNewColumn As System.Windows.Forms.RadioButton
    Friend WithEvents txtColumnName As System.Windows.Forms.TextBox
    Friend WithEvents rbExisting As System.Windows.Forms.RadioButton
    Friend WithEvents cboColumns As System.Windows.Forms.ComboBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
