Imports System.IO
Imports System.Drawing.Printing
Public Class FrmVisio
    Private Sub PictureBoxgrandezza_SizeChanged(sender As Object, e As EventArgs) Handles PictureBoxGrandezza.SizeChanged
        ' The form follows the picture box, which AutoSize fits to the image; the extra 100 in
        ' height leaves room for the 39-pixel toolstrip and the title bar.
        Me.Width = PictureBoxGrandezza.Width + 50
        Dim h As Integer = PictureBoxGrandezza.Height + 100
        If h < 100 Then
            h = 130
        End If
        Me.Height = h
        Me.BackColor = Color.Tan
    End Sub
    Private Sub PictureBoxGrandezza_Click(sender As Object, e As EventArgs) Handles PictureBoxGrandezza.Click
        If PictureBoxGrandezza.BorderStyle = BorderStyle.None Then
            PictureBoxGrandezza.BorderStyle = BorderStyle.Fixed3D
            Me.BackColor = Color.Red
        Else
            PictureBoxGrandezza.BorderStyle = BorderStyle.None
            Me.BackColor = Color.Tan
        End If

    End Sub
    Private Sub TSBdimensioni_Click(sender As Object, e As EventArgs) Handles TSBdimensioni.Click
        ' Sets tipo before ShowDialog so the dialog knows this form opened it.
        FrmDimensione.tipo = "visio"
        FrmDimensione.ButtonfORWARD.Text = " &OK "
        FrmDimensione.ShowDialog()
    End Sub

    Private Sub TSBsalva_Click(sender As Object, e As EventArgs) Handles TSBsalva.Click
        Try
            ' A SelectedIndex of -1 throws here and ends in the catch message below.
            Dim file As String = FrmPrincipale.ListBoxFiles.Items(FrmPrincipale.ListBoxFiles.SelectedIndex)
            If file = "" Then
                MsgBox("No files have been selected. [36]")
                Exit Sub
            End If
            ' Writes the edited image over the file path selected in the main list.
            Salva(file)

        Catch ex As Exception
            MsgBox("The file extension was not understood. [56]  " & ex.Message)
        End Try
    End Sub

    ''' <summary>Writes the image as the viewer shows it to the file, for Save and Save As.</summary>
    Private Sub Salva(file As String)
        Dim ext As String = Trim(FrmPrincipale.estrai_estensione(file)).ToLower

        ' The file's own extension picks the format, so the file keeps its type.
        If ext = ".jpg" Or ext = ".jpeg" Then
            PictureBoxGrandezza.Image.Save(file, Imaging.ImageFormat.Jpeg)

        End If
        If ext = ".bmp" Then

            PictureBoxGrandezza.Image.Save(file, Imaging.ImageFormat.Bmp)
        End If
        If ext = ".gif" Then
            PictureBoxGrandezza.Image.Save(file, Imaging.ImageFormat.Gif)
        End If

        If ext = ".png" Then
            PictureBoxGrandezza.Image.Save(file, Imaging.ImageFormat.Png)
        End If
    End Sub

    Private Sub FrmVisio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TSBsaveas_Click(sender As Object, e As EventArgs) Handles TSBsaveas.Click
        Try
            Dim file As String = FrmPrincipale.ListBoxFiles.Items(FrmPrincipale.ListBoxFiles.SelectedIndex)
            Dim File_finale As String
            SaveFileDialog1.Filter = "Immagine-Image(*.jpg)|*.jpg|Immagine-Image(*.jpeg)|*.jpeg|immagine-Image(*.bmp)|*.bmp|Immagine-Image(*.gif)|*.gif|Immagine-Image(*.png)|*.png|All Files(*.*)|*.*"
            If SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
            File_finale = SaveFileDialog1.FileName
            Me.Text = "Save File Whith name : " & SaveFileDialog1.FileName
            ' The shown image, in the format of the chosen name's extension.
            Salva(File_finale)

        Catch ex As Exception
            MsgBox("File saving error.[36]")
        End Try
    End Sub

    ''' <summary>
    ''' Turns a copy of the shown image and shows the copy, so a later Save, Save As or print uses
    ''' the turned image. Mono's libgdiplus does not flip, and crashes turning a 24-bit (JPEG, BMP)
    ''' image, once the image has been drawn on screen; a fresh copy has not.
    ''' </summary>
    Private Sub Gira(Tipo As RotateFlipType)
        Dim Girata As Image = PictureBoxGrandezza.Image.Clone()
        Girata.RotateFlip(Tipo)
        PictureBoxGrandezza.Image = Girata
    End Sub

    Private Sub TSBgirasinistra_Click(sender As Object, e As EventArgs) Handles TSBgirasinistra.Click
        Gira(RotateFlipType.Rotate270FlipNone)
    End Sub

    Private Sub TSBgiradestra_Click(sender As Object, e As EventArgs) Handles TSBgiradestra.Click
        Gira(RotateFlipType.Rotate90FlipNone)
    End Sub

    Private Sub TSBflipexact_Click(sender As Object, e As EventArgs) Handles TSBflipexact.Click
        ' Rotate180FlipX gives the same result as RotateNoneFlipY, an upside-down flip.
        Gira(RotateFlipType.Rotate180FlipX)
    End Sub

    Private Sub Rotateflipcontrario_Click(sender As Object, e As EventArgs) Handles Rotateflipcontrario.Click
        ' Mirrors the image left to right.
        Gira(RotateFlipType.RotateNoneFlipX)
    End Sub

    Private Sub TSBPrint_Click(sender As Object, e As EventArgs) Handles TSBPrint.Click
        StampaImmaginePicture()
    End Sub
    Private Sub StampaImmaginePicture()

        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf pd_PrintPagePicture
        Dim ppvw As New PrintPreviewDialog
        ppvw.Document = pd
        ppvw.WindowState = FormWindowState.Maximized
        ppvw.ShowDialog()
        ppvw.Dispose()
        pd.Dispose()
    End Sub
    Private Sub pd_PrintPagePicture(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ' At the top left, at its own size, as the main window prints.
            ev.Graphics.DrawImage(PictureBoxGrandezza.Image, 10, 10, PictureBoxGrandezza.Image.Width, PictureBoxGrandezza.Image.Height)
            ' Always prints a single page.
            ev.HasMorePages = False
        Catch ex As Exception
            MsgBox("Error in printing.[33]")
        End Try
    End Sub

End Class
