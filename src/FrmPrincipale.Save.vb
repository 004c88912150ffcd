' Saves images under a new name and format, and drives the main form's lists, menus and dialogs.
' Salva_Immagine reads the source into PictureBoxVisio from a copy in memory, scales it by the
' DimensineIMG setting, and turns EstensioneGenerale into a real extension. It then checks the
' type and any existing file, writes the image and adds the name to ListBoxRisultati. The save-as
' handlers set EstensioneGenerale to "saveas" before Salva_con_Nome and restore it afterwards, so
' the chosen name gives the format. SaveAS and Stampa_ record which list a later save or print
' reads from.
Imports System.Drawing.Imaging
Imports System
Imports System.IO
Imports System.Linq
Imports System.Drawing.Printing


Partial Public Class FrmPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a new bitmap of the requested size and disposes the one passed in. With
    ''' preserveAspectRatio the requested box is only an upper bound: both sides are scaled by one
    ''' factor, so the result fits inside it and one side may come out smaller.
    ''' </summary>
    Public Function IngAC_IMMAGINE_RIDIMENSIONA(ByVal Immagine As Bitmap, ByVal N_Dim_X As Integer, ByVal N_Dim_Y As Integer, _
                         Optional ByVal preserveAspectRatio As Boolean = True) As Bitmap

            If (preserveAspectRatio) Then
                Dim originalWidth As Integer = Immagine.Width
                Dim originalHeight As Integer = Immagine.Height
                Dim percentWidth As Single = CSng(N_Dim_X) / CSng(originalWidth)
                Dim percentHeight As Single = CSng(N_Dim_Y) / CSng(originalHeight)
                ' The smaller ratio is taken so that neither side overflows the box. Example:
                ' 800x600 into 400x400 gives ratios 0.5 and 0.667; 0.5 is used, giving 400x300.
                Dim percent As Single = If(percentHeight < percentWidth, percentHeight, percentWidth)
                ' CInt rounds to the nearest integer, with halves going to the even value, so 333
                ' * 0.5 = 166.5 gives 166.
                N_Dim_X = CInt(originalWidth * percent)
                N_Dim_Y = CInt(originalHeight * percent)
            End If

            Dim newImage As New Bitmap(N_Dim_X, N_Dim_Y)
            Using g As Graphics = Graphics.FromImage(newImage)
                ' Bicubic interpolation gives smoother results than the default mode when the size
                ' changes a lot.
                g.InterpolationMode = Drawing2D.InterpolationMode.Bicubic
                g.DrawImage(Immagine, 0, 0, N_Dim_X, N_Dim_Y)
            End Using
            ' The caller's bitmap is disposed here, so the caller must not draw or save it after
            ' this call; Salva_Immagine puts the result in the picture box at once.
            Immagine.Dispose()

            Return newImage

        End Function

    ''' <summary>
    ''' NomenuovoDir is the target path and NomeVecchioDir the source file. Estensione is the
    ''' extension the target name carries now; only its length is used, to cut it off before the
    ''' resolved extension is added.
    ''' </summary>
    Sub Salva_Immagine(ByVal NomenuovoDir As String, ByVal NomeVecchioDir As String, ByVal Estensione As String)
        Dim lunghezza As Integer
        Dim Estensioneold As Integer
        Dim nuovonome As String


        ' Only the file name is lowercased: on Linux a folder's name keeps its case.
        Dim Cartella As Integer = Math.Max(InStrRev(NomenuovoDir, "/"), InStrRev(NomenuovoDir, "\"))
        ' Cartella is the position of the last slash of either kind, or 0 when there is none,
        ' which lowercases the whole string. Example: "C:\Foto\IMG.PNG" has its last backslash at
        ' 8 and becomes "C:\Foto\img.png".
        NomenuovoDir = Mid(NomenuovoDir, 1, Cartella) & Mid(NomenuovoDir, Cartella + 1).ToLower
        Estensione = Estensione.ToLower

        PanelVisio.Visible = False
        ' The source is read from a copy in memory, so its file is not held open and can be saved
        ' over. The image held before is let go once the new one is in.
        Dim Precedente As Image = PictureBoxVisio.Image
        PictureBoxVisio.Image = System.Drawing.Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(NomeVecchioDir)))
        If Precedente IsNot Nothing Then Precedente.Dispose()

        ' "100%" and any other value match no branch, so the image is saved at its loaded size.
        ' Example at 25%: a 1000x750 image requests 250x187, since Int truncates 187.5. The ratios
        ' are 0.25 and 0.2493, and the smaller one gives 249x187.
        If DimensineIMG = "50%" Then
            PictureBoxVisio.Image = IngAC_IMMAGINE_RIDIMENSIONA(PictureBoxVisio.Image, Int((PictureBoxVisio.Image.Width / 2)), Int((PictureBoxVisio.Image.Height / 2)))
        ElseIf DimensineIMG = "25%" Then
            PictureBoxVisio.Image = IngAC_IMMAGINE_RIDIMENSIONA(PictureBoxVisio.Image, Int((PictureBoxVisio.Image.Width / 4)), Int((PictureBoxVisio.Image.Height / 4)))
        ElseIf DimensineIMG = "free" Then
            ' The size dialog opens on every "free" save. Cancel returns before anything is
            ' written, with the full-size source left in PictureBoxVisio.
            FrmDimensione.tipo = "free"
            If FrmDimensione.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' The width, height and proportion flag are read after the dialog closes, so the
            ' values current at that moment are used.
            PictureBoxVisio.Image = IngAC_IMMAGINE_RIDIMENSIONA(PictureBoxVisio.Image, larghezza_immagine, altezza_immagine, proporzioni_immagine)
        End If


        ' Turns the "saveas" and "tutti" markers into a real extension taken from a file name, and
        ' stops once it holds anything else. The resolved value is kept in EstensioneFinale, so the
        ' field keeps the marker for the next file.
        Dim EstensioneFinale As String = EstensioneGenerale
        ' Each pass replaces a marker with the extension of a file name. If estrai_estensione
        ' returns a marker again, it is resolved on the next pass; anything else ends the loop.
        Do
            If EstensioneFinale = "saveas" Then
                EstensioneFinale = estrai_estensione(NomenuovoDir)
            ElseIf EstensioneFinale = "tutti" Then
                EstensioneFinale = estrai_estensione(NomeVecchioDir)
            Else
                Exit Do
            End If
        Loop

        ' Strips the old extension, dot included, from the new name so the resolved one can be
        ' appended. Example: "c:\a\pic.png" with ".png" becomes "c:\a\pic".
        Estensioneold = Len(Estensione)
        lunghezza = Len(NomenuovoDir)
        ' When the chosen format differs from the name's own extension, the name takes the new
        ' one. Example: "c:\a\pic.png" with EstensioneGenerale ".jpg" is saved as "c:\a\pic.jpg".
        nuovonome = Mid(NomenuovoDir, 1, lunghezza - (Estensioneold))
        ' Estensione now holds the resolved extension, trimmed and lowercased, and every later
        ' comparison uses it.
        Estensione = Trim(EstensioneFinale).ToLower
        NomenuovoDir = nuovonome & EstensioneFinale.ToLower
        ' Only these five types are written, so no other name is listed as saved.
        If Estensione <> ".jpg" And Estensione <> ".jpeg" And Estensione <> ".bmp" And Estensione <> ".gif" And Estensione <> ".png" Then
            MsgBox("The type of image was not understood. [3]")
            Exit Sub
        End If
        ' The check uses the final name, its file name lowercased, with the extension it is saved
        ' with.
        If IO.File.Exists(NomenuovoDir) Then

            ' Only No keeps the file; any other answer overwrites it.
            If MsgBox("File name exists, you want to overwrite it. [6]", MsgBoxStyle.YesNo, "R") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' Only the writing sits in the Try. A failure shows the message with the exception text,
        ' and the method then goes on to list the name.
        Try
            ' ".jpg" and ".jpeg" both map to JPEG. The check above has limited Estensione to five
            ' values, so exactly one of these branches runs.
            If Estensione = ".jpg" Or Estensione = ".jpeg" Then
                PictureBoxVisio.Image.Save(NomenuovoDir, Imaging.ImageFormat.Jpeg)
            End If
            If Estensione = ".bmp" Then
                PictureBoxVisio.Image.Save(NomenuovoDir, Imaging.ImageFormat.Bmp)
            End If
            If Estensione = ".gif" Then
                PictureBoxVisio.Image.Save(NomenuovoDir, Imaging.ImageFormat.Gif)
            End If
            If Estensione = ".png" Then
                PictureBoxVisio.Image.Save(NomenuovoDir, Imaging.ImageFormat.Png)
            End If

        Catch ex As Exception
            MsgBox("An error occur during save file. [5]  " & ex.Message)
        End Try


        ' Lists the final name, its file name lowercased, with the resolved extension.
        ListBoxRisultati.Items.Add(NomenuovoDir)


        PanelVisio.Visible = False
    End Sub

    ''' <summary>
    ''' Moves the form into "result selected" mode. The selection in ListBoxFiles is cleared and
    ''' SaveAS is set to 2, so Stampa and SaveAsTSMI both read from ListBoxRisultati. The -1 guard
    ''' covers events raised when the list is cleared or an item is removed.
    ''' </summary>
    Private Sub ListBoxRisultati_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBoxRisultati.SelectedIndexChanged
        If ListBoxRisultati.SelectedIndex = -1 Then Exit Sub
        ToolTip1.IsBalloon = True
        ToolTip1.ToolTipTitle = " File Selected "

        ToolTip1.Show(ListBoxRisultati.Items(ListBoxRisultati.SelectedIndex).ToString, ListBoxRisultati)
        SaveAs2.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        PrintToolStripMenuItem1.Enabled = True
        SaveAS = 2
        PrintToolStripMenuItem1.Enabled = True
        PrinTListFilesToolStripMenuItem.Enabled = True
        ' Stampa only prints when exactly one list has a selection, so clearing this one keeps the
        ' choice unambiguous.
        ListBoxFiles.SelectedIndex = -1
        ' Loads the selected result into the print picture box, from a copy in memory so that the
        ' file is not held against rename or overwrite; the image held before is let go.
        If PictureBoxStampa.Image IsNot Nothing Then PictureBoxStampa.Image.Dispose()
        PictureBoxStampa.Image = System.Drawing.Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(ListBoxRisultati.Items(ListBoxRisultati.SelectedIndex))))
        RenameTSMI.Enabled = True
        ' This records the source that StampaImmaginePicture prints from.
        Stampa_ = "immaginerisultati"
    End Sub

    ''' <summary>
    ''' Any change of the radio choice resets Selezione_Custom and marks Panel1 red.
    ''' </summary>
    Private Sub RBimg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBimg.CheckedChanged
        Selezione_Custom = False
        Panel1.BackColor = Color.Red
    End Sub

    Private Sub RBfig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBfig.CheckedChanged
        Selezione_Custom = False
        Panel1.BackColor = Color.Red
    End Sub

 
    ''' <summary>
    ''' Toggles Panel1 between red and steel blue; any colour other than red becomes red.
    ''' </summary>
    Private Sub TextBoxNumeroDefault_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNumeroDefault.CursorChanged
        Selezione_Custom = False
        If Panel1.BackColor = Color.Red Then
            Panel1.BackColor = Color.SteelBlue

        Else
            Panel1.BackColor = Color.Red

        End If
    End Sub

    Private Sub TextBoxNumeroDefault_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNumeroDefault.TextChanged
        Selezione_Custom = False
        Panel1.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' When a click checks this button, CheckedChanged has already set red, so the toggle leaves
    ''' steel blue. A click on a button that is already checked only toggles.
    ''' </summary>
    Private Sub RBimg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBimg.Click
        Selezione_Custom = False
        If Panel1.BackColor = Color.Red Then
            Panel1.BackColor = Color.SteelBlue

        Else
            Panel1.BackColor = Color.Red

        End If
    End Sub

    Private Sub RBfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBfig.Click
        Selezione_Custom = False
        If Panel1.BackColor = Color.Red Then
            Panel1.BackColor = Color.SteelBlue
        Else
            Panel1.BackColor = Color.Red

        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the panel flips the same red and steel-blue marker as the radio clicks.
    ''' </summary>
    Private Sub Panel1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.DoubleClick
        Selezione_Custom = False
        If Panel1.BackColor = Color.Red Then
            Panel1.BackColor = Color.SteelBlue
        Else
            Panel1.BackColor = Color.Red

        End If
    End Sub

    ''' <summary>
    ''' Opens a folder, empties both lists and fills ListBoxFiles through Elenca_Immagini with the
    ''' pattern from the file-type menu.
    ''' </summary>
    Private Sub TSBaprifolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBaprifolder.Click
        Dim TipoRicerca As String

        ' FBD is shared with the other folder buttons, so this setting stays in force for them
        ' once this handler has run.
        FBD.ShowNewFolderButton = False
        If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ListBoxFiles.Items.Clear()
        ListBoxRisultati.Items.Clear()
        DirectoryD = FBD.SelectedPath
        Me.Text = "Change Name : " & DirectoryD


        ' The checks run in order and each checked item overwrites the last, so the last checked
        ' one wins. With All and Png both checked the pattern is "*.png"; with none checked an
        ' empty pattern is passed.
        TipoRicerca = ""
        If AllToolStripMenuItem.Checked = True Then
            TipoRicerca = "tutti"
        End If
        If BmpToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.bmp"
        End If
        If GifToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.gif"
        End If
        If JpgToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.jpg"
        End If
        If JepgToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.jpeg"
        End If
        If PngToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.png"

        End If
        Elenca_Immagini(DirectoryD, TipoRicerca)
    End Sub

    ''' <summary>
    ''' Adds files from the open dialog to ListBoxFiles without clearing it, so repeated opens add
    ''' to the list and can list a file twice. TipoFile chooses the filter; any unknown value shows
    ''' a message and opens nothing.
    ''' </summary>
    Private Sub TSBopenfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBopenfiles.Click
        Dim i As Integer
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
            MsgBox("The type of image was not understood. [3]")
            Exit Sub
        End If

        OFD.FileName = "Immagine"
        OFD.Multiselect = True
        If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' With Multiselect on, OFD.FileName is the first selected file, and DirectoryD is taken
        ' from its folder.
        DirectoryD = estrai_directory(OFD.FileName)
        Dim nfile As Integer = OFD.FileNames.Count
        Try
            ' Items are added in the dialog's order; index 0 through First gives the same file as
            ' ElementAt(0).
            For i = 0 To (nfile - 1)
                If i = 0 Then
                    ListBoxFiles.Items.Add(OFD.FileNames.First)
                Else
                    ListBoxFiles.Items.Add(OFD.FileNames.ElementAt(i))
                End If

            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TSBdirectoryiniziale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBdirectoryiniziale.Click
        Dim TipoRicerca As String

        If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ListBoxFiles.Items.Clear()
        ListBoxRisultati.Items.Clear()
        DirectoryD = FBD.SelectedPath
        Me.Text = "Change Name : " & DirectoryD
        TipoRicerca = ""
        If AllToolStripMenuItem.Checked = True Then
            TipoRicerca = "tutti"
        End If
        If BmpToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.bmp"
        End If
        If GifToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.gif"
        End If
        If JpgToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.jpg"
        End If
        If JepgToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.jpeg"
        End If
        If PngToolStripMenuItem.Checked = True Then
            TipoRicerca = "*.png"
        End If

        Elenca_Immagini(DirectoryD, TipoRicerca)

    End Sub

    ''' <summary>
    ''' Sets the output folder and empties the results list, since its entries belonged to the
    ''' previous output choice.
    ''' </summary>
    Private Sub TSBdirfin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBdirfin.Click

        If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        OutputDirectory = FBD.SelectedPath
        Me.Text = "Change Name Otput Directory : " & OutputDirectory
        ListBoxRisultati.Items.Clear()
    End Sub

    'STAMPARE IMMAGINI SELEZIONATE
    Private Sub TSBprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBprint.Click
        Stampa()
    End Sub

    ''' <summary>
    ''' Prints only when exactly one list has a selection. With both or neither selected nothing
    ''' happens. Stampa_ tells StampaImmaginePicture which list's image to use.
    ''' </summary>
    Public Sub Stampa()
        If ListBoxFiles.SelectedIndex <> -1 And ListBoxRisultati.SelectedIndex = -1 Then
            Stampa_ = "immaginefiles"
            StampaImmaginePicture()
        End If
        If ListBoxFiles.SelectedIndex = -1 And ListBoxRisultati.SelectedIndex <> -1 Then
            Stampa_ = "immaginerisultati"
            StampaImmaginePicture()
        End If
    End Sub

    Public Sub StampaLista()
        FrmStampaLista.ShowDialog()
    End Sub

    ''' <summary>
    ''' Flips the preview option; the menu check holds the state and the toolbar icon mirrors it.
    ''' </summary>
    Private Sub TSBprewiev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBprewiev.Click
        If MNUPREWIEV.Checked = True Then
            TSBprewiev.Image = My.Resources.noprew
            MNUPREWIEV.Checked = False
        Else
            TSBprewiev.Image = My.Resources.prew
            MNUPREWIEV.Checked = True
        End If
    End Sub

    Private Sub TSBabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBabout.Click
        FrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The output-format items act as one group: each click checks one item, unchecks the rest and
    ''' sets EstensioneGenerale, which Salva_Immagine resolves at save time.
    ''' </summary>
    Private Sub BMPTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMPTSMI.Click
        BMPTSMI.Checked = True
        JPGTSMI.Checked = False
        JEPGTSMI.Checked = False
        PNGTSMI.Checked = False
        GIFTTSMI.Checked = False
        ProprieTSMI.Checked = False
        EstensioneGenerale = ".bmp"
    End Sub

    Private Sub JPGTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JPGTSMI.Click
        JPGTSMI.Checked = True
        BMPTSMI.Checked = False
        JEPGTSMI.Checked = False
        PNGTSMI.Checked = False
        GIFTTSMI.Checked = False
        ProprieTSMI.Checked = False
        EstensioneGenerale = ".jpg"
    End Sub

    Private Sub JEPGTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JEPGTSMI.Click
        JEPGTSMI.Checked = True
        BMPTSMI.Checked = False
        JPGTSMI.Checked = False
        PNGTSMI.Checked = False
        GIFTTSMI.Checked = False
        ProprieTSMI.Checked = False
        EstensioneGenerale = ".jpeg"
    End Sub

    Private Sub PNGTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PNGTSMI.Click
        PNGTSMI.Checked = True
        BMPTSMI.Checked = False
        JPGTSMI.Checked = False
        JEPGTSMI.Checked = False
        GIFTTSMI.Checked = False
        ProprieTSMI.Checked = False
        EstensioneGenerale = ".png"
    End Sub

    Private Sub GIFTTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GIFTTSMI.Click
        GIFTTSMI.Checked = True
        BMPTSMI.Checked = False
        JPGTSMI.Checked = False
        JEPGTSMI.Checked = False
        PNGTSMI.Checked = False
        ProprieTSMI.Checked = False
        EstensioneGenerale = ".gif"
    End Sub

    ''' <summary>
    ''' "tutti" keeps each source file's own extension, as Salva_Immagine resolves it from the
    ''' source name.
    ''' </summary>
    Private Sub ProprieTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProprieTSMI.Click
        ProprieTSMI.Checked = True
        GIFTTSMI.Checked = False
        BMPTSMI.Checked = False
        JPGTSMI.Checked = False
        JEPGTSMI.Checked = False
        PNGTSMI.Checked = False
        EstensioneGenerale = "tutti"
    End Sub

    ''' <summary>
    ''' Removes only the selected entry; with no selection nothing changes.
    ''' </summary>
    Private Sub DeleteFromTheListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFromTheListToolStripMenuItem.Click
        If ListBoxFiles.SelectedIndex = -1 Then Exit Sub
        ListBoxFiles.Items.RemoveAt(ListBoxFiles.SelectedIndex)
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click

        FrmHelp.ShowDialog()


    End Sub

    'CANCELLA ELEMENTI DALLA LISTA
    Private Sub TSBreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBreset.Click
        ' Only Yes reaches the reset. The lists, names, counter, folders and save and print states
        ' go back to their starting values, and the format goes back to "keep the source
        ' extension".
        If MsgBox("You want to delete the lists. [10]", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ListBoxFiles.Items.Clear()
        ListBoxRisultati.Items.Clear()
        OutputDirectory = ""
        InizioNome = ""
        FineNome = ""
        Numero = 0
        DirectoryD = ""
        FileName = ""
        SaveAsTSMI.Enabled = False
        SaveAs2.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveAsTSMI.Enabled = False
        SaveAS = 0
        EstensioneGenerale = "tutti"
        ProprieTSMI.Checked = True
        SaveAs2.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        PrintToolStripMenuItem2.Enabled = False
        PrintToolStripMenuItem1.Enabled = False
        DeleteFromTheListToolStripMenuItem.Enabled = False
        SaveAS = 0
        PrintToolStripMenuItem1.Enabled = False
        PrinTListFilesToolStripMenuItem.Enabled = False
        RenameTSMI.Enabled = False
        posizione = 0
    End Sub

    ''' <summary>
    ''' Saves the item selected in ListBoxFiles in the format given by the chosen file name. The
    ''' format choice is kept and restored around the "saveas" that Salva_Immagine reads.
    ''' </summary>
    Private Sub SaveAs2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAs2.Click
        Dim EstensioneDa As String = EstensioneGenerale
        EstensioneGenerale = "saveas"
        Salva_con_Nome(1)
        EstensioneGenerale = EstensioneDa
    End Sub

    ''' <summary>
    ''' Dadove 1 reads the source from ListBoxFiles and 2 from ListBoxRisultati; any other value
    ''' shows a message and saves nothing. With no item selected in the matching list, SelectedItem
    ''' is Nothing, which the check below takes as an empty name, so nothing is saved either.
    ''' </summary>
    Private Sub Salva_con_Nome(Optional ByVal Dadove As Integer = 0)
        Dim SalvaOfile As String
        Dim NomevecchioFile As String
        Dim estensione As String
        SFD1.Filter = "Immagine-Image(*.jpg)|*.jpg|Immagine-Image(*.jpeg)|*.jpeg|immagine-Image(*.bmp)|*.bmp|Immagine-Image(*.gif)|*.gif|Immagine-Image(*.png)|*.png|All Files(*.*)|*.*"
        If SFD1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Only the check mark changes here. EstensioneGenerale keeps the value the caller set, so
        ' the "saveas" set by the save-as handlers is what Salva_Immagine reads.
        ProprieTSMI.Checked = True

        If Dadove = 1 Then
            NomevecchioFile = ListBoxFiles.SelectedItem
        ElseIf Dadove = 2 Then
            NomevecchioFile = ListBoxRisultati.SelectedItem
        Else
            MsgBox("It was not clear where the request came from. [22]")
            Exit Sub
        End If

        SalvaOfile = SFD1.FileName
        ' The chosen name's extension goes to Salva_Immagine. Its length tells how much to cut off
        ' before the resolved extension is added back.
        estensione = estrai_estensione(SalvaOfile)

        If Dadove = 1 Then
            ' An empty extension means the chosen name has none, so nothing is saved instead of
            ' writing a file with no type.
            If NomevecchioFile = "" Or SalvaOfile = "" Or estensione = "" Then
                MsgBox("The file was not saved [20]")
                Exit Sub
            End If
        ElseIf Dadove = 2 Then
            If NomevecchioFile = "" Or SalvaOfile = "" Or estensione = "" Then
                MsgBox("The file was not saved [21]")
                Exit Sub
            End If
        Else
            MsgBox("It is not clear where the command comes from. [23]")
            Exit Sub
        End If
        Me.Text = "Save File Whith name : " & SFD1.FileName
        Salva_Immagine(SalvaOfile, NomevecchioFile, estensione)
    End Sub

    Private Sub SaveAsTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsTSMI.Click
        ' As in the context menus, the chosen name's extension gives the format.
        Dim EstensioneDa As String = EstensioneGenerale
        EstensioneGenerale = "saveas"
        ' SaveAS is 0 after a reset and 2 after a result is selected, so this saves from the list
        ' last put in that state. With 0, Salva_con_Nome shows its message and saves nothing.
        Salva_con_Nome(SaveAS)
        EstensioneGenerale = EstensioneDa
      
    End Sub

    ''' <summary>
    ''' The size items act as one group; "100%" matches no branch in Salva_Immagine, so images are
    ''' saved unscaled.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        ToolStripMenuItem11.Checked = True
        ToolStripMenuItem12.Checked = False
        ToolStripMenuItem13.Checked = False
        FreeToolStripMenuItem.Checked = False
        DimensineIMG = "100%"
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        ToolStripMenuItem12.Checked = True
        ToolStripMenuItem11.Checked = False
        ToolStripMenuItem13.Checked = False
        FreeToolStripMenuItem.Checked = False
        DimensineIMG = "50%"
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ToolStripMenuItem13.Checked = True
        ToolStripMenuItem11.Checked = False
        ToolStripMenuItem12.Checked = False
        FreeToolStripMenuItem.Checked = False
        DimensineIMG = "25%"
    End Sub

    ''' <summary>
    ''' Opens the size dialog at once so values can be set now; Salva_Immagine also opens it on each
    ''' save while "free" stays chosen.
    ''' </summary>
    Private Sub FreeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeToolStripMenuItem.Click
        FreeToolStripMenuItem.Checked = True
        ToolStripMenuItem11.Checked = False
        ToolStripMenuItem12.Checked = False
        ToolStripMenuItem13.Checked = False
        DimensineIMG = "free"
        FrmDimensione.tipo = "free"
        FrmDimensione.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each checked source mode starts its own wizard run: "files" first, then "folder". With
    ''' neither checked nothing runs.
    ''' </summary>
    Private Sub TSBwizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBwizard.Click
        If FromImageToolStripMenuItem.Checked = True Then Wizard("files")
        If FromFolderToolStripMenuItem.Checked = True Then Wizard("folder") 'richiama Funzione wizard (filename,Dir)

    End Sub

End Class
