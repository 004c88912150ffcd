' Builds a list of image paths in ListBoxFiles and turns each into a numbered file name in an
' output folder. Paths come from a folder search, recursive when AndSubDirectory is checked, or
' from the file dialog, filtered by the image type picked in a group of menu items that act as
' radio buttons and store a pattern in TipoFile. Selecting or double-clicking a path previews or
' shows the image. Change then names one target per listed path and passes it to Salva_Immagine.
' It needs the list filled, DirectoryD set by one of the open handlers and OutputDirectory set by
' the output-folder handler, in any order, before it runs.
Imports System.IO

Partial Public Class FrmPrincipale
    Inherits System.Windows.Forms.Form

    Private Sub Elenca_Immagini(Directory As String, TipoFile As String)
        Dim file As String

        ' A Nothing path also fails this test, because VB compares Nothing as equal to an empty
        ' string.
        If Directory = "" Then
            MsgBox("The directory is empty or null. [6]")
            Exit Sub
        End If
        ' The wait cursor stays until it is reset after the search. The catch resets it before
        ' showing the message, so the message box gets the normal cursor.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        If AndSubDirectory.Checked Then
            Try
                ' "tutti" means all five extensions. The searches run one after another, so the
                ' list holds all .jpg files, then .jpeg, .bmp, .gif and .png. Any other value is
                ' passed to GetFiles as the wildcard pattern itself.
                If TipoFile = "tutti" Then
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchAllSubDirectories, "*.jpg")
                        ' Items are appended and the list is never cleared here, so searching the
                        ' same folder twice lists its files twice.
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchAllSubDirectories, "*.jpeg")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchAllSubDirectories, "*.bmp")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchAllSubDirectories, "*.gif")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchAllSubDirectories, "*.png")
                        ListBoxFiles.Items.Add(file)
                    Next
                Else
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchAllSubDirectories, TipoFile)
                        ListBoxFiles.Items.Add(file)
                    Next
                End If
            Catch ex As Exception
                ' A search error stops the search with a message. Files already found stay in the
                ' list.
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox("Error in the search of the files. [12]  " & ex.Message)
            End Try
            System.Windows.Forms.Cursor.Current = Cursors.Default
        Else
            Try
                If TipoFile = "tutti" Then
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.jpg")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.jpeg")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.bmp")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.gif")
                        ListBoxFiles.Items.Add(file)
                    Next
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.png")
                        ListBoxFiles.Items.Add(file)
                    Next
                Else
                    For Each file In My.Computer.FileSystem.GetFiles(Directory, FileIO.SearchOption.SearchTopLevelOnly, TipoFile)
                        ListBoxFiles.Items.Add(file)
                    Next
                End If
            Catch ex As Exception
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox("Error in the search of the files. [12]  " & ex.Message)
            End Try
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The search type is read from the Checked state of the menu items, not from TipoFile. The two
    ''' agree only while the type items are changed through their own click handlers.
    ''' </summary>
    Private Sub OpenFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFolderToolStripMenuItem.Click
        FBD.ShowNewFolderButton = False
        If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' DirectoryD is the input folder that Change requires to be non-empty.
        DirectoryD = FBD.SelectedPath
        Text = "Change Name : " + DirectoryD
        Dim TipoRicerca As String = ""

        ' Later checks overwrite earlier ones, so the last checked item here wins.
        If AllToolStripMenuItem.Checked Then TipoRicerca = "tutti"

        If BmpToolStripMenuItem.Checked Then TipoRicerca = "*.bmp"
        If GifToolStripMenuItem.Checked Then TipoRicerca = "*.gif"
        If JpgToolStripMenuItem.Checked Then TipoRicerca = "*.jpg"
        If JepgToolStripMenuItem.Checked Then TipoRicerca = "*.jpeg"
        If PngToolStripMenuItem.Checked Then TipoRicerca = "*.png"
        Elenca_Immagini(DirectoryD, TipoRicerca)
    End Sub
    ''' <summary>
    ''' On failure it shows a message and returns a fixed fallback path instead of throwing.
    ''' </summary>
    Public Shared Function GetCurrentDirectory() As String
        Try
            Return System.IO.Directory.GetCurrentDirectory()
        Catch e As Exception
            MsgBox("Except on the search Directory current. [2]", , "Error")
            Return "c:programmi/briberen"
        End Try

    End Function

    ''' <summary>
    ''' A path with no extension is returned unchanged. Otherwise the scan moves leftward to the
    ''' nearest "/" or "\" and keeps everything up to and including it. For example, "C:\a\b.jpg"
    ''' has length 10 with "\" at position 5, so when i = 5 it returns Mid(s, 1, 5) = "C:\a\",
    ''' trailing separator included.
    ''' </summary>
    Private Function estrai_directory(DirectoryeFile As String) As String

        If estrai_estensione(DirectoryeFile) = "" Then Return DirectoryeFile
        Dim NomeFile As String = ""
        Dim PrimaParte As String = ""
        PrimaParte = Mid(DirectoryeFile, 1, Len(DirectoryeFile) - 4)
        If Mid(PrimaParte, Len(DirectoryeFile) - 4, 1) = "." Then
            NomeFile = Mid(DirectoryeFile, 1, Len(DirectoryeFile) - 5)
        End If
        Dim i As Integer
        Dim Simbolo As String
        Dim valore As String
        Dim Lunghezza As Integer = Len(DirectoryeFile)
        For i = 1 To Lunghezza
            Simbolo = Mid(DirectoryeFile, Lunghezza - i, 1)
            If Simbolo = "/" Or Simbolo = "\" Then
                valore = Mid(DirectoryeFile, 1, Lunghezza - i)

                Return valore
            End If
        Next
    End Function

    ''' <summary>
    ''' OFD is shared with the single-file handler, so the filter set here also stays in force for
    ''' the next single-file open.
    ''' </summary>
    Private Sub OpenFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFilesToolStripMenuItem.Click
        ' These strings must match exactly what the type menu handlers store in TipoFile. Any
        ' other value ends with message [3].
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
        ' Presets the name box of the dialog, and Multiselect lets the user pick several files at
        ' once.
        OFD.FileName = "Immagine"
        OFD.Multiselect = True
        If OFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' With several files selected, FileName is the first selected one, so DirectoryD becomes
        ' the folder of that file.
        DirectoryD = estrai_directory(OFD.FileName)
        Dim i As Integer

        Dim nfile As Integer = OFD.FileNames.Count
        Try
            ' Index 0 and the other indexes read the same FileNames sequence, so every selected
            ' path is added in dialog order.
            For i = 0 To nfile - 1

                If i = 0 Then
                    ListBoxFiles.Items.Add(OFD.FileNames.First)
                Else
                    ListBoxFiles.Items.Add(OFD.FileNames.ElementAt(i))
                End If

            Next
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Unlike the other helpers this one is not Private, so other code can call it.
    ''' </summary>
    Function estrai_estensione(NomeDir As String) As String
        Dim Simbolo As String
        Dim i As Integer
        Dim Limite As Integer = 0
        Dim Lunghezza As Integer = Len(NomeDir)
        i = 0
        Dim valore As String
        ' Only the file name, after the last "/" or "\", is searched: a dot in a folder is not one.
        Limite = Math.Max(InStrRev(NomeDir, "/"), InStrRev(NomeDir, "\"))
        ' Limite + 1 is the first character after the last separator. With no separator Limite is
        ' 0 and the whole string is scanned. For example, in "C:\x.y\file" the last "\" is at 7,
        ' so only "file" is scanned and the result is "" even though the folder name has a dot.
        For i = Lunghezza To Limite + 1 Step -1
            Simbolo = Mid(NomeDir, i, 1)
            If Simbolo = "." Then
                ' The scan runs from the right, so the last dot in the file name decides, and the
                ' result keeps its leading dot. For example, "a.jpg" gives ".jpg" and "a.b.png"
                ' gives ".png". It returns "" when there is no dot.
                ' Mid counts from 1 and Substring from 0, so the dot is at i - 1.
                valore = NomeDir.Substring(i - 1, Lunghezza - i + 1)
                Return valore
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Multiselect is turned off again because the multi-file handler leaves it on in the shared
    ''' OFD. The filter set by that handler still applies here.
    ''' </summary>
    Private Sub OpenFIleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFIleToolStripMenuItem.Click
        OFD.Multiselect = False
        If OFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        FileName = OFD.FileName
        Text = "Change Name : " + FileName
        ListBoxFiles.Items.Add(FileName)
        ' FileName holds the last single file opened. DirectoryD becomes its folder, separator
        ' included.
        DirectoryD = estrai_directory(OFD.FileName)
    End Sub
    Private Sub Estensionmnu1_Click(sender As Object, e As EventArgs) Handles Estensionmnu1.Click

    End Sub
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Stampa()
    End Sub
    Private Sub PrinTListFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrinTListFilesToolStripMenuItem.Click
        StampaLista()
    End Sub

    ''' <summary>
    ''' FBD is the same dialog used for the input folder, so its ShowNewFolderButton setting made
    ''' there carries over here. Results shown for an earlier output folder are cleared.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click

        If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        OutputDirectory = FBD.SelectedPath
        Text = "Change Name Otput Directory : " + OutputDirectory
        ListBoxRisultati.Items.Clear()
    End Sub

    ''' <summary>
    ''' Each of the six type handlers checks its own item, unchecks the other five and stores in
    ''' TipoFile the exact string tested by the multi-file open handler.
    ''' </summary>
    Private Sub BmpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BmpToolStripMenuItem.Click
        BmpToolStripMenuItem.Checked = True
        JpgToolStripMenuItem.Checked = False
        JepgToolStripMenuItem.Checked = False
        PngToolStripMenuItem.Checked = False
        GifToolStripMenuItem.Checked = False
        AllToolStripMenuItem.Checked = False
        TipoFile = "*.bmp"
    End Sub

    Private Sub JpgToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JpgToolStripMenuItem.Click
        JpgToolStripMenuItem.Checked = True
        JepgToolStripMenuItem.Checked = False
        BmpToolStripMenuItem.Checked = False
        PngToolStripMenuItem.Checked = False
        GifToolStripMenuItem.Checked = False
        AllToolStripMenuItem.Checked = False
        TipoFile = "*.jpg"
    End Sub

    Private Sub PngToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PngToolStripMenuItem.Click
        PngToolStripMenuItem.Checked = True
        JpgToolStripMenuItem.Checked = False
        JepgToolStripMenuItem.Checked = False
        BmpToolStripMenuItem.Checked = False
        GifToolStripMenuItem.Checked = False
        AllToolStripMenuItem.Checked = False
        TipoFile = "*.png"
    End Sub

    Private Sub GifToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GifToolStripMenuItem.Click
        GifToolStripMenuItem.Checked = True

        PngToolStripMenuItem.Checked = False
        JpgToolStripMenuItem.Checked = False
        JepgToolStripMenuItem.Checked = False
        BmpToolStripMenuItem.Checked = False
        AllToolStripMenuItem.Checked = False
        TipoFile = "*.gif"
    End Sub

    Private Sub AllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllToolStripMenuItem.Click
        AllToolStripMenuItem.Checked = True
        GifToolStripMenuItem.Checked = False
        PngToolStripMenuItem.Checked = False
        JpgToolStripMenuItem.Checked = False
        JepgToolStripMenuItem.Checked = False
        BmpToolStripMenuItem.Checked = False
        TipoFile = "tutti"
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' Shows FrmCustom modally. Only a result other than Cancel resets the TextBoxRis background to
    ''' white.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FrmCustom.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        TextBoxRis.BackColor = Color.White
    End Sub

    Private Sub FrmPrincipale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Load handler runs before the main form is shown, so FrmPresenta appears first and
        ' must be closed before this form appears.
        FrmPresenta.ShowDialog()
        ListBoxFiles.Items.Clear()
        ListBoxRisultati.Items.Clear()
        OutputDirectory = ""
        InizioNome = ""
        FineNome = ""
        ' Numero starts at 0. The custom branch of Change decrements it once before its loop, so
        ' the first custom name gets this stored value.
        Numero = 0
        DirectoryD = ""
        FileName = ""
        ' The save and delete items stay disabled until a file-list selection enables them in the
        ' SelectedIndexChanged handler.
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
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub ClearListsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearListsToolStripMenuItem.Click
        ' Clearing runs only on Yes. TipoFile, the type menu checks and the save menu states are
        ' left as they are.
        If MsgBox("You want to delete the lists. [10]", MsgBoxStyle.YesNo) = vbNo Then
        Else
            ListBoxFiles.Items.Clear()
            ListBoxRisultati.Items.Clear()
            OutputDirectory = ""

            InizioNome = ""
            FineNome = ""
            Numero = 0
            DirectoryD = ""
            FileName = ""

        End If
    End Sub

    Private Sub JepgToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JepgToolStripMenuItem.Click
        JpgToolStripMenuItem.Checked = False
        JepgToolStripMenuItem.Checked = True
        BmpToolStripMenuItem.Checked = False
        PngToolStripMenuItem.Checked = False
        GifToolStripMenuItem.Checked = False
        AllToolStripMenuItem.Checked = False
        TipoFile = "*.jpeg"
    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, and then there is no path to open.
    ''' </summary>
    Private Sub ListBoxFiles_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxFiles.DoubleClick

        If ListBoxFiles.SelectedIndex = -1 Then

            Exit Sub
        End If

        ' Image.FromFile keeps the file open for as long as the image is in use, so the image shown
        ' before is let go once the new one is in.
        Dim Precedente As Image = FrmVisio.PictureBoxGrandezza.Image
        ' The list item is an Object holding the path string and is converted to a string when
        ' passed to FromFile.
        FrmVisio.PictureBoxGrandezza.Image = Image.FromFile(ListBoxFiles.Items(ListBoxFiles.SelectedIndex))
        If Precedente IsNot Nothing Then Precedente.Dispose()
        ' FileNameVisio is set before the modal dialog opens and holds the path of the image being
        ' shown.
        FileNameVisio = ListBoxFiles.Items(ListBoxFiles.SelectedIndex)
        FrmVisio.ShowDialog()

    End Sub

    ''' <summary>
    ''' The tooltip shows the full path of the selected item, not the item under the mouse.
    ''' </summary>
    Private Sub ListBoxFiles_MouseHover(sender As Object, e As EventArgs) Handles ListBoxFiles.MouseHover
        If ListBoxFiles.SelectedIndex = -1 Then Exit Sub
        ToolTip1.IsBalloon = True
        ToolTip1.ToolTipTitle = " File Selected "
        ToolTip1.Show(ListBoxFiles.Items.Item(ListBoxFiles.SelectedIndex).ToString, ListBoxFiles)
    End Sub

    Private Sub ListBoxFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxFiles.SelectedIndexChanged
        ' With preview off, the handler ends here. This also skips enabling the save, delete and
        ' print items below.
        If MNUPREWIEV.Checked = False Then Exit Sub
        If ListBoxFiles.SelectedIndex = -1 Then Exit Sub
        posizione = ListBoxFiles.SelectedIndex
        ' A True Move_ skips the preview for this one change only, because Move_ is reset to False
        ' at the end of the handler.
        If Move_ = False Then
            PanelVisio.Visible = True

            PictureBoxVisio.SizeMode = PictureBoxSizeMode.StretchImage
            ' The image previewed before, and its file, are let go once the new one is in.
            Dim Precedente As Image = PictureBoxVisio.Image
            PictureBoxVisio.Image = Image.FromFile(ListBoxFiles.Items(ListBoxFiles.SelectedIndex))
            If Precedente IsNot Nothing Then Precedente.Dispose()
            ' Timer1 hides the preview panel on its first tick, so each selection shows the
            ' preview only briefly.
            Timer1.Enabled = True
        End If


        SaveAsTSMI.Enabled = True
        SaveAs2.Enabled = True
        SaveAsTSMI.Enabled = True
        SaveAsToolStripMenuItem.Enabled = False
        DeleteFromTheListToolStripMenuItem.Enabled = True
        SaveAS = 1
        PrintToolStripMenuItem2.Enabled = True
        PrinTListFilesToolStripMenuItem.Enabled = True
        ' Clearing the selection in the results list, together with Stampa_, marks the file list
        ' as the source of the current selection.
        ListBoxRisultati.SelectedIndex = -1
        Move_ = False
        Stampa_ = "immaginefiles"
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer switches itself off, so it fires once per preview.
        Timer1.Enabled = False
        PanelVisio.Visible = False
    End Sub

    ''' <summary>
    ''' The check mark and the toolbar icon are toggled together by hand, and SelectedIndexChanged
    ''' reads the check.
    ''' </summary>
    Private Sub MNUPREWIEV_Click(sender As Object, e As EventArgs) Handles MNUPREWIEV.Click
        If MNUPREWIEV.Checked = True Then
            TSBprewiev.Image = My.Resources.noprew
            MNUPREWIEV.Checked = False
        Else
            TSBprewiev.Image = My.Resources.prew
            MNUPREWIEV.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Scans from the last character leftward, prepending each one to valore until a "\" is found.
    ''' For example, "C:\a\b.jpg" gives "b.jpg". Only "\" counts as a separator, so a path using "/"
    ''' or no separator gives "".
    ''' </summary>
    Private Function estrai_nome_file(DIR As String) As String
        Dim simbolo As String
        Dim i As Integer
        Dim Lunghezza As Integer = Len(DIR)
        Dim valore As String = ""
        Dim Contatore As Integer = -1
        For i = 1 To Lunghezza
            Contatore = Contatore + 1
            simbolo = Mid(DIR, Lunghezza - Contatore, 1)
            If simbolo = "\" Then
                Return (valore)
            Else
                valore = simbolo + valore
            End If
        Next
        Return ("")
    End Function

    Private Sub ButtonChange_Click(sender As Object, e As EventArgs) Handles ButtonChange.Click
        ListBoxRisultati.Items.Clear()
        ' The results list is cleared first. The rename, print and save-as flags below are set
        ' even when Change exits early on a failed check.
        Change()
        RenameTSMI.Enabled = True
        SAVEASRENAME = True
        PrintToolStripMenuItem2.Enabled = True

    End Sub

    ''' <summary>
    ''' The three checks run in this order, and the first one that fails shows its message and stops
    ''' the run before anything is saved.
    ''' </summary>
    Public Sub Change()
        If ListBoxFiles.Items.Count < 1 Then
            MsgBox("There is no item in the list.  [7]")
            Exit Sub
        End If
        If DirectoryD = "" Then
            MsgBox("The INPUT directory is empty or null. [11]")
            Exit Sub
        End If
        If OutputDirectory = "" Then
            MsgBox("The OUTPUT directory is empty or null. [9]")
            Exit Sub
        End If

        ' Any exception ends the run with a message. Files saved before the failure are not
        ' removed here.
        Try

            ' The custom branch builds names from InizioNome, Numero and FineNome and always
            ' returns before the default branch. Numero is a field, so it keeps the last number
            ' used: a run over three files starting at 5 leaves it at 7, and the next run starts
            ' from 7 again.
            If Selezione_Custom Then
                Dim NAmeFileIMG As String = ""
                Dim Estensione As String = ""
                Numero = Numero - 1
                For i = 0 To ListBoxFiles.Items.Count - 1
                    Estensione = estrai_estensione(ListBoxFiles.Items(i)).ToLower
                    ' ".jpeg" is mapped to ".Jpg", so .jpg and .jpeg sources get the same target
                    ' extension. Lowercasing first makes ".JPEG" match as well.
                    If Estensione = ".jpeg" Then Estensione = ".Jpg"

                    ' With no InizioNome, NAmeFileIMG is still empty for the first file, so the
                    ' empty-name check below ends the run after this single message.
                    If InizioNome = "" Or Numero < -1 Then
                        MsgBox("The beginning, or the number of the name, is null or empty. [2]")
                    Else
                        Numero = Numero + 1
                        If InizioNome <> "" And FineNome <> "" And Numero > -2 Then
                            ' Str gives non-negative numbers a leading space, since Str(5) is "
                            ' 5", and Trim removes it. For example, InizioNome "pic", Numero 5,
                            ' FineNome "_x" and source "a.JPEG" give "pic5_x.Jpg".
                            NAmeFileIMG = InizioNome + Trim(Str(Numero)) + FineNome + Estensione
                        Else
                            If InizioNome <> "" And Numero > -2 Then
                                NAmeFileIMG = InizioNome + Trim(Str(Numero)) + Estensione
                            Else

                                MsgBox("The file name is empty or null.  [3]")
                            End If
                        End If

                    End If
                    If Trim(NAmeFileIMG) = "" Then Exit Sub

                    ' The target path is the output folder, a "/" separator and the built name. It
                    ' is passed with the source path and the target extension to Salva_Immagine.
                    Salva_Immagine(OutputDirectory + "/" + NAmeFileIMG, ListBoxFiles.Items(i), Estensione)

                Next
                Exit Sub
            End If

            ' The counter starts one below the typed number because it is increased before each
            ' name is built. With "10" typed, the files get 10, 11 and so on. Val of an empty box
            ' is 0, so numbering then starts at 0.
            Dim ContatoreGeneral As Integer = Val(Trim(TextBoxNumeroDefault.Text)) - 1
            ' When neither option is checked, or the typed number is negative, the default branch
            ' saves nothing and shows no message.
            If (RBfig.Checked Or RBimg.Checked) And Val(Trim(TextBoxNumeroDefault.Text)) > -1 Then

                Dim NomeFileSenzaOutput As String = ""
                Dim Estensione As String = ""
                Dim NomeFIleCompleto As String = ""

                For I = 0 To ListBoxFiles.Items.Count - 1
                    ' Here the whole path is lowercased before the extension is taken. The custom
                    ' branch lowercases afterwards, and both give the same extension.
                    Estensione = Trim(estrai_estensione(ListBoxFiles.Items(I).ToLower))
                    If Estensione = ".jpeg" Then Estensione = ".Jpg"
                    ContatoreGeneral = ContatoreGeneral + 1
                    If RBfig.Checked Then
                        ' The name prefix is the caption of the checked option, followed by the
                        ' counter. For example, caption "Fig" and counter 10 give "/Fig10".
                        NomeFileSenzaOutput = "/" + RBfig.Text + Trim(Str(ContatoreGeneral))
                    Else
                        NomeFileSenzaOutput = "/" + RBimg.Text + Trim(Str(ContatoreGeneral))
                    End If
                    If Trim(NomeFileSenzaOutput) = "" Then
                        MsgBox("The file name is empty or null.  [4]") : Exit Sub
                    End If
                    ' OutputDirectory from the folder dialog has no trailing separator, so the "/"
                    ' at the start of the name joins the two parts.
                    NomeFIleCompleto = OutputDirectory + NomeFileSenzaOutput + Estensione
                    Salva_Immagine(NomeFIleCompleto, ListBoxFiles.Items(I), Estensione)

                Next
            End If

        Catch ex As Exception
            MsgBox("An error occur during save file. [8]  " & ex.Message)

        End Try
    End Sub


End Class
