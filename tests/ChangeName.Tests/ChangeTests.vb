Imports ChangeName

''' <summary>Change (button "Cange") and Save as: names, sizes and formats of the saved images.</summary>
Public Class ChangeTests
    ' A dot in a file name, as in b.v2.png, does not start its extension.
    Private Const Five = "a.jpg b.v2.png c.bmp d.gif e.jpeg"

    <TearDown>
    Public Sub CheckWindows()
        Done()
    End Sub

    ''' <summary>Lists the files through File > Open Files... and chooses a new output folder; both
    ''' folders have a dot and a capital letter in their names.</summary>
    Private Function Listed(names As String, ByRef out As String) As FrmPrincipale
        Dim f = Main(), dir = Images(names.Split(" "c).Select(Function(n) "In.Dir/" & n).ToArray) & "/In.Dir"
        Answer(PickFiles(names.Split(" "c).Select(Function(n) dir & "/" & n.Split("@"c)(0)).ToArray))
        f.OpenFilesToolStripMenuItem.PerformClick()
        out = IO.Directory.CreateDirectory(Images() & "/Out.Dir").FullName
        f.FBD.SelectedPath = out
        Answer(Sub(d) Click(d, "OK"))
        f.OpenToolStripMenuItem.PerformClick()
        Return f
    End Function

    Private Function Results(f As FrmPrincipale) As String()
        Return f.ListBoxRisultati.Items.Cast(Of String).Select(Function(r) IO.Path.GetFileName(r) & " " & Kind(r)).ToArray
    End Function

    <Test>
    Public Sub Change_SavesEveryImageAsImgAndANumberInItsOwnFormat()
        Dim out = "", f = Listed(Five, out)
        f.TextBoxNumeroDefault.Text = "10"
        f.ButtonChange.PerformClick()
        Assert.That(Results(f), [Is].EqualTo({"img10.jpg Jpeg 80x60", "img11.png Png 80x60", "img12.bmp Bmp 80x60", "img13.gif Gif 80x60", "img14.jpeg Jpeg 80x60"}))
        Assert.That(f.ListBoxRisultati.Items(0), [Is].EqualTo(out & "/img10.jpg"))
    End Sub

    ''' <summary>Answers CUstom with a name and a number, or a prefix, a number and a postfix.</summary>
    Private Function CustomName(text As String) As Action(Of Form)
        Dim parts = text.Split(" "c)
        Return Sub(d)
                   Dim c = CType(d, FrmCustom)
                   If parts.Length = 2 Then
                       c.TextBoxNome1.Text = parts(0) : c.TextBoxNum1.Text = parts(1)
                   Else
                       c.TextBoxPrefix.Text = parts(0) : c.TextBoxStartNumber.Text = parts(1) : c.TextBoxPostfix.Text = parts(2)
                   End If
                   Click(d, "OK")
               End Sub
    End Function

    <TestCase("FIG", "", "fig7.jpg fig8.png")>
    <TestCase("name", "photo 7", "photo7.jpg photo8.png")>
    <TestCase("prefix", "pre 7 post", "pre7post.jpg pre8post.png")>
    <TestCase("CUstom with no pattern chosen", "", "img7.jpg img8.png")>
    Public Sub Change_NamesTheFilesByTheChosenPattern(pattern As String, custom As String, expected As String)
        Dim out = "", f = Listed("a.jpg b.png", out)
        f.TextBoxNumeroDefault.Text = "7"
        If pattern = "FIG" Then f.RBfig.Checked = True
        If pattern.StartsWith("CUstom") Then
            ' OK with no panel chosen leaves the naming as it was; EXit then closes.
            Answer(Sub(d)
                       Click(d, "OK")
                       Click(d, "EXit")
                   End Sub)
            f.Button1.PerformClick()
        End If
        If custom <> "" Then
            ' A postfix given before does not reach a name given without one.
            Answer(CustomName("old 1 _s"), CustomName(custom))
            f.Button1.PerformClick()
            f.Button1.PerformClick()
        End If
        f.ButtonChange.PerformClick()
        Assert.That(Results(f).Select(Function(r) r.Split(" "c)(0)), [Is].EqualTo(expected.Split(" "c)))
    End Sub

    <TestCase("50%", "40x30 20x15")>
    <TestCase("25%", "20x15 9x7")>
    <TestCase("Free 40 40 ratio", "40x30 40x30")>
    <TestCase("Free 40 40", "40x40 40x40")>
    Public Sub Change_SavesAtTheChosenSize(size As String, expected As String)
        Dim out = "", f = Listed("a.png b.png@40x30", out)
        If size.StartsWith("Free") Then
            Dim parts = size.Split(" "c)
            Dim typed As Action(Of Form) = Sub(d)
                                               Dim dd = CType(d, FrmDimensione)
                                               dd.TextBoxAltezza.Text = parts(1)
                                               dd.TextBoxLarghezza.Text = parts(2)
                                               dd.CheckBoxASPratio.Checked = parts.Length > 3
                                               Click(d, "FORWARD")
                                           End Sub
            Answer(typed, typed, typed)
            f.FreeToolStripMenuItem.PerformClick()
        Else
            f.ChangeDimensionToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = size).PerformClick()
        End If
        f.ButtonChange.PerformClick()
        Assert.That(Results(f).Select(Function(r) r.Split(" "c)(2)), [Is].EqualTo(expected.Split(" "c)))
    End Sub

    <Test>
    Public Sub ChangeExtensions_Jepg_ConvertsEveryFileToJpeg()
        Dim out = "", f = Listed("a.png c.bmp", out)
        f.JEPGTSMI.PerformClick()
        f.ButtonChange.PerformClick()
        Assert.That(Results(f), [Is].EqualTo({"img0.jpeg Jpeg 80x60", "img1.jpeg Jpeg 80x60"}))
        ' Run again, each save asks first, as a file of its name in the new format is there.
        Answer(Message("[6]", "No"), Message("[6]", "No"))
        f.ButtonChange.PerformClick()
        Assert.That(f.ListBoxRisultati.Items, [Is].Empty)
    End Sub

    <Test>
    Public Sub Change_WithNoFilesOrNoOutputFolderOrAnUnreadableFile_SaysSo()
        Dim f = Main()
        Answer(Message("[7]", "OK"))
        f.ButtonChange.PerformClick()
        Dim out = ""
        f = Listed("a.png b.png", out)
        f.OutputDirectory = ""
        Answer(Message("[9]", "OK"))
        f.ButtonChange.PerformClick()
        Assert.That(f.ListBoxRisultati.Items, [Is].Empty)
        Assert.That(IO.Directory.GetFiles(out), [Is].Empty)
        ' An unreadable file stops the run with a message, after the files before it are saved.
        f.OutputDirectory = out
        IO.File.WriteAllText(CStr(f.ListBoxFiles.Items(1)), "not an image")
        Answer(Message("[8]", "OK"))
        f.ButtonChange.PerformClick()
        Assert.That(Results(f), [Is].EqualTo({"img0.png Png 80x60"}))
        ' The preview of the file saved still shows.
        f.ListBoxFiles.SelectedIndex = 0
        Assert.That(f.PanelVisio.Visible)
    End Sub

    <Test>
    Public Sub SaveAs_WritesTheSelectedFileUnderTheChosenName()
        Dim out = "", f = Listed("a.jpg", out)
        f.ListBoxFiles.SelectedIndex = 0
        Answer(PickFiles(out & "/copy.png"))
        f.SaveAs2.PerformClick()
        Answer(PickFiles(out & "/again.bmp"))
        f.SaveAsTSMI.PerformClick()
        f.ListBoxRisultati.SelectedIndex = 0
        Answer(PickFiles(out & "/third.gif"))
        f.SaveAsToolStripMenuItem.PerformClick()
        Assert.That(Results(f), [Is].EqualTo({"copy.png Png 80x60", "again.bmp Bmp 80x60", "third.gif Gif 80x60"}))
        ' A new Change leaves no result selected: nothing is saved.
        f.ButtonChange.PerformClick()
        Answer(PickFiles(out & "/fourth.png"), Message("[21]", "OK"))
        f.SaveAsToolStripMenuItem.PerformClick()
        Assert.That(IO.File.Exists(out & "/fourth.png"), [Is].False)
    End Sub

    ''' <summary>Renames the results of an IMG Change, or of a CUstom one, with FrmSaveAS, as Rename... does;
    ''' with no prefix given (Nothing), FrmSaveAS is cancelled.</summary>
    Private Function Renamed(custom As String, prefix As String, postfix As String, ParamArray answers As Action(Of Form)()) As String
        Dim out = "", f = Listed("a.jpg b.png", out)
        f.TextBoxNumeroDefault.Text = "10"
        If custom <> "" Then Answer(CustomName(custom)) : f.Button1.PerformClick()
        f.ButtonChange.PerformClick()
        Answer(Sub(d)
                   Dim s = CType(d, FrmSaveAS)
                   If prefix Is Nothing Then Click(d, "Cancel") : Return
                   s.TextBoxPre.Text = prefix
                   s.TextBoxNumber.Text = "1"
                   s.TextBoxPost.Text = postfix
                   Click(d, "OK")
               End Sub)
        Answer(answers)
        f.RenameTSMI.PerformClick()
        Dim onDisk = IO.Directory.GetFiles(out).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(n) n)
        Assert.That(Results(f).Select(Function(r) r.Split(" "c)(0)), [Is].EqualTo(onDisk))
        Return String.Join(" ", Results(f))
    End Function

    <Test>
    Public Sub Rename_GivesEachResultThePrefixAndItsOwnNumber()
        ' With an empty post, the postfix of the earlier names is not added.
        Assert.That(Renamed("pre 10 _s", "new", ""), [Is].EqualTo("new1.jpg Jpeg 80x60 new2.png Png 80x60"))
    End Sub

    <Test>
    Public Sub Rename_AddsThePostfixAndWithNoPrefixRenamesNothing()
        Assert.That(Renamed("", "new", "_r"), [Is].EqualTo("new1_r.jpg Jpeg 80x60 new2_r.png Png 80x60"))
        Assert.That(Renamed("", "", "", Message("[21]", "OK"), Message("[30]", "OK")), [Is].EqualTo("img10.jpg Jpeg 80x60 img11.png Png 80x60"))
    End Sub

    <Test>
    Public Sub Rename_CancelledOrToTheNamesTheFilesHave_KeepsEveryFile()
        Assert.That(Renamed("pre 5 _s", Nothing, ""), [Is].EqualTo("pre5_s.jpg Jpeg 80x60 pre6_s.png Png 80x60"))
        Dim yes = Message("[6]", "Yes")
        Assert.That(Renamed("ren 1", "ren", "", yes, yes), [Is].EqualTo("ren1.jpg Jpeg 80x60 ren2.png Png 80x60"))
        ' After No the run stops, and the first file stays at the top of the list.
        Assert.That(Renamed("ren 1", "ren", "", Message("[6]", "No")), [Is].EqualTo("ren1.jpg Jpeg 80x60 ren2.png Png 80x60"))
    End Sub
End Class
