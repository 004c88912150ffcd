''' <summary>
''' Shows the help text, loaded as RTF from the resources, on opening.
''' </summary>
Public Class FrmHelp

    Private Sub FrmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.RichTextBox1.Rtf = My.Resources.Help_di_ChangeName_1
    End Sub

End Class
