Imports BuriBuriViewer

''' <summary>Job 11: copying or moving the shown image to a folder slot.</summary>
Public Class CopyTests

    ''' <summary>
    ''' Key 1 uses slot 1 in its default copy mode. The image must land in the slot, stay in its own
    ''' folder, and the message label must report the copy.
    ''' </summary>
    <Fact>
    Public Sub KeyOneCopiesTheShownImageToFolderOne()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages("a")
                       Settings.MoveDir1 = NewFolder()
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       Press(viewer, Keys.D1)
                       Assert.True(File.Exists(Path.Combine(Settings.MoveDir1, "a.png")))
                       Assert.True(File.Exists(Path.Combine(dir, "a.png")))
                       Assert.Equal("copy succeeded", viewer.LabelMsg.Text)
                       Assert.True(viewer.LabelMsg.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AnUncheckedSlotMovesTheImageOverTheOneThere()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages("a")
                       Dim target As String = Path.Combine(NewFolder(), "a.png")
                       SaveImage(target, Color.Blue, Imaging.ImageFormat.Png)
                       Dim moved As Byte() = File.ReadAllBytes(Path.Combine(dir, "a.png"))
                       Settings.MoveDir2 = Path.GetDirectoryName(target)
                       Settings.IsCopy2 = False
                       ' Slot 3 is the shown image's own folder, so a move there targets the same
                       ' file. After the overwrite is confirmed, the bytes must be unchanged.
                       Settings.MoveDir3 = dir
                       Settings.IsCopy3 = False
                       Dim viewer As ImageViwer = Start(New String() {dir})
                       ' The confirmation is modal, so its answer is armed before the key press
                       ' that opens it.
                       WhenDialog(Sub(confirm) ClickButton(confirm, "上書き保存"))
                       Press(viewer, Keys.D3)
                       Assert.Equal(moved, File.ReadAllBytes(Path.Combine(dir, "a.png")))

                       WhenDialog(Sub(confirm) ClickButton(confirm, "上書き保存"))
                       ' Slot 2 holds a blue a.png. Overwriting moves the red source over it, so
                       ' the target ends up with the red bytes and the source folder loses a.png.
                       Press(viewer, Keys.D2)
                       Assert.False(File.Exists(Path.Combine(dir, "a.png")))
                       Assert.Equal(moved, File.ReadAllBytes(target))
                       Assert.Equal("move succeeded", viewer.LabelMsg.Text)

                       ' Saved under another name that is taken, once the save dialog has asked.
                       SaveImage(Path.Combine(dir, "a.png"), Color.Red, Imaging.ImageFormat.Png)
                       ' A new red a.png gives the move something to move. b.png already exists in
                       ' slot 2, so the new name is taken as well.
                       Dim other As String = Path.Combine(Settings.MoveDir2, "b.png")
                       SaveImage(other, Color.Blue, Imaging.ImageFormat.Png)
                       ' Three dialogs nest: the confirmation, the save dialog, and the question
                       ' about the taken name. Each WhenDialog is armed inside the previous
                       ' handler, so its list of forms already open includes the outer dialogs.
                       WhenDialog(Sub(confirm)
                                      WhenDialog(Sub(save)
                                                     ' The file-name box is found as the combo box that
                                                     ' holds the proposed name, a.png.
                                                     save.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "a.png").Text = "b.png"
                                                     WhenDialog(Sub(ask) ClickButton(ask, "OK"))
                                                     ' Save is queued on the save dialog itself, so the
                                                     ' click runs after this handler has armed the inner
                                                     ' WhenDialog and returned.
                                                     save.BeginInvoke(New Action(Sub() ClickButton(save, "Save")))
                                                 End Sub)
                                      ClickButton(confirm, "名前をつけて保存")
                                  End Sub)
                       Press(viewer, Keys.D2)
                       Assert.False(File.Exists(Path.Combine(dir, "a.png")))
                       ' Both red files were saved the same way, so b.png must now hold the same
                       ' bytes as the first red image.
                       Assert.Equal(moved, File.ReadAllBytes(other))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Slot 1 already holds a blue a.png. The three confirmation buttons are tried in turn against
    ''' it.
    ''' </summary>
    <Fact>
    Public Sub TheOverwriteConfirmationCancelsOverwritesOrSavesUnderAnotherName()
        OnUiThread(Sub()
                       Dim dir As String = MakeImages("a")
                       Dim target As String = Path.Combine(NewFolder(), "a.png")
                       SaveImage(target, Color.Blue, Imaging.ImageFormat.Png)
                       Dim old As Byte() = File.ReadAllBytes(target)
                       Dim source As Byte() = File.ReadAllBytes(Path.Combine(dir, "a.png"))
                       Settings.MoveDir1 = Path.GetDirectoryName(target)
                       Dim viewer As ImageViwer = Start(New String() {dir})

                       Dim confirmation As Form = Nothing
                       ' After Cancel, the target must keep its old bytes and no success message
                       ' may appear.
                       WhenDialog(Sub(confirm)
                                      confirmation = confirm
                                      ClickButton(confirm, "キャンセル")
                                  End Sub)
                       Press(viewer, Keys.D1)
                       Assert.IsType(Of SuperscriptionConfirmation)(confirmation)
                       Assert.Equal(old, File.ReadAllBytes(target))
                       Assert.False(viewer.LabelMsg.Visible)

                       ' After choosing another name, the copy goes to a2.png and the existing
                       ' a.png stays as it was.
                       WhenDialog(Sub(confirm)
                                      WhenDialog(Sub(save)
                                                     save.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "a.png").Text = "a2.png"
                                                     save.BeginInvoke(New Action(Sub() ClickButton(save, "Save")))
                                                 End Sub)
                                      ClickButton(confirm, "名前をつけて保存")
                                  End Sub)
                       Press(viewer, Keys.D1)
                       Assert.Equal(source, File.ReadAllBytes(Path.Combine(Settings.MoveDir1, "a2.png")))
                       Assert.Equal(old, File.ReadAllBytes(target))

                       ' After overwrite, the target holds the source bytes and the label reports
                       ' a copy.
                       WhenDialog(Sub(confirm) ClickButton(confirm, "上書き保存"))
                       Press(viewer, Keys.D1)
                       Assert.Equal(source, File.ReadAllBytes(target))
                       Assert.Equal("copy succeeded", viewer.LabelMsg.Text)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Two refusals are checked: an empty folder leaves nothing shown, and an image is shown but
    ''' slot 2 is unset. Each produces a message, and slot 1 must stay empty.
    ''' </summary>
    <Fact>
    Public Sub CopyingWantsAShownImageAndAFolder()
        OnUiThread(Sub()
                       Settings.MoveDir1 = NewFolder()
                       Dim messages As New List(Of String)
                       Dim answer As Action(Of Form) = Sub(box)
                                                           messages.Add(MessageText(box))
                                                           box.Close()
                                                       End Sub
                       ' Start is also given answer, so any message box opened while the empty
                       ' folder loads is recorded and closed. Only the last recorded message is
                       ' checked.
                       Dim viewer As ImageViwer = Start(New String() {NewFolder()}, answer)
                       WhenDialog(answer)
                       Press(viewer, Keys.D1)
                       Assert.Equal("操作できませんでした。対象画像を表示させてください。", messages.Last())

                       viewer = Start(New String() {MakeImages("a")})
                       WhenDialog(answer)
                       Press(viewer, Keys.D2)
                       Assert.StartsWith("コピー先ディレクトリが設定されていません。", messages.Last())
                       ' No copy may happen when the slot has no folder.
                       Assert.Empty(Directory.GetFiles(Settings.MoveDir1))
                   End Sub)
    End Sub

End Class
