<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMuovi
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMuovi))
        Me.PanelPosition = New System.Windows.Forms.Panel()
        Me.RBnumber = New System.Windows.Forms.RadioButton()
        Me.RBatthebottom = New System.Windows.Forms.RadioButton()
        Me.RBatthetop = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonBottom = New System.Windows.Forms.Button()
        Me.ButtonTOP = New System.Windows.Forms.Button()
        Me.NUDPOS = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxPOS = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.PanelPosition.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NUDPOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPosition
        '
        Me.PanelPosition.BackColor = System.Drawing.Color.Red
        Me.PanelPosition.Controls.Add(Me.NumericUpDown1)
        Me.PanelPosition.Controls.Add(Me.RBnumber)
        Me.PanelPosition.Controls.Add(Me.RBatthebottom)
        Me.PanelPosition.Controls.Add(Me.RBatthetop)
        Me.PanelPosition.Location = New System.Drawing.Point(12, 12)
        Me.PanelPosition.Name = "PanelPosition"
        Me.PanelPosition.Size = New System.Drawing.Size(275, 123)
        Me.PanelPosition.TabIndex = 0
        '
        'RBnumber
        '
        Me.RBnumber.AutoSize = True
        Me.RBnumber.BackColor = System.Drawing.Color.White
        Me.RBnumber.Location = New System.Drawing.Point(24, 81)
        Me.RBnumber.Name = "RBnumber"
        Me.RBnumber.Size = New System.Drawing.Size(137, 17)
        Me.RBnumber.TabIndex = 2
        Me.RBnumber.Text = "At the Number in the list"
        Me.RBnumber.UseVisualStyleBackColor = False
        '
        'RBatthebottom
        '
        Me.RBatthebottom.AutoSize = True
        Me.RBatthebottom.BackColor = System.Drawing.Color.White
        Me.RBatthebottom.Location = New System.Drawing.Point(24, 42)
        Me.RBatthebottom.Name = "RBatthebottom"
        Me.RBatthebottom.Size = New System.Drawing.Size(87, 17)
        Me.RBatthebottom.TabIndex = 1
        Me.RBatthebottom.Text = "At the Botton"
        Me.RBatthebottom.UseVisualStyleBackColor = False
        '
        'RBatthetop
        '
        Me.RBatthetop.AutoSize = True
        Me.RBatthetop.BackColor = System.Drawing.Color.White
        Me.RBatthetop.Checked = True
        Me.RBatthetop.Location = New System.Drawing.Point(24, 19)
        Me.RBatthetop.Name = "RBatthetop"
        Me.RBatthetop.Size = New System.Drawing.Size(75, 17)
        Me.RBatthetop.TabIndex = 0
        Me.RBatthetop.TabStop = True
        Me.RBatthetop.Text = "At the Top"
        Me.RBatthetop.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(418, 153)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(12, 153)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Chocolate
        Me.Panel1.Controls.Add(Me.ButtonBottom)
        Me.Panel1.Controls.Add(Me.ButtonTOP)
        Me.Panel1.Controls.Add(Me.NUDPOS)
        Me.Panel1.Controls.Add(Me.CheckBoxPOS)
        Me.Panel1.Location = New System.Drawing.Point(319, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(174, 123)
        Me.Panel1.TabIndex = 3
        '
        'ButtonBottom
        '
        Me.ButtonBottom.Location = New System.Drawing.Point(76, 88)
        Me.ButtonBottom.Name = "ButtonBottom"
        Me.ButtonBottom.Size = New System.Drawing.Size(73, 21)
        Me.ButtonBottom.TabIndex = 6
        Me.ButtonBottom.Text = "BOTTOM"
        Me.ButtonBottom.UseVisualStyleBackColor = True
        '
        'ButtonTOP
        '
        Me.ButtonTOP.Location = New System.Drawing.Point(30, 88)
        Me.ButtonTOP.Name = "ButtonTOP"
        Me.ButtonTOP.Size = New System.Drawing.Size(40, 21)
        Me.ButtonTOP.TabIndex = 5
        Me.ButtonTOP.Text = "TOP"
        Me.ButtonTOP.UseVisualStyleBackColor = True
        '
        'NUDPOS
        '
        Me.NUDPOS.Location = New System.Drawing.Point(51, 51)
        Me.NUDPOS.Name = "NUDPOS"
        Me.NUDPOS.Size = New System.Drawing.Size(72, 20)
        Me.NUDPOS.TabIndex = 4
        '
        'CheckBoxPOS
        '
        Me.CheckBoxPOS.AutoSize = True
        Me.CheckBoxPOS.BackColor = System.Drawing.Color.White
        Me.CheckBoxPOS.Location = New System.Drawing.Point(34, 19)
        Me.CheckBoxPOS.Name = "CheckBoxPOS"
        Me.CheckBoxPOS.Size = New System.Drawing.Size(115, 17)
        Me.CheckBoxPOS.TabIndex = 0
        Me.CheckBoxPOS.Text = "Number of Position"
        Me.CheckBoxPOS.UseVisualStyleBackColor = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(167, 81)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(89, 20)
        Me.NumericUpDown1.TabIndex = 3
        '
        'FrmMuovi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 196)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelPosition)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMuovi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MOVE"
        Me.PanelPosition.ResumeLayout(False)
        Me.PanelPosition.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NUDPOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelPosition As System.Windows.Forms.Panel
    Friend WithEvents RBnumber As System.Windows.Forms.RadioButton
    Friend WithEvents RBatthebottom As System.Windows.Forms.RadioButton
    Friend WithEvents RBatthetop As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonBottom As System.Windows.Forms.Button
    Friend WithEvents ButtonTOP As System.Windows.Forms.Button
    Friend WithEvents NUDPOS As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxPOS As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
End Class
