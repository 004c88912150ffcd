<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStampaLista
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStampaLista))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonFont = New System.Windows.Forms.Button()
        Me.ButtonAnnulla = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButtonTutteListe = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLista2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLista1 = New System.Windows.Forms.RadioButton()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 97)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "&Print"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 51)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "P&Rewiev"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ButtonFont
        '
        Me.ButtonFont.Location = New System.Drawing.Point(12, 12)
        Me.ButtonFont.Name = "ButtonFont"
        Me.ButtonFont.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFont.TabIndex = 2
        Me.ButtonFont.Text = "&Font"
        Me.ButtonFont.UseVisualStyleBackColor = True
        '
        'ButtonAnnulla
        '
        Me.ButtonAnnulla.Location = New System.Drawing.Point(12, 145)
        Me.ButtonAnnulla.Name = "ButtonAnnulla"
        Me.ButtonAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAnnulla.TabIndex = 3
        Me.ButtonAnnulla.Text = "&Cancrl"
        Me.ButtonAnnulla.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Chocolate
        Me.Panel1.Controls.Add(Me.RadioButtonTutteListe)
        Me.Panel1.Controls.Add(Me.RadioButtonLista2)
        Me.Panel1.Controls.Add(Me.RadioButtonLista1)
        Me.Panel1.Location = New System.Drawing.Point(105, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(112, 156)
        Me.Panel1.TabIndex = 4
        '
        'RadioButtonTutteListe
        '
        Me.RadioButtonTutteListe.AutoSize = True
        Me.RadioButtonTutteListe.BackColor = System.Drawing.Color.White
        Me.RadioButtonTutteListe.Checked = True
        Me.RadioButtonTutteListe.Location = New System.Drawing.Point(15, 78)
        Me.RadioButtonTutteListe.Name = "RadioButtonTutteListe"
        Me.RadioButtonTutteListe.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonTutteListe.TabIndex = 2
        Me.RadioButtonTutteListe.TabStop = True
        Me.RadioButtonTutteListe.Text = "Both"
        Me.RadioButtonTutteListe.UseVisualStyleBackColor = False
        '
        'RadioButtonLista2
        '
        Me.RadioButtonLista2.AutoSize = True
        Me.RadioButtonLista2.BackColor = System.Drawing.Color.White
        Me.RadioButtonLista2.Location = New System.Drawing.Point(15, 45)
        Me.RadioButtonLista2.Name = "RadioButtonLista2"
        Me.RadioButtonLista2.Size = New System.Drawing.Size(81, 17)
        Me.RadioButtonLista2.TabIndex = 1
        Me.RadioButtonLista2.Text = "Second List"
        Me.RadioButtonLista2.UseVisualStyleBackColor = False
        '
        'RadioButtonLista1
        '
        Me.RadioButtonLista1.AutoSize = True
        Me.RadioButtonLista1.BackColor = System.Drawing.Color.White
        Me.RadioButtonLista1.Location = New System.Drawing.Point(15, 15)
        Me.RadioButtonLista1.Name = "RadioButtonLista1"
        Me.RadioButtonLista1.Size = New System.Drawing.Size(63, 17)
        Me.RadioButtonLista1.TabIndex = 0
        Me.RadioButtonLista1.Text = "First List"
        Me.RadioButtonLista1.UseVisualStyleBackColor = False
        '
        'FrmStampaLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 185)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonAnnulla)
        Me.Controls.Add(Me.ButtonFont)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmStampaLista"
        Me.Text = "Print List"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonFont As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnulla As System.Windows.Forms.Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RadioButtonTutteListe As RadioButton
    Friend WithEvents RadioButtonLista2 As RadioButton
    Friend WithEvents RadioButtonLista1 As RadioButton
    Friend WithEvents FontDialog1 As FontDialog
End Class
