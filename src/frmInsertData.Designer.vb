<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsertData
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsertData))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.btnApplyAction = New System.Windows.Forms.Button()
        Me.gbDelimiter = New System.Windows.Forms.GroupBox()
        Me.cbDelPoint = New System.Windows.Forms.CheckBox()
        Me.cbDelTab = New System.Windows.Forms.CheckBox()
        Me.cbDelSpace = New System.Windows.Forms.CheckBox()
        Me.cbDelComma = New System.Windows.Forms.CheckBox()
        Me.cbDelOther = New System.Windows.Forms.CheckBox()
        Me.txtCBOther = New System.Windows.Forms.TextBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInputFile = New System.Windows.Forms.TextBox()
        Me.btnOpenFile = New System.Windows.Forms.Button()
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.gbDelimiter.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(6, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(346, 2)
        Me.Label3.TabIndex = 201
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 15)
        Me.Label2.TabIndex = 200
        Me.Label2.Text = "Select a input file to add new data to the grid"
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Location = New System.Drawing.Point(10, 9)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(0, 13)
        Me.lblExplanation.TabIndex = 199
        '
        'btnApplyAction
        '
        Me.btnApplyAction.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyAction.Location = New System.Drawing.Point(251, 238)
        Me.btnApplyAction.Name = "btnApplyAction"
        Me.btnApplyAction.Size = New System.Drawing.Size(88, 24)
        Me.btnApplyAction.TabIndex = 198
        Me.btnApplyAction.Text = "&Apply"
        Me.btnApplyAction.UseVisualStyleBackColor = True
        '
        'gbDelimiter
        '
        Me.gbDelimiter.Controls.Add(Me.cbDelPoint)
        Me.gbDelimiter.Controls.Add(Me.cbDelTab)
        Me.gbDelimiter.Controls.Add(Me.cbDelSpace)
        Me.gbDelimiter.Controls.Add(Me.cbDelComma)
        Me.gbDelimiter.Controls.Add(Me.cbDelOther)
        Me.gbDelimiter.Controls.Add(Me.txtCBOther)
        Me.gbDelimiter.Location = New System.Drawing.Point(17, 132)
        Me.gbDelimiter.Name = "gbDelimiter"
        Me.gbDelimiter.Size = New System.Drawing.Size(332, 100)
        Me.gbDelimiter.TabIndex = 197
        Me.gbDelimiter.TabStop = False
        Me.gbDelimiter.Text = "Delimiter"
        '
        'cbDelPoint
        '
        Me.cbDelPoint.AutoSize = True
        Me.cbDelPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelPoint.Location = New System.Drawing.Point(174, 19)
        Me.cbDelPoint.Name = "cbDelPoint"
        Me.cbDelPoint.Size = New System.Drawing.Size(50, 17)
        Me.cbDelPoint.TabIndex = 152
        Me.cbDelPoint.Text = "Point"
        Me.cbDelPoint.UseVisualStyleBackColor = True
        '
        'cbDelTab
        '
        Me.cbDelTab.AutoSize = True
        Me.cbDelTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelTab.Location = New System.Drawing.Point(89, 42)
        Me.cbDelTab.Name = "cbDelTab"
        Me.cbDelTab.Size = New System.Drawing.Size(48, 17)
        Me.cbDelTab.TabIndex = 153
        Me.cbDelTab.Text = "Tab "
        Me.cbDelTab.UseVisualStyleBackColor = True
        '
        'cbDelSpace
        '
        Me.cbDelSpace.AutoSize = True
        Me.cbDelSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelSpace.Location = New System.Drawing.Point(174, 42)
        Me.cbDelSpace.Name = "cbDelSpace"
        Me.cbDelSpace.Size = New System.Drawing.Size(60, 17)
        Me.cbDelSpace.TabIndex = 154
        Me.cbDelSpace.Text = "Space "
        Me.cbDelSpace.UseVisualStyleBackColor = True
        '
        'cbDelComma
        '
        Me.cbDelComma.AutoSize = True
        Me.cbDelComma.Checked = True
        Me.cbDelComma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDelComma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelComma.Location = New System.Drawing.Point(89, 19)
        Me.cbDelComma.Name = "cbDelComma"
        Me.cbDelComma.Size = New System.Drawing.Size(64, 17)
        Me.cbDelComma.TabIndex = 151
        Me.cbDelComma.Text = "Comma "
        Me.cbDelComma.UseVisualStyleBackColor = True
        '
        'cbDelOther
        '
        Me.cbDelOther.AutoSize = True
        Me.cbDelOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbDelOther.Location = New System.Drawing.Point(89, 68)
        Me.cbDelOther.Name = "cbDelOther"
        Me.cbDelOther.Size = New System.Drawing.Size(58, 17)
        Me.cbDelOther.TabIndex = 155
        Me.cbDelOther.Text = "Other :"
        Me.cbDelOther.UseVisualStyleBackColor = True
        '
        'txtCBOther
        '
        Me.txtCBOther.Location = New System.Drawing.Point(148, 65)
        Me.txtCBOther.Name = "txtCBOther"
        Me.txtCBOther.Size = New System.Drawing.Size(39, 20)
        Me.txtCBOther.TabIndex = 156
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.Label1)
        Me.gb1.Controls.Add(Me.txtInputFile)
        Me.gb1.Controls.Add(Me.btnOpenFile)
        Me.gb1.Location = New System.Drawing.Point(17, 48)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(332, 80)
        Me.gb1.TabIndex = 196
        Me.gb1.TabStop = False
        Me.gb1.Text = "Input Format"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "You can choose between CSV and TXT formats."
        '
        'txtInputFile
        '
        Me.txtInputFile.Location = New System.Drawing.Point(17, 32)
        Me.txtInputFile.Name = "txtInputFile"
        Me.txtInputFile.ReadOnly = True
        Me.txtInputFile.Size = New System.Drawing.Size(224, 20)
        Me.txtInputFile.TabIndex = 1
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Font = New System.Drawing.Font("Meiryo", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFile.Location = New System.Drawing.Point(247, 30)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(75, 24)
        Me.btnOpenFile.TabIndex = 0
        Me.btnOpenFile.Text = "&Browse..."
        Me.btnOpenFile.UseVisualStyleBackColor = True
        '
        'frmInsertData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(359, 268)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblExplanation)
        Me.Controls.Add(Me.btnApplyAction)
        Me.Controls.Add(Me.gbDelimiter)
        Me.Controls.Add(Me.gb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsertData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Data"
        Me.gbDelimiter.ResumeLayout(False)
        Me.gbDelimiter.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblExplanation As System.Windows.Forms.Label
    Friend WithEvents btnApplyAction As System.Windows.Forms.Button
    Friend WithEvents gbDelimiter As System.Windows.Forms.GroupBox
    Friend WithEvents cbDelPoint As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelTab As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelSpace As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelComma As System.Windows.Forms.CheckBox
    Friend WithEvents cbDelOther As System.Windows.Forms.CheckBox
    Friend WithEvents txtCBOther As System.Windows.Forms.TextBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtInputFile As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenFile As System.Windows.Forms.Button
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider
End Class
