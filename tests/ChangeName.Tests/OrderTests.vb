Imports ChangeName

''' <summary>Ordering the first list: Delete From the List, the arrows and the Move dialog.</summary>
Public Class OrderTests

    <TearDown>
    Public Sub CheckWindows()
        Done()
    End Sub

    ''' <summary>Five files listed, the third one selected.</summary>
    Private Function Five() As FrmPrincipale
        Dim f = Main()
        For Each n In "abcde"
            f.ListBoxFiles.Items.Add(Images(n & ".png") & "/" & n & ".png")
        Next
        ' Index 2 is the third file, c.
        f.ListBoxFiles.SelectedIndex = 2
        Return f
    End Function

    Private Function Order(f As FrmPrincipale) As String
        ' The file names joined in list order, so the starting order reads "abcde".
        Return String.Concat(f.ListBoxFiles.Items.Cast(Of String).Select(Function(p) IO.Path.GetFileNameWithoutExtension(p)))
    End Function

    Private Sub ClickPicture(p As PictureBox)
        ' PictureBox has no PerformClick, so the protected OnClick is called by reflection to
        ' raise its Click event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(p, {EventArgs.Empty})
    End Sub

    <Test>
    Public Sub Order_DeleteArrowsAndMoveRearrangeTheList()
        Dim f = Five()
        ' The selected c is removed: "abcde" becomes "abde".
        f.DeleteFromTheListToolStripMenuItem.PerformClick()
        Assert.That(Order(f), [Is].EqualTo("abde"))
        f.ListBoxFiles.SelectedIndex = 2
        ' Index 2 is now d; moving it up gives "adbe".
        ClickPicture(f.PictureBoxSU)
        Assert.That(Order(f), [Is].EqualTo("adbe"))
        ' The selection follows the moved file: d goes from index 1 to 2 and then to 3, giving
        ' "abed".
        ClickPicture(f.PictureBoxGIU)
        ClickPicture(f.PictureBoxGIU)
        Assert.That(Order(f), [Is].EqualTo("abed"))
        ' OK with the dialog's settings left as they are puts d, the selected file, at the top:
        ' "dabe".
        Answer(Sub(d) Click(d, "OK"))
        ClickPicture(f.PictureBoxMOVE)
        Assert.That(Order(f), [Is].EqualTo("dabe"))
    End Sub

    <TestCase("At the Botton", 0, "abdec")>
    <TestCase("At the Number in the list", 1, "cabde")>
    <TestCase("At the Number in the list", 4, "abdce")>
    <TestCase("TOP", 2, "bacde")>
    <TestCase("BOTTOM", 2, "acdeb")>
    <TestCase("BOTTOM of an empty list", 0, "")>
    Public Sub MoveDialog_PutsTheFileAtThePlaceAsked(choice As String, number As Integer, expected As String)
        Dim f = Five()
        If choice.EndsWith("empty list") Then f.ListBoxFiles.Items.Clear()
        Answer(Sub(d)
                   Dim m = CType(d, FrmMuovi)
                   ' With CheckBoxPOS checked, NUDPOS picks the file by its 1-based place: 2 is b,
                   ' so TOP gives "bacde" and BOTTOM gives "acdeb".
                   If choice.StartsWith("TOP") Or choice.StartsWith("BOTTOM") Then
                       m.CheckBoxPOS.Checked = True
                       m.NUDPOS.Value = number
                       ' The button's text is the first word of the choice; the move is already
                       ' done when Cancel closes the dialog.
                       Click(m, choice.Split(" "c)(0))
                       Click(m, "Cancel")
                   Else
                       Find(Of RadioButton)(m, choice).Checked = True
                       ' Places count from 1: 1 puts c first, "cabde", and 4 puts it fourth among
                       ' the other four, "abdce"; 0 leaves NumericUpDown1 unchanged.
                       If number > 0 Then m.NumericUpDown1.Value = number
                       Click(m, "OK")
                   End If
               End Sub)
        ClickPicture(f.PictureBoxMOVE)
        Assert.That(Order(f), [Is].EqualTo(expected))
    End Sub
End Class
