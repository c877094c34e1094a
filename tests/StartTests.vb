Imports BuriBuriViewer

''' <summary>Jobs 1, 2, 3 and 10: opening a folder or a file.</summary>
Public Class StartTests

    <Fact>
    Public Sub WithNoArgumentTheChosenFolderIsShown()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       ' With no arguments the viewer is expected to ask for a folder. The
                       ' callback answers that chooser with dir, and the test checks two things:
                       ' the first name in Order(dir) is shown, and the choice is stored in
                       ' Settings.BaseDir.
                       Dim viewer As ImageViwer = Start(New String() {}, Sub(chooser) Choose(chooser, dir))
                       Assert.Equal(Order(dir)(0), Shown(viewer))
                       Assert.Equal(dir, Settings.BaseDir)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFileArgumentIsShownAndSteppingGoesOnFromIt()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       ' Starting on names(2) rather than the first image checks that the position
                       ' in the list begins at the given file, so one step forward lands on
                       ' names(3).
                       Dim viewer As ImageViwer = Start(New String() {FileOf(dir, names(2))})
                       Assert.Equal(names(2), Shown(viewer))
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(3), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFolderArgumentShowsItsFirstImageAndAFolderWithoutImagesSaysSo()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       Assert.Equal(Order(dir)(0), Shown(viewer))

                       Dim message As String = Nothing
                       ' The callback reads the message box text and then closes the box, since
                       ' the box otherwise waits for the user and the test would not go on.
                       viewer = Start(New String() {NewFolder()}, Sub(box)
                                                                    message = MessageText(box)
                                                                    box.Close()
                                                                End Sub)
                       Assert.Equal("読み込めませんでした。", message)
                       ' With nothing loaded, the picture is expected to stay empty and the
                       ' next-file item to be disabled, so stepping cannot be started on an empty
                       ' list.
                       Assert.Null(viewer.PictureBox1.Image)
                       Assert.False(viewer.次のファイルSpaceToolStripMenuItem.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OpenShowsTheChosenFolder()
        OnUiThread(Sub()
                       Dim other As String = MakeImages("c")
                       Dim viewer As ImageViwer = Start(New String() {MakeImages("a")})
                       ' The chooser answer is set up before the click because PerformClick runs
                       ' the menu handler at once, and the dialog opens inside that call.
                       WhenDialog(Sub(chooser) Choose(chooser, other))
                       viewer.開くToolStripMenuItem.PerformClick()
                       Assert.Equal("c", Shown(viewer))
                       Assert.Equal(other, Settings.BaseDir)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ADroppedFileIsOpenedInItsFolder()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       ' The viewer starts on another set of images, so showing names(1) and then
                       ' stepping to names(2) proves that the list was rebuilt from the dropped
                       ' file's folder, not that one picture was loaded alone.
                       Dim viewer As ImageViwer = Start(New String() {MakeImages("a")})
                       Dim data As New DataObject(DataFormats.FileDrop, New String() {FileOf(dir, names(1))})
                       Raise(viewer.PictureBox1, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                       Assert.Equal(names(1), Shown(viewer))
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal(names(2), Shown(viewer))
                   End Sub)
    End Sub

End Class
