<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmvalidate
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmvalidate))
        Me.lblRemainingDays = New System.Windows.Forms.Label()
        Me.lblkey = New System.Windows.Forms.Label()
        Me.btnTrial = New System.Windows.Forms.Button()
        Me.btnActive = New System.Windows.Forms.Button()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.txtProductKey = New System.Windows.Forms.TextBox()
        Me.tmr1 = New System.Windows.Forms.Timer(Me.components)
        Me.llKnowMore = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.btnBuyLicense = New System.Windows.Forms.Button()
        Me.btnProxy = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRemainingDays
        '
        Me.lblRemainingDays.AutoSize = True
        Me.lblRemainingDays.Font = New System.Drawing.Font("Meiryo", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemainingDays.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblRemainingDays.Location = New System.Drawing.Point(83, 100)
        Me.lblRemainingDays.Name = "lblRemainingDays"
        Me.lblRemainingDays.Size = New System.Drawing.Size(203, 23)
        Me.lblRemainingDays.TabIndex = 15
        Me.lblRemainingDays.Text = "Remaining day(s) of trial :"
        '
        'lblkey
        '
        Me.lblkey.AutoSize = True
        Me.lblkey.Font = New System.Drawing.Font("Meiryo", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkey.Location = New System.Drawing.Point(19, 171)
        Me.lblkey.Name = "lblkey"
        Me.lblkey.Size = New System.Drawing.Size(151, 20)
        Me.lblkey.TabIndex = 14
        Me.lblkey.Text = "Enter the product key "
        '
        'btnTrial
        '
        Me.btnTrial.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnTrial.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTrial.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTrial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTrial.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrial.Location = New System.Drawing.Point(222, 265)
        Me.btnTrial.Name = "btnTrial"
        Me.btnTrial.Size = New System.Drawing.Size(94, 24)
        Me.btnTrial.TabIndex = 3
        Me.btnTrial.Text = "Try"
        Me.btnTrial.UseVisualStyleBackColor = True
        '
        'btnActive
        '
        Me.btnActive.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnActive.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnActive.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnActive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActive.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActive.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btnActive.Image = CType(resources.GetObject("btnActive.Image"), System.Drawing.Image)
        Me.btnActive.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnActive.Location = New System.Drawing.Point(322, 265)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(98, 24)
        Me.btnActive.TabIndex = 4
        Me.btnActive.Text = "Activate"
        Me.btnActive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tt1.SetToolTip(Me.btnActive, "Activate the product with a valid key")
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(19, 125)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(401, 15)
        Me.pb1.TabIndex = 11
        '
        'txtProductKey
        '
        Me.txtProductKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProductKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductKey.Location = New System.Drawing.Point(53, 196)
        Me.txtProductKey.Name = "txtProductKey"
        Me.txtProductKey.Size = New System.Drawing.Size(367, 22)
        Me.txtProductKey.TabIndex = 1
        Me.txtProductKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tt1.SetToolTip(Me.txtProductKey, "Enter the product key supplied by us")
        '
        'tmr1
        '
        '
        'llKnowMore
        '
        Me.llKnowMore.AutoSize = True
        Me.llKnowMore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llKnowMore.LinkColor = System.Drawing.Color.DarkBlue
        Me.llKnowMore.Location = New System.Drawing.Point(355, 56)
        Me.llKnowMore.Name = "llKnowMore"
        Me.llKnowMore.Size = New System.Drawing.Size(71, 15)
        Me.llKnowMore.TabIndex = 20
        Me.llKnowMore.TabStop = True
        Me.llKnowMore.Text = "Learn more"
        Me.tt1.SetToolTip(Me.llKnowMore, "Learn more about our activation policy")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel2.Location = New System.Drawing.Point(16, 221)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(208, 13)
        Me.LinkLabel2.TabIndex = 6
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "I had an issue when activating the product"
        '
        'btnBuyLicense
        '
        Me.btnBuyLicense.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnBuyLicense.FlatAppearance.BorderSize = 0
        Me.btnBuyLicense.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBuyLicense.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuyLicense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuyLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuyLicense.ForeColor = System.Drawing.Color.Maroon
        Me.btnBuyLicense.Image = CType(resources.GetObject("btnBuyLicense.Image"), System.Drawing.Image)
        Me.btnBuyLicense.Location = New System.Drawing.Point(373, 156)
        Me.btnBuyLicense.Name = "btnBuyLicense"
        Me.btnBuyLicense.Size = New System.Drawing.Size(34, 34)
        Me.btnBuyLicense.TabIndex = 31
        Me.btnBuyLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tt1.SetToolTip(Me.btnBuyLicense, "Get a product key")
        Me.btnBuyLicense.UseVisualStyleBackColor = True
        '
        'btnProxy
        '
        Me.btnProxy.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnProxy.FlatAppearance.BorderSize = 0
        Me.btnProxy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnProxy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnProxy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProxy.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProxy.ForeColor = System.Drawing.Color.Black
        Me.btnProxy.Image = CType(resources.GetObject("btnProxy.Image"), System.Drawing.Image)
        Me.btnProxy.Location = New System.Drawing.Point(23, 263)
        Me.btnProxy.Name = "btnProxy"
        Me.btnProxy.Size = New System.Drawing.Size(37, 25)
        Me.btnProxy.TabIndex = 32
        Me.btnProxy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tt1.SetToolTip(Me.btnProxy, "Set up a proxy server")
        Me.btnProxy.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 196)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(-14, -8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 62)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(88, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(361, 30)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Product Activation - Wizard"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tt1
        '
        Me.tt1.ShowAlways = True
        Me.tt1.ToolTipTitle = "Product Activation"
        '
        'frmvalidate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(432, 300)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnProxy)
        Me.Controls.Add(Me.btnBuyLicense)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.llKnowMore)
        Me.Controls.Add(Me.lblRemainingDays)
        Me.Controls.Add(Me.lblkey)
        Me.Controls.Add(Me.btnTrial)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.txtProductKey)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmvalidate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Activation"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRemainingDays As System.Windows.Forms.Label
    Friend WithEvents lblkey As System.Windows.Forms.Label
    Friend WithEvents btnTrial As System.Windows.Forms.Button
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents pb1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtProductKey As System.Windows.Forms.TextBox
    Friend WithEvents tmr1 As System.Windows.Forms.Timer
    Friend WithEvents llKnowMore As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnBuyLicense As System.Windows.Forms.Button
    Friend WithEvents btnProxy As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tt1 As System.Windows.Forms.ToolTip
End Class
