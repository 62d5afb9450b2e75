<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColFilter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColFilter))
        Me.txthidevalue2 = New System.Windows.Forms.TextBox()
        Me.txthideValue = New System.Windows.Forms.TextBox()
        Me.lblColumn = New System.Windows.Forms.Label()
        Me.txthidequery = New System.Windows.Forms.TextBox()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.cboFilter2 = New System.Windows.Forms.ComboBox()
        Me.cbofilter1 = New System.Windows.Forms.ComboBox()
        Me.txtValue2 = New System.Windows.Forms.TextBox()
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.cb2 = New System.Windows.Forms.CheckBox()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.txthidecol = New System.Windows.Forms.TextBox()
        Me.SuspendLayout
        '
        'txthidevalue2
        '
        Me.txthidevalue2.Location = New System.Drawing.Point(251, 123)
        Me.txthidevalue2.Name = "txthidevalue2"
        Me.txthidevalue2.Size = New System.Drawing.Size(38, 20)
        Me.txthidevalue2.TabIndex = 29
        '
        'txthideValue
        '
        Me.txthideValue.Location = New System.Drawing.Point(207, 123)
        Me.txthideValue.Name = "txthideValue"
        Me.txthideValue.Size = New System.Drawing.Size(38, 20)
        Me.txthideValue.TabIndex = 28
        '
        'lblColumn
        '
        Me.lblColumn.AutoSize = true
        Me.lblColumn.Location = New System.Drawing.Point(13, 7)
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Size = New System.Drawing.Size(13, 13)
        Me.lblColumn.TabIndex = 27
        Me.lblColumn.Text = "?"
        '
        'txthidequery
        '
        Me.txthidequery.Location = New System.Drawing.Point(163, 123)
        Me.txthidequery.Name = "txthidequery"
        Me.txthidequery.Size = New System.Drawing.Size(38, 20)
        Me.txthidequery.TabIndex = 26
        '
        'btnApply
        '
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Location = New System.Drawing.Point(318, 123)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(100, 25)
        Me.btnApply.TabIndex = 25
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = true
        '
        'cboFilter2
        '
        Me.cboFilter2.FormattingEnabled = true
        Me.cboFilter2.Location = New System.Drawing.Point(12, 88)
        Me.cboFilter2.Name = "cboFilter2"
        Me.cboFilter2.Size = New System.Drawing.Size(158, 21)
        Me.cboFilter2.TabIndex = 24
        '
        'cbofilter1
        '
        Me.cbofilter1.FormattingEnabled = true
        Me.cbofilter1.Location = New System.Drawing.Point(12, 30)
        Me.cbofilter1.Name = "cbofilter1"
        Me.cbofilter1.Size = New System.Drawing.Size(158, 21)
        Me.cbofilter1.TabIndex = 23
        '
        'txtValue2
        '
        Me.txtValue2.Location = New System.Drawing.Point(199, 88)
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(219, 20)
        Me.txtValue2.TabIndex = 22
        '
        'txtValue1
        '
        Me.txtValue1.Location = New System.Drawing.Point(199, 31)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(219, 20)
        Me.txtValue1.TabIndex = 21
        '
        'cb2
        '
        Me.cb2.AutoSize = true
        Me.cb2.Location = New System.Drawing.Point(67, 61)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(42, 17)
        Me.cb2.TabIndex = 20
        Me.cb2.Text = "OR"
        Me.cb2.UseVisualStyleBackColor = true
        '
        'cb1
        '
        Me.cb1.AutoSize = true
        Me.cb1.Location = New System.Drawing.Point(12, 61)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(49, 17)
        Me.cb1.TabIndex = 19
        Me.cb1.Text = "AND"
        Me.cb1.UseVisualStyleBackColor = true
        '
        'txthidecol
        '
        Me.txthidecol.Location = New System.Drawing.Point(119, 123)
        Me.txthidecol.Name = "txthidecol"
        Me.txthidecol.Size = New System.Drawing.Size(38, 20)
        Me.txthidecol.TabIndex = 30
        '
        'frmColFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(430, 156)
        Me.Controls.Add(Me.txthidecol)
        Me.Controls.Add(Me.txthidevalue2)
        Me.Controls.Add(Me.txthideValue)
        Me.Controls.Add(Me.lblColumn)
        Me.Controls.Add(Me.txthidequery)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.cboFilter2)
        Me.Controls.Add(Me.cbofilter1)
        Me.Controls.Add(Me.txtValue2)
        Me.Controls.Add(Me.txtValue1)
        Me.Controls.Add(Me.cb2)
        Me.Controls.Add(Me.cb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.Name = "frmColFilter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Column & Filter"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents txthidevalue2 As System.Windows.Forms.TextBox
    Friend WithEvents txthideValue As System.Windows.Forms.TextBox
    Friend WithEvents lblColumn As System.Windows.Forms.Label
    Friend WithEvents txthidequery As System.Windows.Forms.TextBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents cboFilter2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbofilter1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txthidecol As System.Windows.Forms.TextBox
End Class
