''' <summary>
''' Collects the parts of a save or rename file name and writes them into FrmPrincipale's shared
''' fields: a required prefix (InizioNome), a number (Numero), an optional suffix (FineNome) and the
''' chosen extension (ESTdaDentro). When FrmPrincipale.SAVEASRENAME is True, the forward button
''' becomes "&amp;OK" and, after storing the name parts, the handler closes FrmDimensione and
''' returns without setting the extension. The radio button handlers keep Estensione in step with
''' the selected format.
''' </summary>
Public Class FrmSaveAS

    ''' <summary>
    ''' The default "tutti" matches RBtutti and is replaced by each radio button's CheckedChanged
    ''' handler below.
    ''' </summary>
    Public Estensione As String = "tutti"

    Private Sub ButtonCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancella.Click
        Me.Close()
    End Sub

    Private Sub ButtonForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonForward.Click


        ' A blank or whitespace-only prefix stops here, before any field of FrmPrincipale is
        ' written.
        If Trim(TextBoxPre.Text) = "" Then
            MsgBox("one value of the first fields is empty or null.[21]")

            Exit Sub
        End If

        ' This caption is what the "&OK" test below checks to skip the extension step.
        If FrmPrincipale.SAVEASRENAME = True Then
            ButtonForward.Text = "&OK"
        End If

        ' A negative number, or one above the Integer range, fails both checks, so no name part is
        ' stored.
        If Trim(Me.TextBoxPre.Text) <> "" And Val(Trim(Me.TextBoxNumber.Text)) > -1 And Val(Trim(Me.TextBoxNumber.Text)) <= Integer.MaxValue And Trim(Me.TextBoxPost.Text) = "" Then
            ' With only a prefix, FineNome is set to "", so any suffix already stored in
            ' FrmPrincipale is replaced.
            FrmPrincipale.InizioNome = Trim(Me.TextBoxPre.Text)
            FrmPrincipale.FineNome = ""

            ' Val reads only leading digits and gives 0 for blank or non-numeric text, so "12abc"
            ' becomes 12. CInt rounds half to even ("2.5" gives 2).
            FrmPrincipale.Numero = CInt(Val(Trim(Me.TextBoxNumber.Text)))
            ' Me.Close does not leave this handler, so execution continues into the checks below.
            Me.Close()


        End If

        ' This block runs only when a suffix is given, so for a valid number exactly one of the
        ' two blocks stores the name.
        If Trim(Me.TextBoxPre.Text) <> "" And Val(Trim(Me.TextBoxNumber.Text)) > -1 And Val(Trim(Me.TextBoxNumber.Text)) <= Integer.MaxValue And Trim(Me.TextBoxPost.Text) <> "" Then
            FrmPrincipale.InizioNome = Trim(Me.TextBoxPre.Text)

            FrmPrincipale.Numero = CInt(Val(Trim(Me.TextBoxNumber.Text)))

            FrmPrincipale.FineNome = Trim(Me.TextBoxPost.Text)

            Me.Close()

        End If
        ' The caption is "&OK" only after rename mode has set it, so in that mode ESTdaDentro is
        ' left unchanged.
        If Me.ButtonForward.Text = "&OK" Then
            FrmDimensione.Close()
            Exit Sub
        End If

        ' This reads the radio buttons directly rather than Estensione, and the first checked one
        ' in this order wins.
        If Me.RBtutti.Checked = True Then
            FrmPrincipale.ESTdaDentro = "tutti"
        ElseIf Me.RBbmp.Checked = True Then
            FrmPrincipale.ESTdaDentro = ".bmp"
        ElseIf Me.RBgif.Checked = True Then
            FrmPrincipale.ESTdaDentro = ".gif"
        ElseIf Me.RBJpeg.Checked = True Then
            FrmPrincipale.ESTdaDentro = ".jpeg"
        ElseIf Me.RBjpg.Checked = True Then
            FrmPrincipale.ESTdaDentro = ".jpg"
        ElseIf Me.RBpng.Checked = True Then
            FrmPrincipale.ESTdaDentro = ".png"
        Else
            ' This is reached only when no radio button is checked; the cancel handler closes the
            ' form without setting ESTdaDentro.
            MsgBox("Unable to determine the file extension. [40]")
            ButtonCancella_Click(sender, e)
        End If
    End Sub

    Private Sub FrmSaveAS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each radio handler stores the same extension string that ButtonForward_Click writes to
    ''' ESTdaDentro.
    ''' </summary>
    Private Sub RBbmp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBbmp.CheckedChanged
        Estensione = ".bmp"
    End Sub

    Private Sub RBpng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBpng.CheckedChanged
        Estensione = ".png"
    End Sub

    Private Sub RBgif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBgif.CheckedChanged
        Estensione = ".gif"
    End Sub

    Private Sub RBJpeg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBJpeg.CheckedChanged
        Estensione = ".jpeg"
    End Sub

    Private Sub RBjpg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBjpg.CheckedChanged
        Estensione = ".jpg"
    End Sub

    Private Sub RBtutti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtutti.CheckedChanged
        Estensione = "tutti"
    End Sub
End Class
