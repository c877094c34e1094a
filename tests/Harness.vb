Imports System.Reflection
Imports System.Threading
Imports BuriBuriViewer

''' <summary>
''' Drives the real forms as the program joins them: a UI thread of its own for each test, the
''' images it works on, the dialogs it answers and the events it raises.
''' </summary>
Friend Module Harness

    Friend ReadOnly Property Settings As BuriBuriViewer.My.MySettings
        Get
            Return BuriBuriViewer.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Runs a test on a new STA thread with default settings, and rethrows its failure.</summary>
    Sub OnUiThread(ByVal body As Action)
        Dim loaded As String = Settings.BaseDir ' Mono resets only the settings it has loaded
        Settings.Reset()
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    f.Dispose()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException("the test did not finish: a dialog left open?")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A folder of images named by their colour: a.png red, b.jpg green, c.bmp blue, d.gif yellow,
    ''' e.png not an image, sub\f.png magenta. Each is 40x20 with a black top-left corner.
    ''' </summary>
    Function MakeImages(Optional ByVal only As String = Nothing) As String
        Dim dir As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        SaveImage(Path.Combine(dir, "a.png"), Color.Red, Imaging.ImageFormat.Png)
        SaveImage(Path.Combine(dir, "b.jpg"), Color.Lime, Imaging.ImageFormat.Jpeg)
        SaveImage(Path.Combine(dir, "c.bmp"), Color.Blue, Imaging.ImageFormat.Bmp)
        SaveImage(Path.Combine(dir, "d.gif"), Color.Yellow, Imaging.ImageFormat.Gif)
        File.WriteAllText(Path.Combine(dir, "e.png"), "not an image")
        SaveImage(Path.Combine(dir, "sub", "f.png"), Color.Magenta, Imaging.ImageFormat.Png)
        If only IsNot Nothing Then
            For Each f As String In Directory.GetFiles(dir)
                If Path.GetFileNameWithoutExtension(f) <> only Then File.Delete(f)
            Next
        End If
        Return dir
    End Function

    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "bbv-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    Sub SaveImage(ByVal file As String, ByVal fill As Color, ByVal format As Imaging.ImageFormat)
        Using bmp As New Bitmap(40, 20), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(fill)
            g.FillRectangle(Brushes.Black, 0, 0, 8, 8)
            bmp.Save(file, format)
        End Using
    End Sub

    ''' <summary>The images of a folder by name, in the order the file system lists them.</summary>
    Function Order(ByVal dir As String) As String()
        Return Directory.GetFiles(dir).Select(Function(f) Path.GetFileNameWithoutExtension(f)).Where(Function(n) n <> "e").ToArray()
    End Function

    ''' <summary>The path of the image of that name in a folder.</summary>
    Function FileOf(ByVal dir As String, ByVal name As String) As String
        Return Directory.GetFiles(dir, name & ".*")(0)
    End Function

    ''' <summary>The name of the image the picture box shows, by its colour at the middle.</summary>
    Function Shown(ByVal viewer As ImageViwer) As String
        If viewer.PictureBox1.Image Is Nothing Then Return Nothing
        Dim bmp As New Bitmap(viewer.PictureBox1.Image)
        Dim c As Color = bmp.GetPixel(bmp.Width \ 2, bmp.Height \ 2)
        Dim names As String() = {"a", "b", "c", "d", "f"}
        Dim colours As Color() = {Color.Red, Color.Lime, Color.Blue, Color.Yellow, Color.Magenta}
        For i As Integer = 0 To names.Length - 1
            If Math.Abs(CInt(c.R) - colours(i).R) + Math.Abs(CInt(c.G) - colours(i).G) + Math.Abs(CInt(c.B) - colours(i).B) < 120 Then Return names(i)
        Next
        Return c.ToString()
    End Function

    ''' <summary>Where the black corner of the shown image is: "TL", "TR", "BR" or "BL".</summary>
    Function Corner(ByVal viewer As ImageViwer) As String
        Dim bmp As New Bitmap(viewer.PictureBox1.Image)
        Dim dark As Func(Of Integer, Integer, Boolean) = Function(x, y) bmp.GetPixel(x, y).GetBrightness() < 0.2
        If dark(0, 0) Then Return "TL"
        If dark(bmp.Width - 1, 0) Then Return "TR"
        If dark(bmp.Width - 1, bmp.Height - 1) Then Return "BR"
        Return "BL"
    End Function

    ''' <summary>
    ''' Opens the main window as the program does. Its Load reads this process's own command line,
    ''' the test runner's, whose folder holds no image: that start's message is closed here. Then
    ''' the given arguments go through GetCommandLine, as Load hands them on; answer takes the
    ''' dialog that this opens, if any.
    ''' </summary>
    Function Start(ByVal args As String(), Optional ByVal answer As Action(Of Form) = Nothing) As ImageViwer
        Dim viewer As New ImageViwer()
        Dim runnerMessage As Windows.Forms.Timer = WhenDialog(Sub(f) f.Close())
        viewer.Show()
        runnerMessage.Dispose()
        If answer IsNot Nothing Then WhenDialog(answer)
        viewer.GetCommandLine(New String() {"BuriBuriViewer.exe"}.Concat(args).ToArray())
        Pump()
        Return viewer
    End Function

    ''' <summary>Picks a folder in the folder chooser and presses OK.</summary>
    Sub Choose(ByVal chooser As Form, ByVal dir As String)
        Dim dialog As FolderBrowserDialog = chooser.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(chooser)
        dialog.SelectedPath = dir
        ClickButton(chooser, "OK")
    End Sub

    ''' <summary>Lets the window handle what is waiting, as its message loop would.</summary>
    Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog that opens on this thread, from its own message loop (Mono's
    ''' file dialog hangs when its button is clicked inside a timer's tick).
    ''' </summary>
    Function WhenDialog(ByVal answer As Action(Of Form)) As Windows.Forms.Timer
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not before.Contains(f))
                                   If dialog Is Nothing Then Exit Sub
                                   timer.Dispose()
                                   dialog.BeginInvoke(answer, dialog)
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>The text of a message box (Mono draws it itself, from this field).</summary>
    Function MessageText(ByVal box As Form) As String
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(box)))
    End Function

    ''' <summary>Clicks the button of a dialog that bears this text.</summary>
    Sub ClickButton(ByVal dialog As Control, ByVal text As String)
        For Each c As Control In dialog.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then
                DirectCast(c, Button).PerformClick()
                Exit Sub
            End If
            If c.HasChildren Then ClickButton(c, text)
        Next
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as Windows Forms does.</summary>
    Sub Raise(ByVal target As Control, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
        Pump()
    End Sub

    Sub Press(ByVal viewer As ImageViwer, ByVal key As Keys)
        Raise(viewer, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(key))
    End Sub

    Sub Click(ByVal viewer As ImageViwer, ByVal button As MouseButtons)
        Raise(viewer.PictureBox1, "OnMouseUp", New MouseEventArgs(button, 1, 10, 10, 0))
    End Sub

End Module
