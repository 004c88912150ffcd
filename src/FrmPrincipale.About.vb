Partial Public Class FrmPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click on About option menu
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog opens the About window modally. This handler does not return, and this form
        ' takes no input, until that window is closed.
        FrmAbout.ShowDialog()
    End Sub


End Class
