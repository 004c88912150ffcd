' Batch-converts images for the main form. Sources come either from files picked in a dialog or
' from a whole folder. The run asks for an output folder, a naming pattern (FrmSaveAS) and a size
' (FrmDimensione), then writes each image under a numbered name and lists every written path in
' ListBoxRisultati. The same part lets the user reorder ListBoxFiles, preview and print the
' selected source or result image, and rename every listed result by saving it under a new
' numbered name and deleting the old file. Shared fields carry choices between steps: Stampa_
' tells the print handler which list to read, and EstensioneGenerale and DimensineIMG are switched
' for a batch and put back after it. In the wizard, the dialogs run in a fixed order, and
' cancelling one ends the run before any file is written.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Partial Public Class FrmPrincipale
    Inherits System.Windows.Forms.Form

    Sub Wizard(Optional ByVal Tipo As String = "files")
        ' The checked source menu item chooses the branch: the image files picked in a dialog
        ' here, or every matching image of one folder in the Else branch.
        If FromImageToolStripMenuItem.Checked Then
            Dim provestensione As String
            Dim NFile As Integer
            Dim numeroFOR, NumeroFiles As Integer
            Dim NumeroFiles2 As Integer
            Dim NomeuscitaSave As String
            Dim percorso As String
            ' Both lists are emptied first, so earlier sources and results never mix into this
            ' run.
            ListBoxFiles.Items.Clear()
            ListBoxRisultati.Items.Clear()

            ' TipoFile narrows the open dialog to one extension or offers them all. Any other
            ' value shows a message and stops before a dialog opens.
            If TipoFile = "tutti" Then
                OFD.Filter = "Immagine-Image(*.jpg)|*.jpg|Immagine-Image(*.jpeg)|*.jpeg|immagine-Image(*.bmp)|*.bmp|Immagine-Image(*.gif)|*.gif|Immagine-Image(*.png)|*.png|All Files(*.*)|*.*"
            ElseIf TipoFile = "*.bmp" Then
                OFD.Filter = "Immagine-Image|*.bmp"
            ElseIf TipoFile = "*.jpg" Then
                OFD.Filter = "Immagine-Image|*.jpg"
            ElseIf TipoFile = "*.jpeg" Then
                OFD.Filter = "Immagine-Image|*.jpeg"
            ElseIf TipoFile = "*.png" Then
                OFD.Filter = "Immagine-Image|*.png"
            ElseIf TipoFile = "*.gif" Then
                OFD.Filter = "Immagine-Image|*.gif"
            Else
                MsgBox("The type of image was not understood. [21]")
                Exit Sub
            End If
            OFD.FileName = "Immagine"
            OFD.Multiselect = True
            If OFD.ShowDialog = DialogResult.Cancel Then Exit Sub
            ' The directory comes from the first selected file only.
            FileNameWizard = OFD.FileName
            DirectoryD = estrai_directory(OFD.FileName)
            ' The list keeps the order in which the dialog returns the names, and that order
            ' decides which number each output gets.
            NFile = OFD.FileNames.Count
            Try
                For numeroFOR = 0 To NFile - 1
                    If numeroFOR = 0 Then
                        ListBoxFiles.Items.Add(OFD.FileNames.First)
                    Else
                        ListBoxFiles.Items.Add(OFD.FileNames.ElementAt(numeroFOR))
                    End If
                Next
            Catch ex As Exception
            End Try
            ' The save menu items are enabled as soon as sources are listed, even if a later
            ' dialog is cancelled.
            SaveAsTSMI.Enabled = True
            SaveAs2.Enabled = True
            ' After a full pass, the For leaves numeroFOR one past the last index (3 after three
            ' names). It is 0 only if nothing was listed or the first Add threw.
            If AllFileDimensionToolStripMenuItem.Checked = True And numeroFOR = 0 Then CambiaaTuttiDimensione = False Else CambiaaTuttiDimensione = True
            Dim percorso2 As String = OutputDirectory
            ' percorso2, which starts every saved name, is the chosen output folder. The folder is
            ' asked for only when OutputDirectory is blank.
            If Trim(OutputDirectory) = "" Then
                If FBD.ShowDialog = DialogResult.Cancel Then Exit Sub
                percorso2 = FBD.SelectedPath

            End If
            ' The order is output folder, then naming pattern, then size. Cancelling any of these
            ' leaves the source list filled but writes nothing.
            FrmSaveAS.ButtonForward.Text = "&OK"
            If FrmSaveAS.ShowDialog = DialogResult.Cancel Then Exit Sub
            ' With the custom option and Panel2 hidden, only the 50% and 25% choices change the
            ' size. Anything else keeps the full size.
            FrmDimensione.RBcustom.Visible = False
            FrmDimensione.Panel2.Visible = False
            ' The count is taken once, before the save loop starts.
            NumeroFiles2 = ListBoxFiles.Items.Count
            FrmDimensione.tipo = "wizard"
            FrmDimensione.ButtonfORWARD.Text = "&OK"
            If FrmDimensione.ShowDialog = DialogResult.Cancel Then Exit Sub
            Dim altezza, larghezza As Integer

            For numeroFOR = 0 To NumeroFiles2 - 1

                ' "tutti" keeps each source's own extension. Otherwise every output uses the
                ' single extension chosen in FrmSaveAS.
                If FrmSaveAS.Estensione = "tutti" Then
                    provestensione = Trim(estrai_estensione(ListBoxFiles.Items(numeroFOR)))
                Else
                    provestensione = FrmSaveAS.Estensione
                End If
                percorso = Trim(ListBoxFiles.Items(numeroFOR))
                ' The image saved before is let go once the next one is in.
                Dim Precedente As Image = FrmVisio.PictureBoxGrandezza.Image
                ' Image.FromFile keeps the source file open for as long as the image lives.
                FrmVisio.PictureBoxGrandezza.Image = Image.FromFile(percorso)
                If Precedente IsNot Nothing Then Precedente.Dispose()

                If FrmDimensione.RB50.Checked Then
                    ' Int truncates the halved size. A 301×200 image becomes 150×100, and at 25%
                    ' it becomes 75×50.
                    altezza = Int(FrmVisio.PictureBoxGrandezza.Image.Height / 2)
                    larghezza = Int((FrmVisio.PictureBoxGrandezza.Image.Width / 2))
                ElseIf FrmDimensione.RB25.Checked Then
                    altezza = Int(FrmVisio.PictureBoxGrandezza.Image.Height / 4)
                    larghezza = Int(FrmVisio.PictureBoxGrandezza.Image.Width / 4)
                Else
                    altezza = FrmVisio.PictureBoxGrandezza.Image.Height
                    larghezza = FrmVisio.PictureBoxGrandezza.Image.Width
                End If
                ' Width is passed before height. The resized image replaces the preview image, and
                ' that image is what gets saved.
                FrmVisio.PictureBoxGrandezza.Image = IngAC_IMMAGINE_RIDIMENSIONA(FrmVisio.PictureBoxGrandezza.Image, larghezza, altezza, True)

                Try
50:                 If Trim(provestensione) <> "tutti" Then
                        'continua
                    Else
                        estrai_estensione(ListBoxFiles.Items(numeroFOR))
                        GoTo 50
                    End If
                    ' Only .jpg, .jpeg, .bmp, .gif and .png are written. With any other extension
                    ' nothing is saved, NumeroFiles does not advance and no result is listed.
                    If provestensione = ".jpg" Or provestensione = ".jpeg" Then

                        ' Each name is folder + "/" + prefix + number + suffix + extension. Str
                        ' adds a leading space to the number, and Trim removes it. With prefix
                        ' "img", start "10", NumeroFiles 2, suffix "_s" and ".jpg" this gives
                        ' "img12_s.jpg".
                        NomeuscitaSave = Trim(percorso2) _
                    + "/" + Trim(FrmSaveAS.TextBoxPre.Text) _
                    + Trim(Str(Val(FrmSaveAS.TextBoxNumber.Text) + NumeroFiles)) _
                    + Trim(FrmSaveAS.TextBoxPost.Text) + Trim(provestensione)
                        FrmVisio.PictureBoxGrandezza.Image.Save(NomeuscitaSave, ImageFormat.Jpeg)
                        ' NumeroFiles starts at 0 and grows only after a successful save, so a
                        ' file that fails leaves its number to the next one.
                        NumeroFiles = NumeroFiles + 1
                        ListBoxRisultati.Items.Add(NomeuscitaSave)
                    End If
                    If provestensione = ".bmp" Then
                        NomeuscitaSave = Trim(percorso2) _
                    + "/" + Trim(FrmSaveAS.TextBoxPre.Text) _
                    + Trim(Str(Val(FrmSaveAS.TextBoxNumber.Text) + NumeroFiles)) _
                    + Trim(FrmSaveAS.TextBoxPost.Text) + Trim(provestensione)
                        FrmVisio.PictureBoxGrandezza.Image.Save(NomeuscitaSave, ImageFormat.Bmp)
                        NumeroFiles = NumeroFiles + 1
                        ListBoxRisultati.Items.Add(NomeuscitaSave)
                    End If
                    If provestensione = ".gif" Then
                        NomeuscitaSave = Trim(percorso2) _
                   + "/" + Trim(FrmSaveAS.TextBoxPre.Text) _
                   + Trim(Str(Val(FrmSaveAS.TextBoxNumber.Text) + NumeroFiles)) _
                   + Trim(FrmSaveAS.TextBoxPost.Text) + Trim(provestensione)
                        FrmVisio.PictureBoxGrandezza.Image.Save(NomeuscitaSave, ImageFormat.Gif)
                        NumeroFiles = NumeroFiles + 1
                        ListBoxRisultati.Items.Add(NomeuscitaSave)
                    End If
                    If provestensione = ".png" Then
                        NomeuscitaSave = Trim(percorso2) _
                    + "/" + Trim(FrmSaveAS.TextBoxPre.Text) _
                    + Trim(Str(Val(FrmSaveAS.TextBoxNumber.Text) + NumeroFiles)) _
                    + Trim(FrmSaveAS.TextBoxPost.Text) + Trim(provestensione)
                        FrmVisio.PictureBoxGrandezza.Image.Save(NomeuscitaSave, ImageFormat.Png)
                        NumeroFiles = NumeroFiles + 1
                        ListBoxRisultati.Items.Add(NomeuscitaSave)
                    End If


                Catch ex As Exception
                    ' A failed save shows its message and the loop moves on to the next file.
                    MsgBox("An error occur during save file. [55]  " + ex.Message)
                End Try
            Next
        Else
            ' Only an existing folder can be chosen as the source.
            FBD.ShowNewFolderButton = False
            If FBD.ShowDialog = DialogResult.Cancel Then Exit Sub
            DirectoryD = FBD.SelectedPath
            Me.Text = "Change Name : " & DirectoryD


            Dim Estensioni As String = ""

            ' These checks run in order, so if several items are checked the last one wins (PNG
            ' over JPEG over JPG, and so on). If none is checked, Estensioni stays empty.
            If AllToolStripMenuItem.Checked Then Estensioni = "tutti"
            If BmpToolStripMenuItem.Checked Then Estensioni = "*.bmp"
            If GifToolStripMenuItem.Checked Then Estensioni = "*.gif"
            If JpgToolStripMenuItem.Checked Then Estensioni = "*.jpg"
            If JepgToolStripMenuItem.Checked Then Estensioni = "*.jpeg"
            If PngToolStripMenuItem.Checked Then Estensioni = "*.png"

            SaveAsTSMI.Enabled = True
            SaveAs2.Enabled = True
            ' The chosen folder and pattern go to Elenca_Immagini, and ListBoxFiles is read right
            ' after this call.
            Elenca_Immagini(DirectoryD, Estensioni)
            ' "inconcludente" only decides whether cancelling the size dialog below shows a
            ' message.
            ' As for From Images, the flag is False only when the menu item is checked and no image was
            ' listed; FrmDimensione then has no image to read its size from.
            If AllFileDimensionToolStripMenuItem.Checked = True And ListBoxFiles.Items.Count = 0 Then CambiaaTuttiDimensione = False Else CambiaaTuttiDimensione = True
            If Not CambiaaTuttiDimensione Then FileNameWizard = "inconcludente"
            ' Unlike the From Images branch, cancelling the naming dialog here shows a message
            ' before stopping.
            If FrmSaveAS.ShowDialog = DialogResult.Cancel Then MsgBox("The trial was closed. [23]") : Exit Sub
            Dim numero2 As Integer
            ' As for From Images, the output folder is asked for only when none was chosen.
            If Trim(OutputDirectory) = "" Then
                If FBD.ShowDialog = DialogResult.Cancel Then Exit Sub
                ' Unlike From Images, the chosen folder is kept in OutputDirectory, so later runs
                ' skip this dialog.
                OutputDirectory = FBD.SelectedPath
            End If
            FrmDimensione.tipo = "wizard"
            If FileNameWizard <> "inconcludente" Then
                If FrmDimensione.ShowDialog = DialogResult.Cancel Then MsgBox("The trial was closed. [24]") : Exit Sub
            Else
                If FrmDimensione.ShowDialog = DialogResult.Cancel Then Exit Sub
            End If
            Dim counter, Numerofor As Integer
            counter = ListBoxFiles.Items.Count - 1
            Numerofor = 0
            ' Numero2 starts one below Numero and is raised before each save, so the files get
            ' Numero, Numero+1 and so on in list order. With Numero 5 and three files that is 5,
            ' 6, 7. Salva_Immagine takes the type from each name ("saveas") and the size from
            ' DimensineIMG, so both are set from the wizard's choices for the run and then restored.
            Numero2 = Numero - 1
            ' Scelte keeps the caller's type and size so they can be put back after the loop.
            Dim Scelte() As String = {EstensioneGenerale, DimensineIMG}, Estensione As String
            EstensioneGenerale = "saveas"
            ' The radio buttons map to the strings "50%", "25%" or "100%", which are what
            ' DimensineIMG holds for the save.
            DimensineIMG = If(FrmDimensione.RB50.Checked, "50%", If(FrmDimensione.RB25.Checked, "25%", "100%"))
            For Numerofor = 0 To counter
                Numero2 = Numero2 + 1
                ' The extension is worked out again for each file, so with "tutti" a folder of
                ' mixed types keeps each file's own type.
                Estensione = If(FrmSaveAS.Estensione = "tutti", estrai_estensione(ListBoxFiles.Items(Numerofor)), FrmSaveAS.Estensione)
                ' This name is built from InizioNome, Numero2 and FineNome, not from FrmSaveAS's
                ' text boxes as in the From Images branch, and the output folder and name are
                ' joined with "/".
                Salva_Immagine(OutputDirectory & "/" & Trim(InizioNome) & Trim(Str(Numero2)) & Trim(FineNome) & Estensione, ListBoxFiles.Items(Numerofor), Estensione)
            Next
            EstensioneGenerale = Scelte(0)
            DimensineIMG = Scelte(1)
        End If
    End Sub
    Private Sub FromImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromImageToolStripMenuItem.Click
        FromImageToolStripMenuItem.Checked = True
        FromFolderToolStripMenuItem.Checked = False
    End Sub

    Private Sub FromFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromFolderToolStripMenuItem.Click
        FromFolderToolStripMenuItem.Checked = True
        FromImageToolStripMenuItem.Checked = False
    End Sub

    Private Sub AndSubDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AndSubDirectory.Click
        AndSubDirectory.Checked = True
        Directory1.Checked = False
    End Sub

    Private Sub Directory1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Directory1.Click
        Directory1.Checked = True
        AndSubDirectory.Checked = False
    End Sub

    Private Sub PictureBoxSU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSU.Click
        Dim Immagine1 As String
        Dim NumeroItem As Integer
        ' SelectedIndex < 1 covers both no selection (-1) and the top item (0), which cannot move
        ' up.
        If ListBoxFiles.SelectedIndex < 1 Then Exit Sub
        Immagine1 = ListBoxFiles.SelectedItems(0)
        NumeroItem = ListBoxFiles.SelectedIndices(0)
        ' The item is removed and then inserted one place higher. Re-selecting it keeps it
        ' selected so repeated clicks keep moving it.
        ListBoxFiles.Items.RemoveAt(NumeroItem)
        ListBoxFiles.Items.Insert(NumeroItem - 1, Immagine1)
        ' Move_ is set before the selection changes, so it is already True when the list raises
        ' its selection change.
        Move_ = True
        ListBoxFiles.SelectedIndex = NumeroItem - 1
    End Sub

    Private Sub PictureBoxGIU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGIU.Click
        Dim Immagine1 As String
        Dim NumeroItem As Integer
        ' The last item cannot move down. With an empty list, Count - 1 is -1 and SelectedIndex is
        ' -1, so this test exits too.
        If ListBoxFiles.SelectedIndex >= ListBoxFiles.Items.Count - 1 Then Exit Sub
        If ListBoxFiles.SelectedIndex < 0 Then Exit Sub
        Immagine1 = ListBoxFiles.SelectedItems(0)
        NumeroItem = ListBoxFiles.SelectedIndices(0)
        ListBoxFiles.Items.RemoveAt(NumeroItem)
        ListBoxFiles.Items.Insert(NumeroItem + 1, Immagine1)
        Move_ = True
        ListBoxFiles.SelectedIndex = NumeroItem + 1
    End Sub

    ''' <summary>
    ''' The move buttons show a 3D border when clicked, a single border on hover and none once the
    ''' mouse leaves.
    ''' </summary>
    Private Sub PictureBoxSU_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxSU.MouseClick
        PictureBoxSU.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub PictureBoxSU_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSU.MouseHover
        PictureBoxSU.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBoxSU_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSU.MouseLeave
        PictureBoxSU.BorderStyle = BorderStyle.None
    End Sub

    Private Sub PictureBoxGIU_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxGIU.MouseClick
        PictureBoxGIU.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub PictureBoxGIU_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGIU.MouseHover
        PictureBoxGIU.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBoxGIU_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGIU.MouseLeave
        PictureBoxGIU.BorderStyle = BorderStyle.None
    End Sub

    ''' <summary>
    ''' The preview dialog calls the PrintPage handler to draw each page, and it may call it again
    ''' if the user prints from it. Both objects are disposed once the modal dialog closes.
    ''' </summary>
    Private Sub StampaImmaginePicture()

        Dim pd As New PrintDocument

        ' pd_PrintPagePicture does the drawing, and Stampa_ must be set before this call.
        AddHandler pd.PrintPage, AddressOf pd_PrintPagePicture
        Dim ppvw As New System.Windows.Forms.PrintPreviewDialog
        ppvw.Document = pd
        ppvw.WindowState = FormWindowState.Maximized
        ppvw.ShowDialog()
        ppvw.Dispose()
        pd.Dispose()
    End Sub
    ''' <summary>
    ''' Stampa_ picks which list to read, and the callers make sure that list has a selection. The
    ''' image is loaded once into PictureBoxStampa, the one held before being let go, and drawn at
    ''' its own pixel size, 10 units from the top-left, and always on a single page.
    ''' </summary>
    Private Sub pd_PrintPagePicture(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        If PictureBoxStampa.Image IsNot Nothing Then PictureBoxStampa.Image.Dispose()
        If Stampa_ = "immaginefiles" Then
            PictureBoxStampa.Image = System.Drawing.Image.FromFile(ListBoxFiles.Items(ListBoxFiles.SelectedIndex))

            ' The pixel size is passed as-is in the printer's page units, which default to
            ' hundredths of an inch, so a 300-pixel-wide image prints about 3 inches wide.
            ev.Graphics.DrawImage(PictureBoxStampa.Image, 10, 10, PictureBoxStampa.Image.Width, PictureBoxStampa.Image.Height)
        End If
        If Stampa_ = "immaginerisultati" Then

            PictureBoxStampa.Image = System.Drawing.Image.FromFile(ListBoxRisultati.Items(ListBoxRisultati.SelectedIndex))

            ev.Graphics.DrawImage(PictureBoxStampa.Image, 10, 10, PictureBoxStampa.Image.Width, PictureBoxStampa.Image.Height)
        End If

        ev.HasMorePages = False
    End Sub
    Private Sub PrintToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem2.Click
        ' Without a selection nothing is printed. Stampa_ then makes the handler read from
        ' ListBoxFiles.
        If ListBoxFiles.SelectedIndex = -1 Then Exit Sub
        Stampa_ = "immaginefiles"
        StampaImmaginePicture()
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        ' Same as the source print, but the handler reads from the result list.
        If ListBoxRisultati.SelectedIndex = -1 Then Exit Sub
        Stampa_ = "immaginerisultati"
        StampaImmaginePicture()
    End Sub

    Private Sub PictureBoxMOVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxMOVE.Click
        PictureBoxMOVE.BorderStyle = BorderStyle.Fixed3D
        ' Opens FrmMuovi as a modal dialog, so this form waits until it closes.
        FrmMuovi.ShowDialog()
    End Sub

    Private Sub PictureBoxMOVE_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxMOVE.MouseHover
        PictureBoxMOVE.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBoxMOVE_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxMOVE.MouseLeave
        PictureBoxMOVE.BorderStyle = BorderStyle.None
    End Sub

    Private Sub RenameTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameTSMI.Click
        Dim EstensioneGenerale2, OriginalFileName, Cartella As String

        Dim NumeroElementi As Integer
        ' FrmSaveAS supplies the naming pattern here, and a cancel leaves every file untouched.
        FrmSaveAS.ButtonForward.Text = "&OK"
        If FrmSaveAS.ShowDialog() = DialogResult.Cancel Then Exit Sub
        NumeroElementi = ListBoxRisultati.Items.Count
        ' An empty prefix or a negative start number shows "[30]" and stops before any file is
        ' touched.
        If InizioNome = "" Or Numero < 0 Then MsgBox("[30]") : Exit Sub
        For count = 0 To NumeroElementi - 1
            ' The first entry is always the next one to rename: each renamed entry leaves the top
            ' and Salva_Immagine lists its new name at the end, so the order stays the same.
            OriginalFileName = ListBoxRisultati.Items(0)
            ' The extension and folder come from the old name, so each file keeps its type and
            ' stays in its folder.
            EstensioneGenerale2 = estrai_estensione(OriginalFileName)
            Cartella = estrai_directory(OriginalFileName)
            Dim NewName As String
            Try
                ' Each file gets its own number, counting up from the one given.
                NewName = Trim(Cartella) + Trim(InizioNome) + Trim(Str(Numero + count)) + Trim(FineNome) + Trim(EstensioneGenerale2)
                If NewName = "" Then MsgBox("The file was not renamed. [32]") : Exit For
                ' The new file is written before the old one is deleted. Salva_Immagine lists the new
                ' name unless it stops before saving (overwrite answered No): then the old file stays
                ' and the run stops. A file saved under its own name is kept.
                Salva_Immagine(NewName, OriginalFileName, EstensioneGenerale2)
                If ListBoxRisultati.Items.Count = NumeroElementi Then Exit For
                Try
                    ' Each pass starts with NumeroElementi entries, so the name just appended sits
                    ' at index NumeroElementi. With 3 entries it is at index 3. The old file is
                    ' deleted only when that name differs from it.
                    If ListBoxRisultati.Items(NumeroElementi) <> OriginalFileName Then System.IO.File.Delete(OriginalFileName)
                Catch ex As Exception
                    MsgBox("The old file was not kill. [33]")
                    ListBoxRisultati.Items.Add(NewName)
                    Exit For
                End Try
            Catch ex As Exception
                MsgBox("The file was not renamed. [31]")
                Exit For
            End Try
            ' Dropping the top entry brings the count back to NumeroElementi for the next pass.
            ListBoxRisultati.Items.RemoveAt(0)
        Next
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim EstensioneDa As String = EstensioneGenerale
        ' Salva_con_Nome runs with "saveas" and the caller's setting is restored afterwards, as
        ' the wizard does with Scelte.
        EstensioneGenerale = "saveas"
        Salva_con_Nome(2)
        EstensioneGenerale = EstensioneDa
    End Sub

    Private Sub AllFileDimensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllFileDimensionToolStripMenuItem.Click
        ' The flag follows the menu item's Checked state as it is when the click is handled.
        If AllFileDimensionToolStripMenuItem.Checked = True Then CambiaaTuttiDimensione = True Else CambiaaTuttiDimensione = False
    End Sub
End Class
