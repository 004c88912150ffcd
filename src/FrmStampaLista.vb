Imports System.Drawing.Printing
Public Class FrmStampaLista
    Dim NomeFont As Font
    Dim printFont As Font
    Dim pd As New System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Rows of the lists printed on the earlier pages of the document; 0 when a document starts.
    ''' </summary>
    Dim Stampate As Integer
    ''' <summary>
    ''' Lista selects the output: 1 is the first list, 2 the result list, 3 both under headings. The
    ''' default 3 matches the Both button, which starts checked.
    ''' </summary>
    Public Lista As Integer = 3

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Try
            ' Arial 8 is used until a font is picked with ButtonFont.
            If NomeFont Is Nothing Then
                printFont = New Font("Arial", 8)

            Else

                printFont = NomeFont
            End If

            Dim pdPreview As New PrintPreviewDialog()
            ' pd is kept between openings of this form, so its handler is added only once.
            RemoveHandler pd.PrintPage, AddressOf pd_PrintElenco
            AddHandler pd.PrintPage, AddressOf pd_PrintElenco
            pdPreview.Document = pd
            ' Sized to the primary screen so the preview opens full-screen.
            pdPreview.Height = Screen.PrimaryScreen.Bounds.Height
            pdPreview.Width = Screen.PrimaryScreen.Bounds.Width
            pdPreview.ShowDialog()
            pdPreview.Dispose()

            ' Runs only after the preview window is dismissed.
            Me.Close()
        Catch ex As Exception

            MessageBox.Show(ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the items starting at (20, 20). Rows step down by the font height, so a Height of 13
    ''' gives rows at 20, 33, 46. A row that would pass the bottom margin starts a new page, where
    ''' the rows go on from it; a page holds at least one row.
    ''' </summary>
    Private Sub pd_PrintElenco(sender As Object, ev As PrintPageEventArgs)

        'Gestione posizione di creazione nuova pagina 
        Dim i As Integer
        Dim sx As Long = 20
        Dim sy As Long = 20
        ' Counts the rows met; those up to Stampate are on the earlier pages.
        Dim Riga As Integer = 0

        Try
            If Lista = 1 Then

                ' Items are read from the default instance of FrmPrincipale, so its current list
                ' contents are printed.
                For i = 0 To FrmPrincipale.ListBoxFiles.Items.Count - 1
                    Riga += 1 : If Riga <= Stampate Then Continue For
                    If Riga > Stampate + 1 And sy + printFont.Height > ev.MarginBounds.Bottom Then Stampate = Riga - 1 : ev.HasMorePages = True : Exit Sub
                    ev.Graphics.DrawString(FrmPrincipale.ListBoxFiles.Items(i).ToString, printFont, Brushes.Black, sx, sy, New StringFormat)
                    sy += printFont.Height

                Next
            End If
            If Lista = 2 Then

                For i = 0 To FrmPrincipale.ListBoxRisultati.Items.Count - 1
                    Riga += 1 : If Riga <= Stampate Then Continue For
                    If Riga > Stampate + 1 And sy + printFont.Height > ev.MarginBounds.Bottom Then Stampate = Riga - 1 : ev.HasMorePages = True : Exit Sub
                    ev.Graphics.DrawString(FrmPrincipale.ListBoxRisultati.Items(i).ToString, printFont, Brushes.Black, sx, sy, New StringFormat)
                    sy += printFont.Height

                Next
            End If
            If Lista = 3 Then

                ' Heading and underline are drawn at the same point, so the rule overprints the
                ' text. The heading is on the first page only.
                If Stampate = 0 Then
                    ev.Graphics.DrawString("First List :                               ", printFont, Brushes.Black, sx, sy, New StringFormat)
                    ev.Graphics.DrawString("_____________________________________________", printFont, Brushes.Black, sx, sy, New StringFormat)
                End If

                ' Items start at y 40, below the heading.
                sx = 20 : sy = 40
                For i = 0 To FrmPrincipale.ListBoxFiles.Items.Count - 1
                    Riga += 1 : If Riga <= Stampate Then Continue For
                    If Riga > Stampate + 1 And sy + printFont.Height > ev.MarginBounds.Bottom Then Stampate = Riga - 1 : ev.HasMorePages = True : Exit Sub
                    ev.Graphics.DrawString(FrmPrincipale.ListBoxFiles.Items(i).ToString, printFont, Brushes.Black, sx, sy, New StringFormat)
                    sy += printFont.Height

                Next
                ' The second block starts 20 below the last item and is indented, with the heading
                ' at x 40 and the items at x 60. The heading is on the page of the block's first
                ' row.
                sx += 20 : sy += 20
                If Riga >= Stampate Then
                    ev.Graphics.DrawString("_____________________________________________", printFont, Brushes.Black, sx, sy, New StringFormat)
                    ev.Graphics.DrawString("Second List                                  ", printFont, Brushes.Black, sx, sy, New StringFormat)
                    ev.Graphics.DrawString("_____________________________________________", printFont, Brushes.Black, sx, sy, New StringFormat)
                End If
                sx += 20 : sy += 40
                For i = 0 To FrmPrincipale.ListBoxRisultati.Items.Count - 1
                    Riga += 1 : If Riga <= Stampate Then Continue For
                    If Riga > Stampate + 1 And sy + printFont.Height > ev.MarginBounds.Bottom Then Stampate = Riga - 1 : ev.HasMorePages = True : Exit Sub
                    ev.Graphics.DrawString(FrmPrincipale.ListBoxRisultati.Items(i).ToString, printFont, Brushes.Black, sx, sy, New StringFormat)
                    sy += printFont.Height

                Next
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
        ' The document is done, so the next one starts from its first row.
        Stampate = 0

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If NomeFont Is Nothing Then
                printFont = New Font("Arial", 8)

            Else

                printFont = NomeFont
            End If

            RemoveHandler pd.PrintPage, AddressOf pd_PrintElenco
            AddHandler pd.PrintPage, AddressOf pd_PrintElenco


            ' Prints with the document's default printer settings, without showing a printer
            ' dialog. A preview leaves its own controller on the document, so the standard one is
            ' set back first.
            pd.PrintController = New StandardPrintController
            pd.Print()


            Me.Close()

        Catch ex As Exception

            MessageBox.Show(ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub ButtonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFont.Click
        If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        NomeFont = FontDialog1.Font

    End Sub

    Private Sub RadioButtonLista1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonLista1.CheckedChanged


        Lista = 1
    End Sub

    Private Sub RadioButtonLista2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonLista2.CheckedChanged


        Lista = 2
    End Sub

    Private Sub RadioButtonTutteListe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTutteListe.CheckedChanged

        Lista = 3
    End Sub

    Private Sub ButtonAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnulla.Click
        Me.Close()
    End Sub
End Class
