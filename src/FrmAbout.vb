''' <summary>
''' Shows the application's title and version, read from its assembly information when the form
''' loads, opens FrmWeb as a modal dialog from the link, and closes when OK is pressed.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelTitolo.Text = My.Application.Info.Title
        LabelVersione.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' The link opens the author's site in FrmWeb.
    ''' </summary>
    Private Sub LinkLabelWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelWeb.LinkClicked
        FrmWeb.ShowDialog()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
