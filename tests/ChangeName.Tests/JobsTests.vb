Imports ChangeName
Imports ChangeName.My

''' <summary>One test for each job of the program, run from its menu item or button.</summary>
Public Class JobsTests

    <TearDown>
    Public Sub CheckWindows()
        Done()
    End Sub

    <Test>
    Public Sub Start_ShowsTheSplashThenTheMainWindowWithEmptyLists()
        Reset()
        ' files and results start at -1, so the final assertion fails if the timer never reached
        ' the main window; splash takes whatever form the first answer is handed, and the test
        ' expects FrmPresenta.
        Dim splash As Form = Nothing, files = -1, results = -1
        Answer(Sub(f) splash = f)
        ' Application.Run below blocks this thread until the main window closes, so a timer on the
        ' same message loop does the checking, polling every 200 ms.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim main = Application.OpenForms.OfType(Of FrmPrincipale).FirstOrDefault
                                    ' Until the main window exists, is visible and TopWindow()
                                    ' returns Nothing, the tick does nothing and the next tick
                                    ' tries again.
                                    If main Is Nothing OrElse Not main.Visible OrElse TopWindow() IsNot Nothing Then Return
                                    ' Stopped before reading the lists, so no later tick runs
                                    ' against a window that is being closed.
                                    closer.Stop()
                                    files = main.ListBoxFiles.Items.Count
                                    results = main.ListBoxRisultati.Items.Count
                                    ' Closing the main window ends Application.Run, which hands
                                    ' control back to the asserts.
                                    main.Close()
                                End Sub
        closer.Start()
        Dim started = Date.Now
        MyProject.Application.Run(New String() {})
        Assert.That(splash, [Is].InstanceOf(Of FrmPresenta))
        ' Ticks come every 200 ms, so the window is closed soon after it is ready, and the elapsed
        ' time mostly measures how long the start took before the main window could be reached.
        Assert.That((Date.Now - started).TotalSeconds, [Is].GreaterThan(4.5))
        Assert.That({files, results}, [Is].EqualTo({0, 0}))
    End Sub

    <Test>
    Public Sub OutputFolder_IsChosenFromTheMenuAndTheToolbar()
        Dim f = Main(), dir = Images()
        ' A stale entry is put in the second list so the test can see that choosing an output
        ' folder empties it.
        f.ListBoxRisultati.Items.Add("old")
        f.FBD.SelectedPath = dir
        ' The dialog is answered with OK, so the folder it returns is the one preset in
        ' FBD.SelectedPath.
        Answer(Sub(d) Click(d, "OK"))
        f.OpenToolStripMenuItem.PerformClick()
        Assert.That(f.OutputDirectory, [Is].EqualTo(dir))
        Assert.That(f.ListBoxRisultati.Items, [Is].Empty)
        ' Cleared first, so the next assertion proves the toolbar button set the folder again
        ' rather than leaving the old value.
        f.OutputDirectory = ""
        Answer(Sub(d) Click(d, "OK"))
        f.TSBdirfin.PerformClick()
        Assert.That(f.OutputDirectory, [Is].EqualTo(dir))
    End Sub

    <Test>
    Public Sub Preview_ShowsTheSelectedFileForTwoSecondsWhileOn()
        Dim f = Main(), dir = Images("a.png", "b.png")
        f.ListBoxFiles.Items.Add(dir & "/a.png")
        f.ListBoxFiles.Items.Add(dir & "/b.png")
        f.ListBoxFiles.SelectedIndex = 0
        Assert.That(f.PanelVisio.Visible And f.PictureBoxVisio.Image IsNot Nothing)
        ' The panel must hide by itself, with no further input from the test.
        Assert.That(Until(Function() Not f.PanelVisio.Visible, 5))
        ' With preview turned off from the menu, a new selection no longer shows the panel.
        f.MNUPREWIEV.PerformClick()
        f.ListBoxFiles.SelectedIndex = 1
        Assert.That(f.PanelVisio.Visible, [Is].False)
        ' The toolbar button toggles the same state as the menu item, as MNUPREWIEV.Checked shows.
        f.TSBprewiev.PerformClick()
        Assert.That(f.MNUPREWIEV.Checked)
        f.ListBoxFiles.SelectedIndex = 0
        Assert.That(f.PanelVisio.Visible)
    End Sub

    <Test>
    Public Sub Print_PreviewsTheSelectedImage()
        Dim f = Main(), dir = Images("a.png")
        f.ListBoxFiles.Items.Add(dir & "/a.png")
        f.ListBoxFiles.SelectedIndex = 0
        Dim preview As Form = Nothing
        ' The answer runs while the preview dialog is open, so it closes the dialog only after
        ' PictureBoxStampa has received the image.
        Answer(Sub(d)
                   preview = d
                   Until(Function() f.PictureBoxStampa.Image IsNot Nothing, 5)
                   d.Close()
               End Sub)
        f.PrintToolStripMenuItem.PerformClick()
        Assert.That(preview, [Is].InstanceOf(Of PrintPreviewDialog))
        ' 80x60 is the size of the images the tests generate, the same size every result in
        ' ChangeTests shows.
        Assert.That(f.PictureBoxStampa.Image.Size, [Is].EqualTo(New Size(80, 60)))
    End Sub

    <Test>
    Public Sub PrintLists_PreviewsAndPrintsBothListsToAPdf()
        Dim f = Main()
        ' More rows than a page holds: the rest go on a second page.
        For i = 1 To 100
            f.ListBoxFiles.Items.Add("firstlistfile" & i & ".png")
        Next
        f.ListBoxRisultati.Items.Add("secondlistfile.png")
        ' Printed output is looked for as a new file in the PDF folder under HOME; before counts
        ' the files already there, so older PDFs are not taken as this run's output.
        Dim pdfs = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        IO.Directory.CreateDirectory(pdfs)
        Dim before = IO.Directory.GetFiles(pdfs).Length
        Dim preview As Form = Nothing
        ' The first answer chooses PRewiev in the dialog the menu item opens, and the second gets
        ' the PrintPreviewDialog, which it turns to another page before closing.
        Answer(Sub(d) Click(d, "PRewiev"), Sub(d)
                                              preview = d
                                              PreviewPage(d, 1)
                                              d.Close()
                                          End Sub)
        f.PrinTListFilesToolStripMenuItem.PerformClick()
        Assert.That(preview, [Is].InstanceOf(Of PrintPreviewDialog))
        ' This time Print is chosen, so no preview dialog needs answering.
        Answer(Sub(d) Click(d, "Print"))
        f.PrinTListFilesToolStripMenuItem.PerformClick()
        ' The wait is long because the file appears only once the print job has been written out.
        Assert.That(Until(Function() IO.Directory.GetFiles(pdfs).Length > before, 60), "no PDF printed")
    End Sub

    <Test>
    Public Sub ResetAndClearLists_EmptyTheListsOnlyAfterYes()
        Dim f = Main()
        ' The same steps run once for the toolbar button and once for the menu item; the CType
        ' gives the array a common element type, ToolStripItem.
        For Each item In {f.TSBreset, CType(f.ClearListsToolStripMenuItem, ToolStripItem)}
            f.ListBoxFiles.Items.Add("a.png")
            f.ListBoxRisultati.Items.Add("b.png")
            ' Set on each pass, so the check at the end of the loop shows that Yes also clears the
            ' output folder.
            f.OutputDirectory = "/out"
            Answer(Message("[10]", "No"))
            item.PerformClick()
            ' After No, both lists still hold their one item each, 1 + 1 = 2.
            Assert.That(f.ListBoxFiles.Items.Count + f.ListBoxRisultati.Items.Count, [Is].EqualTo(2))
            Answer(Message("[10]", "Yes"))
            item.PerformClick()
            Assert.That(f.ListBoxFiles.Items.Count + f.ListBoxRisultati.Items.Count, [Is].EqualTo(0))
            ' With no file left to save, Save as... in the first list's menu opens nothing.
            f.SaveAs2.PerformClick()
            Assert.That(f.OutputDirectory, [Is].Empty)
        Next
    End Sub

    <Test>
    Public Sub About_ShowsTitleAndVersionAndItsLinkOpensTheWebPage()
        Dim f = Main()
        Dim texts As String = "", web As Form = Nothing
        Answer(Sub(d)
                   texts = String.Join(" ", d.Controls.Cast(Of Control).Select(Function(c) c.Text))
                   Dim link = d.Controls.OfType(Of LinkLabel).First
                   ' OnLinkClicked is protected, so it is invoked by reflection with the first
                   ' link to run the handler as a real click would; that opens a second form,
                   ' which the second answer handles.
                   GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                   Click(d, "OK")
               End Sub, Sub(d)
                            web = d
                            d.Close()
                        End Sub)
        f.AboutToolStripMenuItem.PerformClick()
        StringAssert.Contains("Change Name", texts)
        StringAssert.Contains("1.0.0", texts)
        Assert.That(web, [Is].InstanceOf(Of FrmWeb))
    End Sub

    <Test>
    Public Sub Help_ShowsTheHelpText()
        Dim f = Main(), text = ""
        Answer(Sub(d)
                   text = CType(d, FrmHelp).RichTextBox1.Text
                   d.Close()
               End Sub)
        f.HelpToolStripMenuItem1.PerformClick()
        StringAssert.Contains("Open Start Folder", text)
        ' A "\par" in the text would mean the help was shown as raw RTF markup rather than loaded
        ' as formatted text.
        StringAssert.DoesNotContain("\par", text)
    End Sub

    <Test>
    Public Sub Exit_ClosesTheMainWindow()
        Dim f = Main()
        f.Button2.PerformClick()
        Assert.That(f.Visible, [Is].False)
        ' A fresh main window is taken, because the first one is already closed.
        f = Main()
        f.CloseToolStripMenuItem.PerformClick()
        Assert.That(f.Visible, [Is].False)
    End Sub
End Class
