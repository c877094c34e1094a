Imports BuriBuriViewer

''' <summary>Jobs 4, 5 and 6: stepping through the list, shuffled or with subfolders.</summary>
Public Class SteppingTests

    <Fact>
    Public Sub StepsWithTheMenuTheKeysAndTheMouse()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       ' Each input route is checked in turn starting from names(0): the menu,
                       ' Space and a left click go forward, then the menu, Back and a right click
                       ' go back, so the position climbs to 3 and returns to 0.
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(1), Shown(viewer))
                       Press(viewer, Keys.Space)
                       Assert.Equal(names(2), Shown(viewer))
                       Click(viewer, MouseButtons.Left)
                       Assert.Equal(names(3), Shown(viewer))
                       viewer.前のファイルEscToolStripMenuItem.PerformClick()
                       Assert.Equal(names(2), Shown(viewer))
                       Press(viewer, Keys.Back)
                       Assert.Equal(names(1), Shown(viewer))
                       Click(viewer, MouseButtons.Right)
                       Assert.Equal(names(0), Shown(viewer))
                       ' A wheel delta of -120, one notch down, is expected to step forward from
                       ' names(0) to names(1).
                       Raise(viewer, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, -120))
                       Assert.Equal(names(1), Shown(viewer))
                       viewer.最初から再生ToolStripMenuItem.PerformClick()
                       Assert.Equal(names(0), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartingFromTheFirstImagePutsThePositionThere()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       Dim viewer As ImageViwer = Start(New String() {FileOf(dir, names(3))})
                       ' Stepping after the restart checks that the stored position moved, not
                       ' only the picture. Starting from names(3), the next image must be
                       ' names(1).
                       viewer.最初から再生ToolStripMenuItem.PerformClick()
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(1), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub WithoutRepeatSteppingStopsAtBothEnds()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       ' Without repeat, previous on the first image keeps names(0). Next still
                       ' works afterwards, so the position did not leave the list.
                       viewer.前のファイルEscToolStripMenuItem.PerformClick()
                       Assert.Equal(names(0), Shown(viewer))
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(1), Shown(viewer))

                       viewer = Start(New String() {FileOf(dir, names(3))})
                       ' names(3) is the last entry, since the repeat test wraps there from the
                       ' first. Both forward steps must therefore stay on it, and one back step
                       ' then reaches names(2).
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(3), Shown(viewer))
                       viewer.前のファイルEscToolStripMenuItem.PerformClick()
                       Assert.Equal(names(2), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub WithRepeatSteppingWrapsBothWays()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       Settings.IsRepeat = True
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       ' With repeat on, stepping back from the first entry wraps to the last,
                       ' names(3), and stepping forward from there wraps round to names(0).
                       viewer.前のファイルEscToolStripMenuItem.PerformClick()
                       Assert.Equal(names(3), Shown(viewer))
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(0), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFileThatIsNoImageIsSkipped()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim all As String() = Directory.GetFiles(dir)
                       Dim bad As Integer = Array.FindIndex(all, Function(f) f.EndsWith("e.png"))
                       ' e.png is the file that is not an image, and its neighbours come from the
                       ' directory listing with wrapping at both ends. Adding all.Length before
                       ' Mod keeps the index non-negative: with bad = 0 and five files, before is
                       ' (0 + 5 - 1) Mod 5 = 4.
                       Dim before As String = all((bad + all.Length - 1) Mod all.Length)
                       Dim after As String = all((bad + 1) Mod all.Length)
                       ' Repeat is on so that a step across the list's end is allowed when e.png
                       ' sits first or last and a neighbour lies at the other end.
                       Settings.IsRepeat = True
                       Dim viewer As ImageViwer = Start(New String() {before})
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       ' Shown gives names without extensions, so the expected file is stripped
                       ' the same way. One step must jump over e.png in each direction.
                       Assert.Equal(Path.GetFileNameWithoutExtension(after), Shown(viewer))
                       viewer.前のファイルEscToolStripMenuItem.PerformClick()
                       Assert.Equal(Path.GetFileNameWithoutExtension(before), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ShuffledOrderShowsEachFileOnceAndHoldsWhileStepping()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Settings.IsRandom = True
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       ' The first image plus three Space presses gives four names, one for each
                       ' entry of Order(dir). Sorting both sides checks that each file appeared
                       ' exactly once, whatever the shuffle.
                       Dim seen As New List(Of String) From {Shown(viewer)}
                       For i As Integer = 1 To 3
                           Press(viewer, Keys.Space)
                           seen.Add(Shown(viewer))
                       Next
                       Assert.Equal(Order(dir).OrderBy(Function(n) n), seen.OrderBy(Function(n) n))
                       ' Back must retrace the same shuffled order, seen(2) down to seen(0), so
                       ' the shuffle has to hold while stepping and not be drawn again.
                       For i As Integer = 2 To 0 Step -1
                           Press(viewer, Keys.Back)
                           Assert.Equal(seen(i), Shown(viewer))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub SubfoldersJoinTheListOnceAsked()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Settings.IsRepeat = True
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       Dim seen As New List(Of String)
                       ' With repeat on, five steps run past the end of the four entries, so every
                       ' entry is met. "f" must not be among them while subfolders are left out.
                       For i As Integer = 1 To 5
                           Press(viewer, Keys.Space)
                           seen.Add(Shown(viewer))
                       Next
                       Assert.DoesNotContain("f", seen)

                       viewer.下層フォルダも検索ToolStripMenuItem.PerformClick()
                       ' After the subfolder option is switched on, five more steps are expected
                       ' to reach "f", which means the list is rebuilt with subfolder images
                       ' included.
                       For i As Integer = 1 To 5
                           Press(viewer, Keys.Space)
                           seen.Add(Shown(viewer))
                       Next
                       Assert.Contains("f", seen)
                   End Sub)
    End Sub

End Class
