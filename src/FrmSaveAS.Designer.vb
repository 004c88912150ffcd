<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaveAS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSaveAS))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxPre = New System.Windows.Forms.TextBox()
        Me.TextBoxNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxPost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonCancella = New System.Windows.Forms.Button()
        Me.ButtonForward = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBgif = New System.Windows.Forms.RadioButton()
        Me.RBpng = New System.Windows.Forms.RadioButton()
        Me.RBbmp = New System.Windows.Forms.RadioButton()
        Me.RBjpg = New System.Windows.Forms.RadioButton()
        Me.RBJpeg = New System.Windows.Forms.RadioButton()
        Me.RBtutti = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "File Name Pre"
        '
        'TextBoxPre
        '
        Me.TextBoxPre.Location = New System.Drawing.Point(9, 29)
        Me.TextBoxPre.Name = "TextBoxPre"
        Me.TextBoxPre.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxPre.TabIndex = 2
        '
        'TextBoxNumber
        '
        Me.TextBoxNumber.Location = New System.Drawing.Point(189, 29)
        Me.TextBoxNumber.Name = "TextBoxNumber"
        Me.TextBoxNumber.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxNumber.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(189, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "NUMBER (optional) Defaut 0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBoxPost
        '
        Me.TextBoxPost.Location = New System.Drawing.Point(365, 29)
        Me.TextBoxPost.Name = "TextBoxPost"
        Me.TextBoxPost.Size = New System.Drawing.Size(170, 20)
        Me.TextBoxPost.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(365, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "File Name Post (optional)"
        '
        'ButtonCancella
        '
        Me.ButtonCancella.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancella.Location = New System.Drawing.Point(276, 121)
        Me.ButtonCancella.Name = "ButtonCancella"
        Me.ButtonCancella.Size = New System.Drawing.Size(109, 38)
        Me.ButtonCancella.TabIndex = 7
        Me.ButtonCancella.Text = "&Cancel"
        Me.ButtonCancella.UseVisualStyleBackColor = True
        '
        'ButtonForward
        '
        Me.ButtonForward.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonForward.Location = New System.Drawing.Point(426, 121)
        Me.ButtonForward.Name = "ButtonForward"
        Me.ButtonForward.Size = New System.Drawing.Size(109, 38)
        Me.ButtonForward.TabIndex = 8
        Me.ButtonForward.Text = "&Forward"
        Me.ButtonForward.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.RBgif)
        Me.GroupBox1.Controls.Add(Me.RBpng)
        Me.GroupBox1.Controls.Add(Me.RBbmp)
        Me.GroupBox1.Controls.Add(Me.RBjpg)
        Me.GroupBox1.Controls.Add(Me.RBJpeg)
        Me.GroupBox1.Controls.Add(Me.RBtutti)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(182, 112)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ESTENSION TYPE"
        '
        'RBgif
        '
        Me.RBgif.AutoSize = True
        Me.RBgif.Location = New System.Drawing.Point(125, 77)
        Me.RBgif.Name = "RBgif"
        Me.RBgif.Size = New System.Drawing.Size(42, 17)
        Me.RBgif.TabIndex = 5
        Me.RBgif.Text = "GIF"
        Me.RBgif.UseVisualStyleBackColor = True
        '
        'RBpng
        '
        Me.RBpng.AutoSize = True
        Me.RBpng.Location = New System.Drawing.Point(125, 54)
        Me.RBpng.Name = "RBpng"
        Me.RBpng.Size = New System.Drawing.Size(48, 17)
        Me.RBpng.TabIndex = 4
        Me.RBpng.Text = "PNG"
        Me.RBpng.UseVisualStyleBackColor = True
        '
        'RBbmp
        '
        Me.RBbmp.AutoSize = True
        Me.RBbmp.Location = New System.Drawing.Point(125, 31)
        Me.RBbmp.Name = "RBbmp"
        Me.RBbmp.Size = New System.Drawing.Size(48, 17)
        Me.RBbmp.TabIndex = 3
        Me.RBbmp.Text = "BMP"
        Me.RBbmp.UseVisualStyleBackColor = True
        '
        'RBjpg
        '
        Me.RBjpg.AutoSize = True
        Me.RBjpg.Location = New System.Drawing.Point(19, 77)
        Me.RBjpg.Name = "RBjpg"
        Me.RBjpg.Size = New System.Drawing.Size(45, 17)
        Me.RBjpg.TabIndex = 2
        Me.RBjpg.Text = "JPG"
        Me.RBjpg.UseVisualStyleBackColor = True
        '
        'RBJpeg
        '
        Me.RBJpeg.AutoSize = True
        Me.RBJpeg.Location = New System.Drawing.Point(19, 54)
        Me.RBJpeg.Name = "RBJpeg"
        Me.RBJpeg.Size = New System.Drawing.Size(52, 17)
        Me.RBJpeg.TabIndex = 1
        Me.RBJpeg.Text = "JPEG"
        Me.RBJpeg.UseVisualStyleBackColor = True
        '
        'RBtutti
        '
        Me.RBtutti.AutoSize = True
        Me.RBtutti.CheckAlign = System.Drawing.ContentAlignment.TopRight
        Me.RBtutti.Checked = True
        Me.RBtutti.Location = New System.Drawing.Point(19, 31)
        Me.RBtutti.Name = "RBtutti"
        Me.RBtutti.Size = New System.Drawing.Size(82, 17)
        Me.RBtutti.TabIndex = 0
        Me.RBtutti.TabStop = True
        Me.RBtutti.Text = "ALL TYPES"
        Me.RBtutti.UseVisualStyleBackColor = True
        '
        'FrmSaveAS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancella
        Me.ClientSize = New System.Drawing.Size(553, 186)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonForward)
        Me.Controls.Add(Me.ButtonCancella)
        Me.Controls.Add(Me.TextBoxPost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxNumber)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxPre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSaveAS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " SAVE "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPre As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPost As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancella As System.Windows.Forms.Button
    Friend WithEvents ButtonForward As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBgif As System.Windows.Forms.RadioButton
    Friend WithEvents RBpng As System.Windows.Forms.RadioButton
    Friend WithEvents RBbmp As System.Windows.Forms.RadioButton
    Friend WithEvents RBjpg As System.Windows.Forms.RadioButton
    Friend WithEvents RBJpeg As System.Windows.Forms.RadioButton
    Friend WithEvents RBtutti As System.Windows.Forms.RadioButton
End Class
