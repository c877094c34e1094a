Imports BuriBuriViewer

''' <summary>Jobs 7, 8 and 9: rotation, zoom and full screen.</summary>
Public Class PictureTests

    <Fact>
    Public Sub RotatesAndKeepsTheAngleForLaterImages()
        ' Corner follows the black top-left square. Turning right moves it to TR and swaps 40x20
        ' to 20x40, and turning left undoes that. Right then Enter (180 here) gives BL, and the
        ' next image keeps that angle.
        OnUiThread(Sub()
                       Settings.KeyConfigEnter = "180度回転"
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       viewer.右90度回転ToolStripMenuItem.PerformClick()
                       Assert.Equal("TR", Corner(viewer))
                       Assert.Equal(New Size(20, 40), viewer.PictureBox1.Image.Size)
                       viewer.左90度回転ToolStripMenuItem.PerformClick()
                       Assert.Equal("TL", Corner(viewer))
                       Press(viewer, Keys.Right)
                       Press(viewer, Keys.Enter)
                       Assert.Equal("BL", Corner(viewer))
                       viewer.次のファイルSpaceToolStripMenuItem.PerformClick()
                       Assert.Equal("BL", Corner(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheAngleWrapsBothWays()
        ' Turning left from the start must wrap the angle: the corner goes to BL. Right brings it
        ' back to TL. Left and then 180 ends at TR.
        OnUiThread(Sub()
                       Settings.KeyConfigEnter = "180度回転"
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       Press(viewer, Keys.Left)
                       Assert.Equal("BL", Corner(viewer))
                       Press(viewer, Keys.Right)
                       Assert.Equal("TL", Corner(viewer))
                       Press(viewer, Keys.Left)
                       Press(viewer, Keys.Enter)
                       Assert.Equal("TR", Corner(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ZoomGrowsAndShrinksTheWindowBy100()
        ' Each zoom step changes the width and height by 100. The Up and Down keys act like the
        ' menu items, so the size returns exactly to its start.
        OnUiThread(Sub()
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       Dim size As Size = viewer.Size
                       viewer.拡大CtrlToolStripMenuItem.PerformClick()
                       Assert.Equal(size + New Size(100, 100), viewer.Size)
                       Press(viewer, Keys.Down)
                       Assert.Equal(size, viewer.Size)
                       Press(viewer, Keys.Up)
                       Assert.Equal(size + New Size(100, 100), viewer.Size)
                       viewer.縮小CtrlWheelDownToolStripMenuItem.PerformClick()
                       Assert.Equal(size, viewer.Size)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FullScreenHidesTheFrameAndMenuUntilLeft()
        ' Escape, with its default assignment, leaves full screen, and Alt+Enter toggles it both
        ' ways. IsFullScreen must follow the window's state each time.
        OnUiThread(Sub()
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       viewer.フルスクリーンToolStripMenuItem.PerformClick()
                       Assert.Equal(FormBorderStyle.None, viewer.FormBorderStyle)
                       Assert.False(viewer.MenuStrip1.Visible)
                       Assert.True(Settings.IsFullScreen)
                       Press(viewer, Keys.Escape)
                       Assert.Equal(FormBorderStyle.Sizable, viewer.FormBorderStyle)
                       Assert.True(viewer.MenuStrip1.Visible)
                       Assert.False(Settings.IsFullScreen)
                       Press(viewer, Keys.Enter Or Keys.Alt)
                       Assert.Equal(FormBorderStyle.None, viewer.FormBorderStyle)
                       Press(viewer, Keys.Enter Or Keys.Alt)
                       Assert.Equal(FormBorderStyle.Sizable, viewer.FormBorderStyle)
                   End Sub)
    End Sub

End Class
