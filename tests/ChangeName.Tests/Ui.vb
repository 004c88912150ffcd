Imports ChangeName.My

''' <summary>
''' Drives the program's own forms on the test thread: modal windows are answered from a timer,
''' in the order the test queued the answers; any other modal window is closed and fails the test.
''' </summary>
Module Ui
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Faults As New List(Of String)
    Private WithEvents Watch As Timer
    Private LastAnswered As Form
    Private TopSince As Date
    Private Const NotPublic As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic

    ''' <summary>The program's default form instances.</summary>
    ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>Queues an answer for each of the next modal windows.</summary>
    Sub Answer(ParamArray acts As Action(Of Form)())
        For Each a In acts
            Answers.Enqueue(a)
        Next
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        Dim top = TopWindow()
        If top Is Nothing Then TopSince = Date.Now : Return
        If Answers.Count > 0 AndAlso top IsNot LastAnswered Then
            Dim act = Answers.Dequeue()
            LastAnswered = top
            ' A dialog shown again is a new window to answer.
            AddHandler top.VisibleChanged, AddressOf Hidden
            TopSince = Date.Now
            ' Run from the window's own queue, so that the timer goes on while the answer opens
            ' a further window.
            top.BeginInvoke(New MethodInvoker(Sub()
                                                  Try
                                                      act(top)
                                                  Catch ex As Exception
                                                      Faults.Add(top.Text & ": " & ex.ToString)
                                                      top.Close()
                                                  End Try
                                              End Sub))
        ElseIf top IsNot LastAnswered AndAlso (Date.Now - TopSince).TotalSeconds > 4 Then
            Faults.Add("unanswered window: " & top.Text & " " & MessageText(top))
            top.Close()
        End If
    End Sub

    Private Sub Hidden(sender As Object, e As EventArgs)
        RemoveHandler CType(sender, Form).VisibleChanged, AddressOf Hidden
        If sender Is LastAnswered Then LastAnswered = Nothing
    End Sub

    Function TopWindow() As Form
        Dim open = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso Not TypeOf f Is ChangeName.FrmPrincipale).ToList
        Return open.LastOrDefault
    End Function

    ''' <summary>A fresh main window, opened as the program opens it (the splash is closed at once).</summary>
    Function Main() As ChangeName.FrmPrincipale
        Reset()
        Answer(AddressOf Close)
        Forms.FrmPrincipale.Show()
        Return Forms.FrmPrincipale
    End Function

    ''' <summary>Closes every window and drops the default instances, so the next use makes new ones.</summary>
    Sub Reset()
        If Watch Is Nothing Then
            Watch = New Timer With {.Interval = 100}
            Watch.Start()
            ' An exception in a window's event, which ends the program, fails the test.
            AddHandler System.Windows.Forms.Application.ThreadException, Sub(s, e) Faults.Add(e.Exception.ToString)
        End If
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
        For Each p In GetType(MyProject.MyForms).GetProperties()
            p.SetValue(Forms, Nothing)
        Next
        Answers.Clear()
        Faults.Clear()
    End Sub

    ''' <summary>Lets the windows run until the condition holds, for at most the seconds given.</summary>
    Function Until(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim limit = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>Fails the test on a window that no answer expected, or on an answer not used.</summary>
    Sub Done()
        Application.DoEvents()
        Dim left = Answers.Count
        Answers.Clear()
        Assert.That(Faults, [Is].Empty)
        Assert.That(left, [Is].EqualTo(0), "answers not used")
    End Sub

    Function Find(Of T As Control)(parent As Control, text As String) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso c.Text.Replace("&", "").Trim = text Then Return CType(c, T)
            Dim inner = Find(Of T)(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Presses the button. A file dialog's buttons stop its thumbnail thread under a lock that the
    ''' thread holds while it waits for this window thread: so the thread is told to stop first, and the
    ''' lock is taken once free and kept until the button has been pressed.</summary>
    Sub Click(f As Form, text As String)
        Dim view = f.Controls.OfType(Of ListView).FirstOrDefault
        Dim creator = view?.GetType.GetField("thumbCreator", NotPublic)?.GetValue(view)
        Dim lock = If(creator Is Nothing, New Object, creator.GetType.GetField("lockobject", NotPublic).GetValue(creator))
        If creator IsNot Nothing Then creator.GetType.GetField("stopped", NotPublic).SetValue(creator, True)
        Until(Function() Threading.Monitor.IsEntered(lock) OrElse Threading.Monitor.TryEnter(lock))
        Find(Of Button)(f, text).PerformClick()
        Threading.Monitor.Exit(lock)
    End Sub

    Sub Close(f As Form)
        f.Close()
    End Sub

    Function MessageText(f As Form) As String
        Dim fi = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(fi Is Nothing, "", CStr(fi.GetValue(f)))
    End Function

    ''' <summary>Answers a message box that must hold the text, with the button.</summary>
    Function Message(text As String, button As String) As Action(Of Form)
        Return Sub(f)
                   StringAssert.Contains(text, MessageText(f))
                   Click(f, button)
               End Sub
    End Function

    ''' <summary>Answers a file dialog by typing the names and pressing its button.</summary>
    Function PickFiles(ParamArray paths As String()) As Action(Of Form)
        Return Sub(f)
                   Dim name = f.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType Is GetType(ComboBox)).Last
                   name.Text = If(paths.Length = 1, paths(0), String.Join(" ", paths.Select(Function(p) """" & p & """")))
                   Click(f, If(Find(Of Button)(f, "Open") Is Nothing, "Save", "Open"))
               End Sub
    End Function

    ''' <summary>The names that a file dialog lists.</summary>
    Function Listed(f As Form) As String()
        Dim view = f.Controls.OfType(Of ListView).First
        Return view.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    ''' <summary>A new folder of images named as given (sub/ makes a subfolder), 80x60 pixels unless
    ''' the name ends in a size such as "b.png@40x30".</summary>
    Function Images(ParamArray names As String()) As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath, "cn" & Guid.NewGuid.ToString("N").Substring(0, 8))
        IO.Directory.CreateDirectory(dir)
        For Each n In names
            Dim size = If(n.Contains("@"), n.Split("@"c)(1).Split("x"c).Select(AddressOf Integer.Parse).ToArray, {80, 60})
            Dim path = IO.Path.Combine(dir, n.Split("@"c)(0))
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            Using b As New Bitmap(size(0), size(1))
                Using g = Graphics.FromImage(b)
                    g.Clear(Color.Red)
                    g.FillRectangle(Brushes.Blue, 0, 0, size(0) \ 2, size(1) \ 2)
                End Using
                b.Save(path, Format(path))
            End Using
        Next
        Return dir
    End Function

    Function Format(path As String) As Imaging.ImageFormat
        Select Case IO.Path.GetExtension(path).ToLower
            Case ".jpg", ".jpeg" : Return Imaging.ImageFormat.Jpeg
            Case ".png" : Return Imaging.ImageFormat.Png
            Case ".gif" : Return Imaging.ImageFormat.Gif
            Case Else : Return Imaging.ImageFormat.Bmp
        End Select
    End Function

    ''' <summary>The corner of an image that holds the blue quarter drawn by Images.</summary>
    Function Corner(img As Image) As String
        Dim b = CType(img, Bitmap), w = b.Width - 1, h = b.Height - 1
        Return {"top left", "top right", "bottom left", "bottom right"}(Array.FindIndex({b.GetPixel(0, 0), b.GetPixel(w, 0), b.GetPixel(0, h), b.GetPixel(w, h)}, Function(c) c.B > 200 And c.R < 50))
    End Function

    ''' <summary>A page that a print preview window shows, the first unless another is given.</summary>
    Function PreviewPage(preview As Form, Optional page As Integer = 0) As Bitmap
        Dim control = CType(preview, PrintPreviewDialog).PrintPreviewControl
        Dim pages = CType(control.GetType.GetField("page_infos", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(control), Printing.PreviewPageInfo())
        Return CType(pages(page).Image, Bitmap)
    End Function

    ''' <summary>The format a file really holds, and its size.</summary>
    Function Kind(path As String) As String
        Using img = Image.FromFile(path)
            Dim f = {Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif, Imaging.ImageFormat.Bmp}.First(Function(x) x.Guid = img.RawFormat.Guid)
            Return f.ToString & " " & img.Width & "x" & img.Height
        End Using
    End Function
End Module
