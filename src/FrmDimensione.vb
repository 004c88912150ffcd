''' <summary>
''' Lets the user pick an image size for one of three cases: a file named by FrmPrincipale (the
''' wizard), a free size, or the picture shown in FrmVisio. Load reads the image into PictureBoxIMM
''' and writes its height and width into the two text boxes. The TextChanged handlers then parse the
''' boxes, and when proportions are kept, Controlla_AL derives the width from a typed height.
''' ButtonfORWARD either passes the free size to FrmPrincipale or resizes FrmVisio's picture by 50%,
''' 25% or a custom size. The Modifiche_ counter lets the first two text changes pass unparsed; in
''' the image cases these are the two that Load makes.
''' </summary>
Public Class FrmDimensione
    ''' <summary>
    ''' Must be set to "wizard", "free" or "visio" before the form is shown, because Load branches
    ''' on it.
    ''' </summary>
    Public tipo As String
    ''' <summary>
    ''' Last value parsed from the height box; Controlla_AL checks it to choose the branch that
    ''' scales by the image's own proportions.
    ''' </summary>
    Private Altezza_ As Decimal
    ''' <summary>
    ''' Last value parsed from the width box, which is passed on to Controlla_AL.
    ''' </summary>
    Private Larghezza_ As Decimal
    ''' <summary>
    ''' Starts at 1, and the first two text changes in either box only raise it to 3. From then on,
    ''' every edit is parsed.
    ''' </summary>
    Private Modifiche_ As Integer = 1

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Lets go of the image that Load read, and of its file; Load reads it again on the next show.
    ''' </summary>
    Private Sub FrmDimensione_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim Immagine As Image = PictureBoxIMM.Image
        PictureBoxIMM.Image = Nothing
        If Immagine IsNot Nothing Then Immagine.Dispose()
    End Sub

    Private Sub FrmDimensione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If tipo = "wizard" Then
            ' With CambiaaTuttiDimensione set, no image is read, the size panel is hidden, and
            ' ButtonfORWARD becomes an OK that only closes the form.
            If FrmPrincipale.CambiaaTuttiDimensione = True Then
                ButtonfORWARD.Visible = True
                ButtonfORWARD.Text = "&OK"
                Panel2.Visible = False
            Else
                ' Image.FromFile keeps the file locked until this image is disposed, on closing.
                PictureBoxIMM.Image = Image.FromFile(FrmPrincipale.FileNameWizard)
                ' Str puts a leading space before a positive number; the Val(Trim(...)) reads in
                ' the handlers accept it.
                TextBoxAltezza.Text = Str(PictureBoxIMM.Image.Height)
                TextBoxLarghezza.Text = Str(PictureBoxIMM.Image.Width)
            End If
        ElseIf tipo = "free" Then
            ' A free size is typed in pixels in HEIGHT and WITH.
            RBcustom.Visible = True
            Panel2.Visible = True
            RBcustom.Checked = True
        ElseIf tipo = "visio" Then
            PictureBoxIMM.Image = Image.FromFile(FrmPrincipale.FileNameVisio)
            TextBoxAltezza.Text = Str(PictureBoxIMM.Image.Height)
            TextBoxLarghezza.Text = Str(PictureBoxIMM.Image.Width)
        Else
            MsgBox("[39]")
            ' Yes or Cancel closes the form; No leaves it open with no image loaded.
            Dim Msg As MsgBoxResult = MsgBox("Dont'change********VUOI USCIRE*****************", MsgBoxStyle.YesNoCancel, "R")
            If Msg = MsgBoxResult.Yes Or Msg = MsgBoxResult.Cancel Then
                Me.Close()
            End If
        End If
    End Sub

    Function IngAC_IMMAGINE_RIDIMENSIONA(ByVal Immagine As Bitmap, ByVal N_Dim_X As Integer, ByVal N_Dim_Y As Integer, Optional ByVal preserveAspectRatio As Boolean = True) As Bitmap
        Dim Immagine2 As Image

        ' Scales by the smaller of the two ratios so the result fits inside the size given. For
        ' 800 by 600 into 400 by 400, the ratios are 0.5 and about 0.667, so 0.5 gives 400 by 300.
        If preserveAspectRatio Then
            Dim Larg% = Immagine.Width
            Dim Alt% = Immagine.Height
            Dim rapporto1 As Single = CSng(N_Dim_X) / CSng(Larg)
            Dim rapporto2 As Single = CSng(N_Dim_Y) / CSng(Alt)
            Dim rapporto As Single
            If rapporto2 < rapporto1 Then
                rapporto = rapporto2
            Else
                rapporto = rapporto1
            End If
            N_Dim_X = CInt(Larg * rapporto)
            N_Dim_Y = CInt(Alt * rapporto)
        End If

        ' With preserveAspectRatio False the requested size is used as given, stretching the image
        ' to it.
        Immagine2 = New Bitmap(N_Dim_X, N_Dim_Y)
        Using g As Graphics = System.Drawing.Graphics.FromImage(Immagine2)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bicubic
            g.DrawImage(Immagine, 0, 0, N_Dim_X, N_Dim_Y)
        End Using
        ' The source bitmap is disposed here, so the caller must not use it afterwards and owns
        ' only the returned one.
        Immagine.Dispose()
        Return Immagine2
    End Function

    Private Sub ButtonfORWARD_Click(sender As Object, e As EventArgs) Handles ButtonfORWARD.Click
        If tipo = "wizard" Then
            ' Close does not end this method; the later tipo checks simply do not match "wizard".
            Close()
        End If

        If tipo = "free" Then
            ' Salva_Immagine reads these three fields for a free size.
            FrmPrincipale.altezza_immagine = Val(Trim(TextBoxAltezza.Text))
            FrmPrincipale.larghezza_immagine = Val(Trim(TextBoxLarghezza.Text))
            FrmPrincipale.proporzioni_immagine = CheckBoxASPratio.Checked
        End If

        If tipo = "visio" Then
            ' RB100 leaves the picture as it is.
            If RB100.Checked Then
            Else
                Dim Ridimensionata As Image
                Dim TrovaDimalt As Integer
                Dim TrovaDimlar As Integer
                Dim Immagiprima As Image = FrmVisio.PictureBoxGrandezza.Image
                If RB50.Checked Then
                    ' Int drops the fraction, so a width of 1001 halves to 500.
                    TrovaDimalt = Int(FrmVisio.PictureBoxGrandezza.Image.Height / 2)
                    TrovaDimlar = Int(FrmVisio.PictureBoxGrandezza.Image.Width / 2)
                End If
                If RB25.Checked Then
                    TrovaDimalt = Int(FrmVisio.PictureBoxGrandezza.Image.Height / 4)
                    TrovaDimlar = Int(FrmVisio.PictureBoxGrandezza.Image.Width / 4)
                End If

                ' With RB50 or RB25, the halved or quartered sizes set above are passed on without
                ' the last argument.
                If Not RBcustom.Checked Then
                    Ridimensionata = FrmPrincipale.IngAC_IMMAGINE_RIDIMENSIONA(Immagiprima, TrovaDimlar, TrovaDimalt)
                    FrmVisio.PictureBoxGrandezza.Image = Ridimensionata
                End If
                If RBcustom.Checked Then
                    Immagiprima = FrmVisio.PictureBoxGrandezza.Image

                    If CheckBoxPixel.Checked = False Then
                        ' The size is the percentage given of the image's, and Int drops the
                        ' fraction. For example, a height of 850 at 50 gives 425.
                        TrovaDimalt = Int(FrmVisio.PictureBoxGrandezza.Image.Height * Int(Val(Trim(TextBoxAltezza.Text))) / 100)
                        TrovaDimlar = Int(FrmVisio.PictureBoxGrandezza.Image.Width * Int(Val(Trim(TextBoxLarghezza.Text))) / 100)
                    Else
                        ' The size typed in pixels.
                        TrovaDimalt = Int(Val(Trim(TextBoxAltezza.Text)))
                        TrovaDimlar = Int(Val(Trim(TextBoxLarghezza.Text)))
                    End If
                    If CheckBoxASPratio.Checked Then
                        Ridimensionata = FrmPrincipale.IngAC_IMMAGINE_RIDIMENSIONA(Immagiprima, TrovaDimlar, TrovaDimalt, True)
                    Else
                        Ridimensionata = FrmPrincipale.IngAC_IMMAGINE_RIDIMENSIONA(Immagiprima, TrovaDimlar, TrovaDimalt, False)
                    End If
                    FrmVisio.PictureBoxGrandezza.Image = Ridimensionata

                End If
            End If
        End If
    End Sub

    Private Sub CheckBoxASPratio_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxASPratio.CheckedChanged

        If CheckBoxASPratio.Checked Then
            If CheckBoxPixel.Checked Then
                ' Keeping proportions copies the height text into the width box, whether or not
                ' the sizes are in pixels.
                TextBoxLarghezza.Text = TextBoxAltezza.Text
            Else
                TextBoxLarghezza.Text = TextBoxAltezza.Text
            End If
        Else
            If CheckBoxPixel.Checked Then
            Else

            End If

        End If
    End Sub

    Private Sub RBcustom_CheckedChanged(sender As Object, e As EventArgs) Handles RBcustom.CheckedChanged
        ' Panel2 holds the typed sizes, so it is enabled only for the custom option; each fixed
        ' percentage disables it.
        Panel2.Enabled = True
    End Sub

    Private Sub RB100_CheckedChanged(sender As Object, e As EventArgs) Handles RB100.CheckedChanged
        Panel2.Enabled = False
    End Sub

    Private Sub RB50_CheckedChanged(sender As Object, e As EventArgs) Handles RB50.CheckedChanged
        Panel2.Enabled = False
    End Sub

    Private Sub RB25_CheckedChanged(sender As Object, e As EventArgs) Handles RB25.CheckedChanged
        Panel2.Enabled = False
    End Sub

    Private Sub TextBoxAltezza_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAltezza.TextChanged

        If Modifiche_ < 3 Then
            Modifiche_ += 1
        Else
            ' When Controlla_AL writes the width box, the width handler runs. It passes a height
            ' of 0, so the chain stops there.
            Altezza_ = CDec(Val(Trim(TextBoxAltezza.Text)))
            Controlla_AL(Altezza_)
        End If
    End Sub

    Private Sub TextBoxLarghezza_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLarghezza.TextChanged
        If Modifiche_ < 3 Then
            Modifiche_ += 1
        Else
            ' Controlla_AL gets a height of 0 here and does nothing, so a width edit is stored but
            ' never changes the height.
            Larghezza_ = CDec(Val(Trim(TextBoxLarghezza.Text)))
            Controlla_AL(, Larghezza_)
        End If
    End Sub

    Private Sub Controlla_AL(Optional Altezza As Decimal = 0, Optional Larghezza As Decimal = 0)
        If Not Altezza = 0 Then
            ' With no image loaded, as for a free size, there are no proportions to follow.
            If CheckBoxASPratio.Checked And PictureBoxIMM.Image IsNot Nothing Then
                Dim Perc As Decimal, Risulta As Decimal
                If Not Altezza_ = 0 Then     'Altezze
                    ' Perc is the loaded image's height as a percentage of its width.
                    Perc = (PictureBoxIMM.Image.Height * 100) / PictureBoxIMM.Image.Width
                    Risulta = (Altezza / Perc) * 100
                    TextBoxLarghezza.Text = Str(Risulta)
                ElseIf Not Larghezza = 0 Then    'larghezza
                    Perc = (Altezza * 100) / Larghezza
                    Risulta = (Larghezza / Perc) * 100
                    TextBoxLarghezza.Text = Str(Risulta)
                Else
                    MsgBox("[37]")

                End If

            End If
        End If
    End Sub

End Class
