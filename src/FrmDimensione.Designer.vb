<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDimensione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDimensione))
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBcustom = New System.Windows.Forms.RadioButton()
        Me.RB25 = New System.Windows.Forms.RadioButton()
        Me.RB50 = New System.Windows.Forms.RadioButton()
        Me.RB100 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBoxLarghezza = New System.Windows.Forms.TextBox()
        Me.TextBoxAltezza = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxPixel = New System.Windows.Forms.CheckBox()
        Me.CheckBoxASPratio = New System.Windows.Forms.CheckBox()
        Me.ButtonfORWARD = New System.Windows.Forms.Button()
        Me.PictureBoxIMM = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxIMM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(12, 197)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(116, 34)
        Me.ButtonCancel.TabIndex = 0
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Salmon
        Me.Panel1.Controls.Add(Me.RBcustom)
        Me.Panel1.Controls.Add(Me.RB25)
        Me.Panel1.Controls.Add(Me.RB50)
        Me.Panel1.Controls.Add(Me.RB100)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(103, 157)
        Me.Panel1.TabIndex = 1
        '
        'RBcustom
        '
        Me.RBcustom.AutoSize = True
        Me.RBcustom.BackColor = System.Drawing.Color.MistyRose
        Me.RBcustom.Location = New System.Drawing.Point(17, 118)
        Me.RBcustom.Name = "RBcustom"
        Me.RBcustom.Size = New System.Drawing.Size(60, 17)
        Me.RBcustom.TabIndex = 3
        Me.RBcustom.Text = "Custom"
        Me.RBcustom.UseVisualStyleBackColor = False
        '
        'RB25
        '
        Me.RB25.AutoSize = True
        Me.RB25.BackColor = System.Drawing.Color.MistyRose
        Me.RB25.Location = New System.Drawing.Point(17, 83)
        Me.RB25.Name = "RB25"
        Me.RB25.Size = New System.Drawing.Size(45, 17)
        Me.RB25.TabIndex = 2
        Me.RB25.Text = "25%"
        Me.RB25.UseVisualStyleBackColor = False
        '
        'RB50
        '
        Me.RB50.AutoSize = True
        Me.RB50.BackColor = System.Drawing.Color.MistyRose
        Me.RB50.Location = New System.Drawing.Point(17, 51)
        Me.RB50.Name = "RB50"
        Me.RB50.Size = New System.Drawing.Size(45, 17)
        Me.RB50.TabIndex = 1
        Me.RB50.Text = "50%"
        Me.RB50.UseVisualStyleBackColor = False
        '
        'RB100
        '
        Me.RB100.AutoSize = True
        Me.RB100.BackColor = System.Drawing.Color.MistyRose
        Me.RB100.Checked = True
        Me.RB100.Location = New System.Drawing.Point(17, 19)
        Me.RB100.Name = "RB100"
        Me.RB100.Size = New System.Drawing.Size(51, 17)
        Me.RB100.TabIndex = 0
        Me.RB100.TabStop = True
        Me.RB100.Text = "100%"
        Me.RB100.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.PeachPuff
        Me.Panel2.Controls.Add(Me.TextBoxLarghezza)
        Me.Panel2.Controls.Add(Me.TextBoxAltezza)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.CheckBoxPixel)
        Me.Panel2.Controls.Add(Me.CheckBoxASPratio)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(143, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 157)
        Me.Panel2.TabIndex = 2
        '
        'TextBoxLarghezza
        '
        Me.TextBoxLarghezza.Location = New System.Drawing.Point(24, 113)
        Me.TextBoxLarghezza.Name = "TextBoxLarghezza"
        Me.TextBoxLarghezza.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxLarghezza.TabIndex = 5
        '
        'TextBoxAltezza
        '
        Me.TextBoxAltezza.Location = New System.Drawing.Point(24, 69)
        Me.TextBoxAltezza.Name = "TextBoxAltezza"
        Me.TextBoxAltezza.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxAltezza.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "WITH"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "HEIGHT"
        '
        'CheckBoxPixel
        '
        Me.CheckBoxPixel.AutoSize = True
        Me.CheckBoxPixel.Checked = True
        Me.CheckBoxPixel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPixel.Location = New System.Drawing.Point(90, 20)
        Me.CheckBoxPixel.Name = "CheckBoxPixel"
        Me.CheckBoxPixel.Size = New System.Drawing.Size(53, 17)
        Me.CheckBoxPixel.TabIndex = 1
        Me.CheckBoxPixel.Text = "Pixels"
        Me.CheckBoxPixel.UseVisualStyleBackColor = True
        '
        'CheckBoxASPratio
        '
        Me.CheckBoxASPratio.AutoSize = True
        Me.CheckBoxASPratio.Checked = True
        Me.CheckBoxASPratio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxASPratio.Location = New System.Drawing.Point(24, 20)
        Me.CheckBoxASPratio.Name = "CheckBoxASPratio"
        Me.CheckBoxASPratio.Size = New System.Drawing.Size(51, 17)
        Me.CheckBoxASPratio.TabIndex = 0
        Me.CheckBoxASPratio.Text = "Ratio"
        Me.CheckBoxASPratio.UseVisualStyleBackColor = True
        '
        'ButtonfORWARD
        '
        Me.ButtonfORWARD.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonfORWARD.Location = New System.Drawing.Point(202, 197)
        Me.ButtonfORWARD.Name = "ButtonfORWARD"
        Me.ButtonfORWARD.Size = New System.Drawing.Size(116, 34)
        Me.ButtonfORWARD.TabIndex = 3
        Me.ButtonfORWARD.Text = "&FORWARD"
        Me.ButtonfORWARD.UseVisualStyleBackColor = True
        '
        'PictureBoxIMM
        '
        Me.PictureBoxIMM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxIMM.Location = New System.Drawing.Point(118, 175)
        Me.PictureBoxIMM.Name = "PictureBoxIMM"
        Me.PictureBoxIMM.Size = New System.Drawing.Size(100, 50)
        Me.PictureBoxIMM.TabIndex = 4
        Me.PictureBoxIMM.TabStop = False
        Me.PictureBoxIMM.Visible = False
        '
        'FrmDimensione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(333, 261)
        Me.Controls.Add(Me.PictureBoxIMM)
        Me.Controls.Add(Me.ButtonfORWARD)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDimensione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Free Dimension"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBoxIMM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RBcustom As System.Windows.Forms.RadioButton
    Friend WithEvents RB25 As System.Windows.Forms.RadioButton
    Friend WithEvents RB50 As System.Windows.Forms.RadioButton
    Friend WithEvents RB100 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxLarghezza As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAltezza As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPixel As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxASPratio As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonfORWARD As System.Windows.Forms.Button
    Friend WithEvents PictureBoxIMM As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
