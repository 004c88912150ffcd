''' <summary>
''' Reorders the file list in FrmPrincipale.ListBoxFiles, acting directly on that form's default
''' instance. Button1 moves the selected entry to the top, to the bottom or to a chosen place, as
''' the radio buttons choose. ButtonTOP and ButtonBottom instead move the entry at the NUDPOS
''' position. Each move reads the string, removes it, then inserts or appends it. PanelPosition's
''' colour marks changes to the choice, and CheckBoxPOS switches the panel off.
''' </summary>
Public Class FrmMuovi


    Private Sub FrmMuovi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FrmPrincipale.PictureBoxMOVE.BorderStyle = BorderStyle.None
        FrmPrincipale.PictureBoxSU.BorderStyle = BorderStyle.None
        FrmPrincipale.PictureBoxGIU.BorderStyle = BorderStyle.None
        ' The ranges are set only for a non-empty list. Otherwise the controls keep the
        ' NumericUpDown defaults.
        Dim ncount As Integer = FrmPrincipale.ListBoxFiles.Items.Count
        If ncount <> 0 Then
            NUDPOS.Minimum = 1
            NUDPOS.Maximum = ncount
            NumericUpDown1.Minimum = 1
            NumericUpDown1.Maximum = ncount
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim TmpStr As String
        Dim nIndex As Integer


        ' Without a selection nothing changes, and with no radio button checked nothing changes
        ' either.
        If FrmPrincipale.ListBoxFiles.SelectedIndex = -1 Then Exit Sub

        If RBatthetop.Checked = True Then

            ' The selected file moves to the first place.
            TmpStr = FrmPrincipale.ListBoxFiles.Items(FrmPrincipale.ListBoxFiles.SelectedIndex)
            FrmPrincipale.ListBoxFiles.Items.RemoveAt(FrmPrincipale.ListBoxFiles.SelectedIndex)
            FrmPrincipale.ListBoxFiles.Items.Insert(0, TmpStr)
        ElseIf RBatthebottom.Checked = True Then

            TmpStr = FrmPrincipale.ListBoxFiles.Items(FrmPrincipale.ListBoxFiles.SelectedIndex)
            FrmPrincipale.ListBoxFiles.Items.RemoveAt(FrmPrincipale.ListBoxFiles.SelectedIndex)
            ' After the removal, Add appends to the shortened list, so the file ends up last.
            FrmPrincipale.ListBoxFiles.Items.Add(TmpStr)
        ElseIf RBnumber.Checked = True Then

            TmpStr = FrmPrincipale.ListBoxFiles.Items(FrmPrincipale.ListBoxFiles.SelectedIndex)

            nIndex = FrmPrincipale.ListBoxFiles.SelectedIndex
            If nIndex = -1 Or nIndex > FrmPrincipale.ListBoxFiles.Items.Count - 1 Then Exit Sub
            ' NumericUpDown1 counts from 1, the list's index from 0. The entry is removed before it
            ' is inserted, so it lands at the place given whether it moves up or down.
            Dim nNewIndex As Integer = CInt(NumericUpDown1.Value) - 1
            FrmPrincipale.ListBoxFiles.Items.RemoveAt(nIndex)
            ' Example: five files, third selected (index 2), NumericUpDown1 at 5: nNewIndex is 4,
            ' the removal leaves four items, and Insert at 4, equal to the count, places the file
            ' last.
            FrmPrincipale.ListBoxFiles.Items.Insert(nNewIndex, TmpStr)


        End If

    End Sub


    Private Sub PanelPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelPosition.Click
        ' A single click shows chocolate, while a double click or any change to the radio buttons
        ' or NumericUpDown1 sets the panel back to red.
        PanelPosition.BackColor = Color.Chocolate
    End Sub

    Private Sub PanelPosition_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelPosition.DoubleClick
        PanelPosition.BackColor = Color.Red
    End Sub

    Private Sub RBatthetop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBatthetop.CheckedChanged
        PanelPosition.BackColor = Color.Red
    End Sub

    Private Sub RBatthebottom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBatthebottom.CheckedChanged
        PanelPosition.BackColor = Color.Red
    End Sub

    Private Sub RBnumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBnumber.CheckedChanged
        PanelPosition.BackColor = Color.Red
    End Sub

    Private Sub CheckBoxPOS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPOS.CheckedChanged
        ' Checking greys out and disables the position panel, and unchecking enables it again and
        ' shows it red.
        If CheckBoxPOS.Checked = True Then
            PanelPosition.BackColor = SystemColors.Control
            PanelPosition.Enabled = False
        Else
            CheckBoxPOS.Checked = False
            PanelPosition.BackColor = Color.Red
            PanelPosition.Enabled = True
        End If
    End Sub

    Private Sub ButtonTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTOP.Click


        ' A selection is needed to go on, though the file moved is the one at NUDPOS, not the
        ' selected one.
        If FrmPrincipale.ListBoxFiles.SelectedIndex = -1 Then Exit Sub

        ' The file at the position given, counted from 1, moves to the first place.
        Dim TmpStr As String = FrmPrincipale.ListBoxFiles.Items(NUDPOS.Value - 1)
        FrmPrincipale.ListBoxFiles.Items.RemoveAt(NUDPOS.Value - 1)
        ' Example: NUDPOS at 3 takes out index 2 and puts it at index 0, shifting the first two
        ' files down by one.
        FrmPrincipale.ListBoxFiles.Items.Insert(0, TmpStr)

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        PanelPosition.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Moves the file at the NUDPOS position, counted from 1, to the end, whatever is selected. An
    ''' empty list has no file to move.
    ''' </summary>
    Private Sub ButtonBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBottom.Click
        Dim TmpStr As String
        If FrmPrincipale.ListBoxFiles.Items.Count = 0 Then Exit Sub
        ' NUDPOS.Value is a Decimal, so the index relies on implicit conversion to Integer.
        TmpStr = FrmPrincipale.ListBoxFiles.Items(NUDPOS.Value - 1)
        FrmPrincipale.ListBoxFiles.Items.RemoveAt(NUDPOS.Value - 1)
        FrmPrincipale.ListBoxFiles.Items.Add(TmpStr)
    End Sub


End Class
