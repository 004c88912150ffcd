Imports ChangeName

''' <summary>EDit > Wizard, From Images and From Folder, run from the toolbar Wizard.</summary>
Public Class WizardTests

    <TearDown>
    Public Sub CheckWindows()
        Done()
    End Sub

    ''' <summary>Runs the wizard on a.jpg (80x60) and b.png (40x30) with prefix "w", number 5 and
    ''' postfix "_s"; cancel names the dialog to cancel, if any. Gives the results and their kinds.</summary>
    Private Function Wizard(from As String, type As String, size As String, Optional cancel As String = "") As String
        ' Images with no names makes an empty folder, so every file found in out afterwards was
        ' written by the wizard.
        Dim f = Main(), dir = Images("a.jpg", "b.png@40x30"), out = Images()
        f.FBD.SelectedPath = out
        ' This OK answers the window that the Open item shows while FBD holds out; the results are
        ' later checked to lie in out.
        Answer(Sub(d) Click(d, "OK"))
        f.OpenToolStripMenuItem.PerformClick()
        If from = "Folder" Then f.FromFolderToolStripMenuItem.PerformClick()
        ' FBD is set again so that a folder step answered with OK takes the image folder.
        f.FBD.SelectedPath = dir
        Dim picks As Action(Of Form) = If(from = "Images", PickFiles(dir & "/a.jpg", dir & "/b.png"), Sub(d) Click(d, "OK"))
        Dim names As Action(Of Form) = Sub(d)
                                           Dim s = CType(d, FrmSaveAS)
                                           s.TextBoxPre.Text = "w" : s.TextBoxNumber.Text = "5" : s.TextBoxPost.Text = "_s"
                                           Find(Of RadioButton)(s, type).Checked = True
                                           Click(d, s.ButtonForward.Text.Replace("&", ""))
                                       End Sub
        Dim sizes As Action(Of Form) = Sub(d)
                                           Find(Of RadioButton)(d, size).Checked = True
                                           Click(d, "OK")
                                       End Sub
        Dim steps = {If(from = "Images", "files", "folder"), "names", "size"}
        ' n counts the dialogs answered normally before the cancelled one. For example, cancelling
        ' names gives 1, so only picks is queued, followed by Cancel.
        Dim n = If(cancel = "", 3, Array.IndexOf(steps, cancel))
        Answer({picks, names, sizes}.Take(n).ToArray)
        If cancel <> "" Then Answer(Sub(d) Click(d, "Cancel"))
        ' Folder runs cancelled at names or at size expect a message box holding "[23]" or "[24]"
        ' after the Cancel, answered with OK.
        If from = "Folder" And n = 1 Then Answer(Message("[23]", "OK"))
        If from = "Folder" And n = 2 Then Answer(Message("[24]", "OK"))
        f.TSBwizard.PerformClick()
        Assert.That(f.ListBoxRisultati.Items.Cast(Of String), [Is].All.StartsWith(out & "/"))
        ' The written files are sorted by name and paired with their real format and size, and
        ' this is the string that the tests compare.
        Dim written = IO.Directory.GetFiles(out).OrderBy(Function(r) r).Select(Function(r) IO.Path.GetFileName(r) & " " & Kind(r))
        Assert.That(f.ListBoxRisultati.Items.Count, [Is].EqualTo(written.Count))
        Return String.Join(" ", written)
    End Function

    <Test>
    Public Sub FromImages_SavesThePickedImagesNamedTypedAndSizedIntoTheOutputFolder()
        ' Numbering starts at 5 and goes up by one per file, and 50% halves both images: 80x60
        ' becomes 40x30 and 40x30 becomes 20x15.
        Assert.That(Wizard("Images", "PNG", "50%"), [Is].EqualTo("w5_s.png Png 40x30 w6_s.png Png 20x15"))
    End Sub

    <Test>
    Public Sub FromFolder_SavesTheFolderImagesNamedTypedAndSizedIntoTheOutputFolder()
        Assert.That(Wizard("Folder", "PNG", "50%"), [Is].EqualTo("w5_s.png Png 40x30 w6_s.png Png 20x15"))
    End Sub

    <TestCase("Images", "100%", "w5_s.jpg Jpeg 80x60 w6_s.png Png 40x30")>
    <TestCase("Folder", "25%", "w5_s.jpg Jpeg 20x15 w6_s.png Png 9x7")>
    Public Sub AllTypes_KeepsEachFilesOwnType(from As String, size As String, expected As String)
        Assert.That(Wizard(from, "ALL TYPES", size), [Is].EqualTo(expected))
    End Sub

    <TestCase("Images", "files")>
    <TestCase("Images", "names")>
    <TestCase("Images", "size")>
    <TestCase("Folder", "folder")>
    <TestCase("Folder", "names")>
    <TestCase("Folder", "size")>
    Public Sub CancelInAnyDialog_WritesNothing(from As String, cancel As String)
        ' Any cancel must leave out empty, and the count check in Wizard then requires the results
        ' list to be empty as well.
        Assert.That(Wizard(from, "PNG", "50%", cancel), [Is].Empty)
    End Sub
End Class
