Imports ChangeName

''' <summary>Listing a folder's images and adding picked files, for each type of File > File Estention.</summary>
Public Class ListTests
    ''' <summary>
    ''' d.gif sits in a subfolder, so it is listed only when subfolders are searched too.
    ''' </summary>
    Private Const Folder = "a.jpg b.png c.bmp e.jpeg sub/d.gif"

    <TearDown>
    Public Sub CheckWindows()
        Done()
    End Sub

    Private Function Names(f As FrmPrincipale, dir As String) As String
        ' Strips the folder and its separator and sorts the rest, so listing order does not
        ' matter; for example, dir & "/sub/d.gif" becomes "sub/d.gif".
        Return String.Join(" ", f.ListBoxFiles.Items.Cast(Of String).Select(Function(p) p.Substring(dir.Length + 1)).OrderBy(Function(n) n))
    End Function

    Private Sub Choose(f As FrmPrincipale, type As String)
        ' Menu texts may carry an & for the access key, so it is removed before comparing with
        ' names such as ".Jpg".
        f.FileEstentionToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text.Replace("&", "") = type).PerformClick()
    End Sub

    <Test>
    Public Sub OpenStartFolder_ListsAllImagesOfTheFolderOrAlsoOfItsSubfolders()
        Dim f = Main(), dir = Images(Folder.Split(" "c))
        f.FBD.SelectedPath = dir
        Answer(Sub(d) Click(d, "OK"))
        f.OpenFolderToolStripMenuItem.PerformClick()
        Assert.That(Names(f, dir), [Is].EqualTo("a.jpg b.png c.bmp e.jpeg"))
        ' Emptied so that the second opening shows only what it lists itself.
        f.ListBoxFiles.Items.Clear()
        ' Turns on the search of subfolders, which brings in sub/d.gif.
        f.AndSubDirectory.PerformClick()
        Answer(Sub(d) Click(d, "OK"))
        f.OpenFolderToolStripMenuItem.PerformClick()
        Assert.That(Names(f, dir), [Is].EqualTo("a.jpg b.png c.bmp e.jpeg sub/d.gif"))
    End Sub

    <TestCase("menu", ".Jpg", "a.jpg")>
    <TestCase("menu", ".Jepg", "e.jpeg")>
    <TestCase("toolbar", ".Jpg", "a.jpg")>
    <TestCase("toolbar", ".Jepg", "e.jpeg")>
    <TestCase("initial", ".Jpg", "a.jpg")>
    <TestCase("initial", ".Jepg", "e.jpeg")>
    <TestCase("wizard", ".Jpg", "a.jpg")>
    <TestCase("wizard", ".Jepg", "e.jpeg")>
    <TestCase("toolbar", ".Gif", "sub/d.gif")>
    Public Sub EachFolderOpening_ListsJustTheChosenType(opening As String, type As String, expected As String)
        Dim f = Main(), dir = Images(Folder.Split(" "c))
        Choose(f, type)
        ' Subfolders are searched in every case, so ".Gif" finds only sub/d.gif, and ".Jpg" finds
        ' a.jpg but not e.jpeg, which only ".Jepg" lists.
        f.AndSubDirectory.PerformClick()
        f.FBD.SelectedPath = dir
        Answer(Sub(d) Click(d, "OK"))
        Select Case opening
            Case "menu" : f.OpenFolderToolStripMenuItem.PerformClick()
            Case "toolbar" : f.TSBaprifolder.PerformClick()
            Case "initial" : f.TSBdirectoryiniziale.PerformClick()
            Case "wizard"
                ' The wizard is first set to work from a folder; the answers queued here follow
                ' the folder dialog's OK queued above.
                f.FromFolderToolStripMenuItem.PerformClick()
                Answer(Sub(d) Click(d, "Cancel"), Message("[23]", "OK"))
                f.TSBwizard.PerformClick()
        End Select
        Assert.That(Names(f, dir), [Is].EqualTo(expected))
    End Sub

    <Test>
    Public Sub OpenFiles_AddsThePickedFilesOfTheChosenType()
        Dim f = Main(), dir = Images("a.jpg b.png c.bmp e.jpeg".Split(" "c)), shown As String() = Nothing
        Choose(f, ".Png")
        ' The file dialog opens in the test folder, so the answer can see which of its files are
        ' shown.
        f.OFD.InitialDirectory = dir
        Answer(Sub(d)
                   ' Listed records the names the dialog shows before the file is picked; with
                   ' ".Png" chosen, only b.png is expected.
                   shown = Listed(d)
                   PickFiles(dir & "/b.png")(d)
               End Sub)
        f.OpenFilesToolStripMenuItem.PerformClick()
        Assert.That(shown, [Is].EqualTo({"b.png"}))
        Assert.That(Names(f, dir), [Is].EqualTo("b.png"))
        Answer(PickFiles(dir & "/a.jpg"))
        ' A file picked by its full path is added even when it is not of the chosen type, and it
        ' is added to the list rather than replacing it.
        f.OpenFIleToolStripMenuItem.PerformClick()
        Assert.That(Names(f, dir), [Is].EqualTo("a.jpg b.png"))
        ' Cancelling the picker leaves the list as it was.
        Answer(Sub(d) Click(d, "Cancel"))
        f.OpenFIleToolStripMenuItem.PerformClick()
        Assert.That(Names(f, dir), [Is].EqualTo("a.jpg b.png"))
    End Sub

    <TestCase("menu", ".Bmp", "c.bmp")>
    <TestCase("menu", ".Jpg", "a.jpg")>
    <TestCase("menu", ".Jepg", "e.jpeg")>
    <TestCase("toolbar", ".Bmp", "c.bmp")>
    <TestCase("toolbar", ".Jpg", "a.jpg")>
    <TestCase("toolbar", ".Jepg", "e.jpeg")>
    <TestCase("wizard", ".Gif", "d.gif")>
    <TestCase("wizard", ".Jepg", "e.jpeg")>
    Public Sub EachFilePicker_ShowsJustTheChosenType(picker As String, type As String, expected As String)
        ' No subfolder here, so the wizard case finds d.gif directly in the folder.
        Dim f = Main(), dir = Images("a.jpg b.png c.bmp e.jpeg d.gif".Split(" "c)), shown As String() = Nothing
        Choose(f, type)
        f.OFD.InitialDirectory = dir
        Answer(Sub(d)
                   shown = Listed(d)
                   PickFiles(dir & "/" & expected)(d)
               End Sub)
        Select Case picker
            Case "menu" : f.OpenFilesToolStripMenuItem.PerformClick()
            Case "toolbar" : f.TSBopenfiles.PerformClick()
            Case "wizard"
                ' For the wizard, a Cancel answer is queued after the picker's answer above.
                Answer(Sub(d) Click(d, "Cancel"))
                f.TSBwizard.PerformClick()
        End Select
        ' Each type shows exactly one file; for example, ".Jpg" shows a.jpg but not e.jpeg.
        Assert.That(shown, [Is].EqualTo({expected}))
        Assert.That(Names(f, dir), [Is].EqualTo(expected))
    End Sub
End Class
