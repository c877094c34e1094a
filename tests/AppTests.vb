Imports BuriBuriViewer

''' <summary>Jobs 15, 16 and 17, and the action names the options dialog offers.</summary>
Public Class AppTests

    ''' <summary>
    ''' The about box is modal, so PerformClick on the menu item returns only after something closes
    ''' it. WhenDialog has to be armed before the click.
    ''' </summary>
    <Fact>
    Public Sub VersionInformationOpensTheAboutBoxUntilOk()
        OnUiThread(Sub()
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       Dim about As Form = Nothing
                       ' The handler keeps the dialog it finds, so its type and visibility can be
                       ' checked after the modal loop ends. It then presses OK from inside that
                       ' loop.
                       WhenDialog(Sub(f)
                                      about = f
                                      ClickButton(f, "OK")
                                  End Sub)
                       viewer.バージョン情報ToolStripMenuItem.PerformClick()
                       Assert.IsType(Of AboutBox1)(about)
                       ' Pressing OK is expected to close the box, so it must no longer be visible
                       ' once the menu click has returned.
                       Assert.False(about.Visible)
                   End Sub)
    End Sub

    ''' <summary>
    ''' The settings are persisted and read back in two ways: first through a fresh MySettings
    ''' instance, then by starting a new window that must restore the checks and the size.
    ''' </summary>
    <Fact>
    Public Sub SettingsAreReadBackOnTheNextStart()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       viewer.リピート再生ToolStripMenuItem.PerformClick()
                       viewer.ランダム再生ToolStripMenuItem.PerformClick()
                       viewer.下層フォルダも検索ToolStripMenuItem.PerformClick()
                       ' Pump lets the window handle the new bounds before Close, so the 500x420
                       ' size is the one that gets saved.
                       viewer.Bounds = New Rectangle(30, 40, 500, 420)
                       Pump()
                       viewer.Close()
                       ' Save writes the values and Reload drops the in-memory copy, so nextRun
                       ' and the next Start see only what was stored.
                       Settings.Save()
                       Settings.Reload()

                       Dim nextRun As New BuriBuriViewer.My.MySettings()
                       Assert.Equal(dir, nextRun.BaseDir)
                       ' KeyConfigSpace and IsCopy1 were not changed here. They are expected to
                       ' come back from the round trip with the values they had after the reset.
                       Assert.Equal("次の画像", nextRun.KeyConfigSpace)
                       Assert.True(nextRun.IsCopy1)
                       Assert.True(nextRun.IsRandom)
                       viewer = Start(New String() {dir})
                       Assert.True(viewer.リピート再生ToolStripMenuItem.Checked)
                       Assert.True(viewer.ランダム再生ToolStripMenuItem.Checked)
                       Assert.True(viewer.下層フォルダも検索ToolStripMenuItem.Checked)
                       Assert.Equal(New Size(500, 420), viewer.Size)

                       ' Full screen is checked in its own round: the window closes while
                       ' borderless and must reopen borderless.
                       viewer.フルスクリーンToolStripMenuItem.PerformClick()
                       viewer.Close()
                       Settings.Save()
                       Settings.Reload()
                       viewer = Start(New String() {dir})
                       Assert.Equal(FormBorderStyle.None, viewer.FormBorderStyle)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Two ways of exiting are checked: the menu item, and Escape once it has been given the exit
    ''' action. Either way the form must end up disposed, not just hidden.
    ''' </summary>
    <Fact>
    Public Sub ExitClosesTheMainWindow()
        OnUiThread(Sub()
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       viewer.終了ToolStripMenuItem.PerformClick()
                       Assert.True(viewer.IsDisposed)

                       ' The assignment is made before Start, so the new window picks it up when
                       ' it loads.
                       Settings.KeyConfigEsc = "アプリの終了"
                       viewer = Start(New String() {MakeImages()})
                       Press(viewer, Keys.Escape)
                       Assert.True(viewer.IsDisposed)
                   End Sub)
    End Sub

    ''' <summary>Each action the dialog offers, assigned to a key, changes what the window shows.</summary>
    <Fact>
    Public Sub EveryOfferedActionActs()
        ' For each action offered, the test assigns it to the plus key and compares a snapshot of
        ' the window from before the key press with one from after it.
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim second As String = FileOf(dir, Order(dir)(1))
                       Dim slots As String() = Enumerable.Range(1, 5).Select(Function(i) NewFolder()).ToArray()
                       Dim offered As Object()
                       ' The action names come from a fresh options dialog's lstPlus list, which
                       ' is disposed as soon as the names are read.
                       Using options As New DirSetting()
                           offered = options.lstPlus.Items.Cast(Of Object).ToArray()
                       End Using
                       ' The list's first entry is left out of the check.
                       For Each action As String In offered.Skip(1)
                           ' Settings are reset for every action, so one action's effects cannot
                           ' carry into the next. IsRepeat is then set on top of the defaults.
                           Settings.Reset()
                           Settings.IsRepeat = True
                           Settings.KeyConfigPlus = action
                           For i As Integer = 1 To 5
                               ' All five folder slots point at empty folders, so a copy or move
                               ' action shows up as a changed file count.
                               Settings("MoveDir" & i) = slots(i - 1)
                           Next
                           ' Starting on the second image in file-system order leaves an image on
                           ' each side of the shown one.
                           Dim viewer As ImageViwer = Start(New String() {second})
                           ' The snapshot joins the shown image, its black corner, the size, the
                           ' border style and each slot's file count, for example
                           ' "a|TL|{Width=…}|Sizable|0,0,0,0,0". A disposed window gives "closed".
                           Dim state As Func(Of String) = Function() If(viewer.IsDisposed, "closed", String.Join("|", Shown(viewer), Corner(viewer), viewer.Size, viewer.FormBorderStyle, String.Join(",", slots.Select(Function(s) Directory.GetFiles(s).Length))))
                           Dim before As String = state()
                           Press(viewer, Keys.Add)
                           Assert.True(before <> state(), action & " did nothing")
                           viewer.Dispose()
                       Next
                   End Sub)
    End Sub

End Class
