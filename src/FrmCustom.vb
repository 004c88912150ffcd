' Lets the user choose one of two naming patterns and sends it to FrmPrincipale. The panels mark
' the choice: Red means selected and Teal means not selected. Typing in a pattern's text boxes, or
' clicking and double-clicking the panels, sets these colours. Button1 reads whichever panel is
' Red, checks that pattern's fields, and writes the prefix, suffix and starting number into
' FrmPrincipale. It also shows a preview there and closes. Button2 clears both panels and closes
' without changing FrmPrincipale.
Option Strict On

Public Class FrmCustom
    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click
        Panel1.BackColor = Color.Teal
    End Sub

    Private Sub Panel1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.DoubleClick
        ' A Teal panel becomes Red and the other panel becomes Teal. A Red panel goes back to
        ' Teal, so after that neither pattern is selected.
        If Panel1.BackColor = Color.Teal Then
            Panel1.BackColor = Color.Red
            Panel2.BackColor = Color.Teal
        Else
            Panel1.BackColor = Color.Teal
        End If
    End Sub

    Private Sub Panel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.Click
        Panel2.BackColor = Color.Teal
    End Sub

    Private Sub Panel2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.DoubleClick
        ' Works like Panel1_DoubleClick, with the two panels swapped.
        If Panel2.BackColor = Color.Teal Then
            Panel2.BackColor = Color.Red
            Panel1.BackColor = Color.Teal
        Else
            Panel2.BackColor = Color.Teal
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Panel1.BackColor = Color.Red Then
            ' Rejected when the trimmed name is empty or the number is outside 0 to Int32 max.
            If Trim(TextBoxNome1.Text) = "" Or Val(TextBoxNum1.Text) < 0 Or Val(TextBoxNum1.Text) > Integer.MaxValue Then
                MsgBox("The file name is empty or null.  [3]")
                Exit Sub
            End If
            FrmPrincipale.InizioNome = Trim(TextBoxNome1.Text)
            ' Clearing FineNome stops a suffix left over from the second pattern from being used
            ' again.
            FrmPrincipale.FineNome = ""
            ' Val reads only leading digits, so "12abc" gives 12 and "abc" gives 0, which passes
            ' the check. CInt rounds "2.5" to 2; the check keeps the value inside Int32.
            FrmPrincipale.Numero = CInt(Val(Trim(TextBoxNum1.Text)))
            ' Str puts a leading space before non-negative numbers, and Trim removes it. For
            ' example, "img" and "7" give "img7".
            FrmPrincipale.TextBoxRis.Text = FrmPrincipale.InizioNome + Trim(Str(FrmPrincipale.Numero))
        ElseIf Panel2.BackColor = Color.Red Then
            ' Prefix and postfix must both be non-empty. For example, "a", "5" and ".txt" give
            ' "a5.txt".
            If Trim(TextBoxPrefix.Text) = "" Or Trim(TextBoxPostfix.Text) = "" Or Val(Trim(TextBoxStartNumber.Text)) < 0 Or Val(Trim(TextBoxStartNumber.Text)) > Integer.MaxValue Then
                MsgBox("One of the data to be entered is empty or null.  [4]")
                Exit Sub
            End If
            FrmPrincipale.InizioNome = Trim(TextBoxPrefix.Text)
            FrmPrincipale.FineNome = Trim(TextBoxPostfix.Text)
            FrmPrincipale.Numero = CInt(Val(Trim(TextBoxStartNumber.Text)))
            FrmPrincipale.TextBoxRis.Text = FrmPrincipale.InizioNome + Trim(Str(FrmPrincipale.Numero)) + FrmPrincipale.FineNome
        Else
            ' With no panel Red no pattern is chosen, and nothing changes.
            Exit Sub
        End If
        ' These steps run when one of the panels is Red.
        FrmPrincipale.RBfig.Checked = False
        FrmPrincipale.RBimg.Checked = False
        ' With both radio buttons unchecked and this flag set, FrmPrincipale records the custom
        ' pattern as the current choice.
        FrmPrincipale.Selezione_Custom = True
        FrmPrincipale.TextBoxRis.BackColor = Color.White
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Both panels end as Teal, and FrmPrincipale is left unchanged.
        Panel2.BackColor = Color.Teal
        Panel1.BackColor = Color.Teal
        Me.Close()
    End Sub

    Private Sub TextBoxNome1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNome1.TextChanged
        ' Editing either field of the first pattern selects that pattern.
        Panel1.BackColor = Color.Red
        Panel2.BackColor = Color.Teal
    End Sub

    Private Sub TextBoxNum1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNum1.TextChanged
        Panel1.BackColor = Color.Red
        Panel2.BackColor = Color.Teal
    End Sub

    Private Sub TextBoxPrefix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPrefix.TextChanged
        ' Editing any field of the second pattern selects it and deselects the first.
        Panel2.BackColor = Color.Red
        Panel1.BackColor = Color.Teal
    End Sub

    Private Sub TextBoxStartNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStartNumber.TextChanged
        Panel2.BackColor = Color.Red
        Panel1.BackColor = Color.Teal
    End Sub

    Private Sub TextBoxPostfix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPostfix.TextChanged
        Panel2.BackColor = Color.Red
        Panel1.BackColor = Color.Teal
    End Sub
End Class
