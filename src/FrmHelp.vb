Public Class FrmHelp

    ''' <summary>
    ''' The resource must hold RTF markup, because it is assigned to Rtf, not Text.
    ''' </summary>
    Private Sub FrmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim home As Object
        home = My.Resources.Help_di_ChangeName_1
        Me.RichTextBox1.Rtf() = home
    End Sub

End Class
