<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class table_new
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtdbshow = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTableName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudColumns = New System.Windows.Forms.NumericUpDown()
        Me.dgvColumns = New System.Windows.Forms.DataGridView()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNotNull = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colPK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.txtpreview = New System.Windows.Forms.TextBox()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtcnn = New System.Windows.Forms.TextBox()
        Me.txthidedatabase = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' The columns first: setting the spinner below sets the grid's row count, which adds a column to a grid that has none.
        Me.dgvColumns.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colType, Me.colLength, Me.colNotNull, Me.colPK})
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Sienna
        Me.GroupBox1.Controls.Add(Me.txtdbshow)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(-8, -11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtdbshow
        '
        Me.txtdbshow.BackColor = System.Drawing.Color.Gainsboro
        Me.txtdbshow.Location = New System.Drawing.Point(143, 14)
        Me.txtdbshow.Name = "txtdbshow"
        Me.txtdbshow.ReadOnly = True
        Me.txtdbshow.Size = New System.Drawing.Size(250, 20)
        Me.txtdbshow.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current schema: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Table name :"
        '
        'txtTableName
        '
        Me.txtTableName.Location = New System.Drawing.Point(95, 55)
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.Size = New System.Drawing.Size(190, 20)
        Me.txtTableName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(305, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Columns :"
        '
        'nudColumns
        '
        Me.nudColumns.Location = New System.Drawing.Point(365, 55)
        Me.nudColumns.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudColumns.Name = "nudColumns"
        Me.nudColumns.Size = New System.Drawing.Size(50, 20)
        Me.nudColumns.TabIndex = 4
        Me.nudColumns.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dgvColumns
        '
        Me.dgvColumns.AllowUserToAddRows = False
        Me.dgvColumns.BackgroundColor = System.Drawing.Color.White
        Me.dgvColumns.Location = New System.Drawing.Point(12, 85)
        Me.dgvColumns.Name = "dgvColumns"
        Me.dgvColumns.Size = New System.Drawing.Size(520, 170)
        Me.dgvColumns.TabIndex = 5
        '
        'colName
        '
        Me.colName.HeaderText = "Column name"
        Me.colName.Name = "colName"
        Me.colName.Width = 150
        '
        'colType
        '
        Me.colType.HeaderText = "Data type"
        Me.colType.Name = "colType"
        Me.colType.Width = 140
        '
        'colLength
        '
        Me.colLength.HeaderText = "Length"
        Me.colLength.Name = "colLength"
        Me.colLength.Width = 60
        '
        'colNotNull
        '
        Me.colNotNull.HeaderText = "Not null"
        Me.colNotNull.Name = "colNotNull"
        Me.colNotNull.Width = 60
        '
        'colPK
        '
        Me.colPK.HeaderText = "Primary key"
        Me.colPK.Name = "colPK"
        Me.colPK.Width = 70
        '
        'txtpreview
        '
        Me.txtpreview.BackColor = System.Drawing.Color.White
        Me.txtpreview.Location = New System.Drawing.Point(12, 263)
        Me.txtpreview.Multiline = True
        Me.txtpreview.Name = "txtpreview"
        Me.txtpreview.ReadOnly = True
        Me.txtpreview.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpreview.Size = New System.Drawing.Size(520, 100)
        Me.txtpreview.TabIndex = 6
        '
        'btnPreview
        '
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Location = New System.Drawing.Point(282, 372)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPreview.TabIndex = 7
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreate.Location = New System.Drawing.Point(370, 372)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(75, 23)
        Me.btnCreate.TabIndex = 8
        Me.btnCreate.Text = "Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(457, 372)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtcnn
        '
        Me.txtcnn.Location = New System.Drawing.Point(12, 374)
        Me.txtcnn.Name = "txtcnn"
        Me.txtcnn.Size = New System.Drawing.Size(40, 20)
        Me.txtcnn.TabIndex = 10
        '
        'txthidedatabase
        '
        Me.txthidedatabase.Location = New System.Drawing.Point(58, 374)
        Me.txthidedatabase.Name = "txthidedatabase"
        Me.txthidedatabase.Size = New System.Drawing.Size(40, 20)
        Me.txthidedatabase.TabIndex = 11
        '
        'table_new
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(544, 405)
        Me.Controls.Add(Me.txthidedatabase)
        Me.Controls.Add(Me.txtcnn)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.txtpreview)
        Me.Controls.Add(Me.dgvColumns)
        Me.Controls.Add(Me.nudColumns)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTableName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "table_new"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New table"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtdbshow As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTableName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents dgvColumns As System.Windows.Forms.DataGridView
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colLength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNotNull As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colPK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents txtpreview As System.Windows.Forms.TextBox
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtcnn As System.Windows.Forms.TextBox
    Friend WithEvents txthidedatabase As System.Windows.Forms.TextBox
End Class
