<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVisio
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
    'Non modificare nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVisio))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBgirasinistra = New System.Windows.Forms.ToolStripButton()
        Me.TSBgiradestra = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBflipexact = New System.Windows.Forms.ToolStripButton()
        Me.Rotateflipcontrario = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBdimensioni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBsalva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBsaveas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBPrint = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBoxGrandezza = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBoxGrandezza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBgirasinistra, Me.TSBgiradestra, Me.ToolStripSeparator1, Me.TSBflipexact, Me.Rotateflipcontrario, Me.ToolStripSeparator5, Me.TSBdimensioni, Me.ToolStripSeparator2, Me.TSBsalva, Me.ToolStripSeparator3, Me.TSBsaveas, Me.ToolStripSeparator4, Me.TSBPrint})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(505, 39)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSBgirasinistra
        '
        Me.TSBgirasinistra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBgirasinistra.Image = My.Resources.Resources.frecciasinistra
        Me.TSBgirasinistra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBgirasinistra.Name = "TSBgirasinistra"
        Me.TSBgirasinistra.Size = New System.Drawing.Size(36, 36)
        Me.TSBgirasinistra.Text = "ToolStripButton1"
        Me.TSBgirasinistra.ToolTipText = " Turn Left "
        '
        'TSBgiradestra
        '
        Me.TSBgiradestra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBgiradestra.Image = My.Resources.Resources.frecciadestra
        Me.TSBgiradestra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBgiradestra.Name = "TSBgiradestra"
        Me.TSBgiradestra.Size = New System.Drawing.Size(36, 36)
        Me.TSBgiradestra.Text = "ToolStripButton1"
        Me.TSBgiradestra.ToolTipText = " Turn Rigth "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'TSBflipexact
        '
        Me.TSBflipexact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBflipexact.Image = My.Resources.Resources.updown
        Me.TSBflipexact.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBflipexact.Name = "TSBflipexact"
        Me.TSBflipexact.Size = New System.Drawing.Size(36, 36)
        Me.TSBflipexact.ToolTipText = "Flip Mirrow "
        '
        'Rotateflipcontrario
        '
        Me.Rotateflipcontrario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Rotateflipcontrario.Image = My.Resources.Resources.spitcontariodownload
        Me.Rotateflipcontrario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Rotateflipcontrario.Name = "Rotateflipcontrario"
        Me.Rotateflipcontrario.Size = New System.Drawing.Size(36, 36)
        Me.Rotateflipcontrario.ToolTipText = " Plip Contrario "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'TSBdimensioni
        '
        Me.TSBdimensioni.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBdimensioni.Image = My.Resources.Resources.dimensioni
        Me.TSBdimensioni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBdimensioni.Name = "TSBdimensioni"
        Me.TSBdimensioni.Size = New System.Drawing.Size(36, 36)
        Me.TSBdimensioni.Text = "ToolStripButton1"
        Me.TSBdimensioni.ToolTipText = " Dimension "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'TSBsalva
        '
        Me.TSBsalva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBsalva.Image = My.Resources.Resources.salva
        Me.TSBsalva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBsalva.Name = "TSBsalva"
        Me.TSBsalva.Size = New System.Drawing.Size(36, 36)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'TSBsaveas
        '
        Me.TSBsaveas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBsaveas.Image = My.Resources.Resources.saveas1
        Me.TSBsaveas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBsaveas.Name = "TSBsaveas"
        Me.TSBsaveas.Size = New System.Drawing.Size(36, 36)
        Me.TSBsaveas.Text = "TSBsaveas"
        Me.TSBsaveas.ToolTipText = " Save as ..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'TSBPrint
        '
        Me.TSBPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBPrint.Image = My.Resources.Resources._66print0755
        Me.TSBPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBPrint.Name = "TSBPrint"
        Me.TSBPrint.Size = New System.Drawing.Size(36, 36)
        Me.TSBPrint.Text = "TSBprint"
        Me.TSBPrint.ToolTipText = " Print "
        '
        'PictureBoxGrandezza
        '
        Me.PictureBoxGrandezza.Location = New System.Drawing.Point(12, 51)
        Me.PictureBoxGrandezza.Name = "PictureBoxGrandezza"
        Me.PictureBoxGrandezza.Size = New System.Drawing.Size(223, 188)
        Me.PictureBoxGrandezza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxGrandezza.TabIndex = 0
        Me.PictureBoxGrandezza.TabStop = False
        '
        'FrmVisio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(505, 265)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBoxGrandezza)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmVisio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image ( Real Size )"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBoxGrandezza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxGrandezza As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBgirasinistra As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBgiradestra As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBdimensioni As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBsalva As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBsaveas As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TSBflipexact As System.Windows.Forms.ToolStripButton
    Friend WithEvents Rotateflipcontrario As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
End Class
