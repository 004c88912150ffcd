<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.LabelTitolo = New System.Windows.Forms.Label()
        Me.LabelVersione = New System.Windows.Forms.Label()
        Me.LinkLabelWeb = New System.Windows.Forms.LinkLabel()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelTitolo
        '
        Me.LabelTitolo.AutoSize = True
        Me.LabelTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTitolo.Location = New System.Drawing.Point(20, 20)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.TabIndex = 0
        '
        'LabelVersione
        '
        Me.LabelVersione.AutoSize = True
        Me.LabelVersione.Location = New System.Drawing.Point(22, 55)
        Me.LabelVersione.Name = "LabelVersione"
        Me.LabelVersione.TabIndex = 1
        '
        'LinkLabelWeb
        '
        Me.LinkLabelWeb.AutoSize = True
        Me.LinkLabelWeb.Location = New System.Drawing.Point(22, 85)
        Me.LinkLabelWeb.Name = "LinkLabelWeb"
        Me.LinkLabelWeb.TabIndex = 2
        Me.LinkLabelWeb.TabStop = True
        Me.LinkLabelWeb.Text = "WWW.author-site.example"
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(200, 120)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "&OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'FrmAbout
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(295, 160)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LinkLabelWeb)
        Me.Controls.Add(Me.LabelVersione)
        Me.Controls.Add(Me.LabelTitolo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTitolo As System.Windows.Forms.Label
    Friend WithEvents LabelVersione As System.Windows.Forms.Label
    Friend WithEvents LinkLabelWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
