Imports BuriBuriViewer

''' <summary>Jobs 12, 13 and 14: the options dialog as the main window opens it.</summary>
Public Class OptionsTests

    ''' <summary>Opens 設定 > オプション and lets change fill it in before it is closed.</summary>
    Private Shared Sub WithOptions(ByVal viewer As ImageViwer, ByVal change As Action(Of DirSetting))
        ' The options dialog is modal, so the answer must be armed before the menu click. The
        ' click returns only after change has closed the dialog.
        WhenDialog(Sub(f) change(DirectCast(f, DirSetting)))
        viewer.コピー先ディレクトリ設定ToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub OkSavesTheFoldersAndCopyBoxes()
        ' On the first tab, slot 1 is set through the folder chooser and slot 2 is typed in with
        ' its copy box cleared, then OK is pressed.
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim other As String = NewFolder()
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       WithOptions(viewer, Sub(options)
                                               options.コピー先.SelectedTab = options.TabPage1
                                               options.TextBox2.Text = other
                                               options.CheckBox2.Checked = False
                                               ' The chooser that Button1 opens is modal too, so it
                                               ' is armed before that click. Choose sets the folder
                                               ' and presses OK.
                                               WhenDialog(Sub(chooser) Choose(chooser, dir))
                                               options.Button1.PerformClick()
                                               ClickButton(options, "OK")
                                           End Sub)
                       Assert.Equal(dir, Settings.MoveDir1)
                       Assert.Equal(other, Settings.MoveDir2)
                       ' IsCopy1 is untouched in the dialog and must keep the value it had after
                       ' the reset.
                       Assert.True(Settings.IsCopy1)
                       Assert.False(Settings.IsCopy2)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CancelDiscardsTheChanges()
        ' Every field is changed and then thrown away. The text box must first show the saved slot
        ' 3 folder, and after Cancel the stored folder, copy flag and Space action must be
        ' unchanged.
        OnUiThread(Sub()
                       Settings.MoveDir3 = NewFolder()
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       Dim shown As String = Nothing
                       WithOptions(viewer, Sub(options)
                                               shown = options.TextBox3.Text
                                               options.TextBox3.Text = ""
                                               options.CheckBox3.Checked = False
                                               options.lstSpace.SelectedItem = "アプリの終了"
                                               ClickButton(options, "キャンセル")
                                           End Sub)
                       ' This proves the dialog loaded the saved value before the test overwrote
                       ' it.
                       Assert.Equal(Settings.MoveDir3, shown)
                       Assert.NotEqual("", Settings.MoveDir3)
                       Assert.True(Settings.IsCopy3)
                       Assert.Equal("次の画像", Settings.KeyConfigSpace)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AssignedKeysAndButtonsActOnTheMainWindow()
        ' PageDown and PageUp get next and previous, the left click gets no action, and wheel up
        ' gets the first image. Order gives the expected image at each index.
        OnUiThread(Sub()
                       Dim dir As String = MakeImages()
                       Dim names As String() = Order(dir)
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       WithOptions(viewer, Sub(options)
                                               options.lstPageDown.SelectedItem = "次の画像"
                                               options.lstPageUp.SelectedItem = "前の画像"
                                               options.lstLeftClick.SelectedItem = "割り当てなし"
                                               options.lstWheelUp.SelectedItem = "最初の画像"
                                               ClickButton(options, "OK")
                                           End Sub)
                       ' The window starts on names(0), so one PageDown shows names(1). Down
                       ' followed by Up comes back to names(1).
                       Press(viewer, Keys.PageDown)
                       Assert.Equal(names(1), Shown(viewer))
                       Press(viewer, Keys.PageDown)
                       Press(viewer, Keys.PageUp)
                       Assert.Equal(names(1), Shown(viewer))
                       ' The left click is now unassigned, so the shown image must not change.
                       Click(viewer, MouseButtons.Left)
                       Assert.Equal(names(1), Shown(viewer))
                       ' A delta of 120 is one wheel notch up, which is mapped to the first image,
                       ' names(0).
                       Raise(viewer, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, 120))
                       Assert.Equal(names(0), Shown(viewer))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ResetGivesBackTheDefaultAssignments()
        ' Non-default values are stored before Start. The dialog must load them, then 既定値に戻す
        ' restores the defaults and OK saves them.
        OnUiThread(Sub()
                       Settings.KeyConfigSpace = "アプリの終了"
                       Settings.KeyConfigEsc = "割り当てなし"
                       Settings.KeyConfigRightClick = "180度回転"
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       Dim loaded As Object = Nothing
                       WithOptions(viewer, Sub(options)
                                               loaded = options.lstSpace.SelectedItem
                                               ClickButton(options, "既定値に戻す")
                                               ClickButton(options, "OK")
                                           End Sub)
                       ' Space's stored action appears as the selection when the dialog opens.
                       Assert.Equal("アプリの終了", loaded)
                       Assert.Equal("次の画像", Settings.KeyConfigSpace)
                       Assert.Equal("フルスクリーン切替", Settings.KeyConfigEsc)
                       Assert.Equal("前の画像", Settings.KeyConfigRightClick)
                   End Sub)
    End Sub

    <Fact>
    Public Sub BindingAnExtensionRegistersThisProgramAndDisablesItsButton()
        ' Binding .png must store this executable's command for that extension, while .gif, still
        ' unbound, gives an empty string.
        OnUiThread(Sub()
                       Dim viewer As ImageViwer = Start(New String() {MakeImages()})
                       WithOptions(viewer, Sub(options)
                                               options.コピー先.SelectedTab = options.TabPage3
                                               options.btnBind_png.PerformClick()
                                               ClickButton(options, "OK")
                                           End Sub)
                       ' The expected command is the quoted executable path followed by a space
                       ' and a quoted %1.
                       Dim command As String = """" & Application.ExecutablePath & """ ""%1"""
                       Assert.Equal(command, DirSetting.FindAssociatedExecutableFile(".png"))
                       Assert.Equal("", DirSetting.FindAssociatedExecutableFile(".gif"))

                       Dim pngEnabled, gifEnabled As Boolean
                       ' When the dialog opens again, the bound extension's button is disabled and
                       ' the unbound one is still enabled.
                       WithOptions(viewer, Sub(options)
                                               pngEnabled = options.btnBind_png.Enabled
                                               gifEnabled = options.btnBind_gif.Enabled
                                               ClickButton(options, "キャンセル")
                                           End Sub)
                       Assert.False(pngEnabled)
                       Assert.True(gifEnabled)

                       ' A key that may not be written is reported, and the dialog still closes.
                       Dim blocked As String = Path.Combine(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), "ClassesRoot", ".gif")
                       ' A plain file is put where Mono's file-based registry keeps the .gif key,
                       ' so writing that key fails.
                       File.WriteAllText(blocked, "")
                       Dim message As String = Nothing
                       WithOptions(viewer, Sub(options)
                                               options.btnBind_gif.PerformClick()
                                               ' Bind has already returned without a dialog, so the
                                               ' failure message is expected on OK. Its handler is
                                               ' therefore armed just before OK is pressed.
                                               WhenDialog(Sub(box)
                                                              message = MessageText(box)
                                                              box.Close()
                                                          End Sub)
                                               ClickButton(options, "OK")
                                           End Sub)
                       ' The blocking file is removed before the assertions, so it does not stay
                       ' behind if one of them fails.
                       File.Delete(blocked)
                       Assert.Contains(".gif", message)
                       ' Even after the error, the options dialog must be closed.
                       Assert.Empty(Application.OpenForms.OfType(Of DirSetting))
                   End Sub)
    End Sub

End Class
