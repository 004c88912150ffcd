Imports ChangeName

''' <summary>FrmVisio, opened by a double-click in the first list, and its size dialog.</summary>
Public Class ViewerTests

    ''' <summary>
    ''' Runs after each test, so a window nobody answered, an exception in a window, or an answer
    ''' left in the queue fails that test.
    ''' </summary>
    <TearDown>
    Public Sub CheckWindows()
        Done()
    End Sub

    ''' <summary>Lists the file and double-clicks it; view answers FrmVisio.</summary>
    Private Function Viewed(file As String, view As Action(Of FrmVisio)) As FrmPrincipale
        ' Main queues the splash's answer first, so the viewer answer queued below is used for the
        ' next modal window, FrmVisio.
        Dim f = Main()
        f.ListBoxFiles.Items.Add(file)
        f.ListBoxFiles.SelectedIndex = 0
        Answer(Sub(d)
                   view(CType(d, FrmVisio))
                   d.Close()
               End Sub)
        ' OnDoubleClick is protected, so it is called by reflection to raise the list's
        ' DoubleClick as a user would. The tests read values set inside the answer right after
        ' Viewed returns, so they rely on this call coming back only once the viewer has closed.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.ListBoxFiles, {EventArgs.Empty})
        Return f
    End Function

    <Test>
    Public Sub Viewer_TurnsTheImageAndSavesItOverTheFileOrAsANewOne()
        ' Images draws b.png at 80x60 with its blue quarter at the top left, so one turn right
        ' moves the blue to the top right and makes it 60 wide.
        Dim dir = Images("b.png"), shown = ""
        Viewed(dir & "/b.png", Sub(v)
                                   v.TSBgiradestra.PerformClick()
                                   shown = Corner(v.PictureBoxGrandezza.Image)
                                   ' This answer is queued inside the viewer's own answer, so it
                                   ' answers the file dialog that Save As opens next.
                                   Answer(PickFiles(dir & "/copy.jpg"))
                                   v.TSBsaveas.PerformClick()
                                   v.TSBsalva.PerformClick()
                               End Sub)
        Assert.That(shown, [Is].EqualTo("top right"))
        For Each saved In {"b.png", "copy.jpg"}
            Using img = Image.FromFile(dir & "/" & saved)
                Assert.That(Corner(img), [Is].EqualTo("top right"))
            End Using
        Next
        ' The size 60x80 shows that the turn was saved, and Png shows that the file kept its own
        ' format.
        Assert.That(Kind(dir & "/b.png"), [Is].EqualTo("Png 60x80"))
        Assert.That(Kind(dir & "/copy.jpg"), [Is].EqualTo("Jpeg 60x80"))
    End Sub

    <Test>
    Public Sub RotateFlipAndMirror_TurnTheShownImage()
        Dim dir = Images("b.png"), corners As New List(Of String)
        Viewed(dir & "/b.png", Sub(v)
                                   ' Each press acts on the image as the last one left it. Right
                                   ' gives top right at width 60, and left restores top left at
                                   ' 80. A second left gives bottom left at 60, and the two flips
                                   ' keep width 60 while moving the blue.
                                   For Each button In {v.TSBgiradestra, v.TSBgirasinistra, v.TSBgirasinistra, v.TSBflipexact, v.Rotateflipcontrario}
                                       button.PerformClick()
                                       corners.Add(Corner(v.PictureBoxGrandezza.Image) & " " & v.PictureBoxGrandezza.Image.Width)
                                   Next
                               End Sub)
        Assert.That(corners, [Is].EqualTo({"top right 60", "top left 80", "bottom left 60", "top left 60", "top right 60"}))
    End Sub

    <TestCase("a.jpg", "Jpeg 60x80")>
    <TestCase("c.bmp", "Bmp 60x80")>
    <TestCase("d.gif", "Gif 60x80")>
    Public Sub Save_KeepsTheFilesOwnFormat(name As String, expected As String)
        Dim dir = Images(name)
        Viewed(dir & "/" & name, Sub(v)
                                     v.TSBgiradestra.PerformClick()
                                     v.TSBsalva.PerformClick()
                                 End Sub)
        Assert.That(Kind(dir & "/" & name), [Is].EqualTo(expected))
    End Sub

    <Test>
    Public Sub Print_PreviewsTheShownImageAtTheTopLeftOfThePage()
        Dim dir = Images("b.png"), colours As String() = Nothing
        Viewed(dir & "/b.png", Sub(v)
                                   ' Queued before Print is pressed, so it answers the preview
                                   ' window; PreviewPage takes the page image out of the preview
                                   ' control.
                                   Answer(Sub(d)
                                              Dim page = PreviewPage(d)
                                              colours = {page.GetPixel(15, 15), page.GetPixel(85, 65), page.GetPixel(95, 75)}.Select(Function(c) c.Name).ToArray
                                              d.Close()
                                          End Sub)
                                   v.TSBPrint.PerformClick()
                               End Sub)
        Assert.That(colours, [Is].EqualTo({"ff0000ff", "ffff0000", "ffffffff"}))
    End Sub

    ''' <summary>Dimension in the viewer: the size dialog's choice applied to the shown 80x60 image.</summary>
    <TestCase("50%", "", "", True, "40x30")>
    <TestCase("Custom", "20", "30", False, "30x20")>
    <TestCase("Custom", "300", "", True, "400x300")>
    <TestCase("Custom percent", "50", "25", False, "20x30")>
    Public Sub Dimension_ResizesTheShownImage(size As String, height As String, width As String, ratio As Boolean, expected As String)
        Dim dir = Images("b.png"), shown = "", typedWidth = ""
        Viewed(dir & "/b.png", Sub(v)
                                   Answer(Sub(d)
                                              Dim dd = CType(d, FrmDimensione)
                                              ' The first word of size names the radio button, so
                                              ' "Custom percent" checks Custom and then clears
                                              ' CheckBoxPixel. The expected 20x30 is 25% of 80 by
                                              ' 50% of 60.
                                              Find(Of RadioButton)(dd, size.Split(" "c)(0)).Checked = True
                                              dd.CheckBoxPixel.Checked = Not size.EndsWith("percent")
                                              dd.CheckBoxASPratio.Checked = ratio
                                              If height <> "" Then dd.TextBoxAltezza.Text = height
                                              If width <> "" Then dd.TextBoxLarghezza.Text = width
                                              ' Read after typing but before OK, so it holds what
                                              ' the dialog put in the width box itself. With the
                                              ' ratio kept, a height of 300 on the 80x60 image
                                              ' gives 300*80/60 = 400.
                                              typedWidth = dd.TextBoxLarghezza.Text
                                              Click(d, "OK")
                                          End Sub)
                                   v.TSBdimensioni.PerformClick()
                                   shown = v.PictureBoxGrandezza.Image.Width & "x" & v.PictureBoxGrandezza.Image.Height
                               End Sub)
        Assert.That(shown, [Is].EqualTo(expected))
        If ratio And height <> "" Then Assert.That(Val(typedWidth), [Is].EqualTo(400))
    End Sub
End Class
