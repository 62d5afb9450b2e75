<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResumeData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResumeData))
        Me.pg1 = New System.Windows.Forms.PropertyGrid()
        Me.SuspendLayout()
        '
        'pg1
        '
        Me.pg1.BackColor = System.Drawing.Color.DimGray
        Me.pg1.CategoryForeColor = System.Drawing.Color.Black
        Me.pg1.CommandsBackColor = System.Drawing.Color.White
        Me.pg1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pg1.Location = New System.Drawing.Point(0, 0)
        Me.pg1.Name = "pg1"
        Me.pg1.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.pg1.Size = New System.Drawing.Size(300, 262)
        Me.pg1.TabIndex = 76
        '
        'frmResumeData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 262)
        Me.Controls.Add(Me.pg1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmResumeData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quickly calculation"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pg1 As System.Windows.Forms.PropertyGrid
End Class
