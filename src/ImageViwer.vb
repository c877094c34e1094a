' Implements a folder-based image viewer form that builds a list of image paths from a base
' folder, optionally including subfolders, and steps through it in file or shuffled order.
' Loading, drag-drop and the folder dialog all reset the lists and go through SetFileNameList,
' then showImage decodes the chosen entry and applies the current rotation. m_iIndex is shared by
' every navigation, rotation and move/copy call and always indexes whichever list the random
' option selects. Keys, mouse buttons and the wheel are mapped through ExecuteAction to action
' names stored in settings, while ChangeScreen saves and restores window state around full-screen
' mode.
Imports System.IO
Public Class ImageViwer
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Try
            ' GetSystemVersion returns a string such as "v4.0.30319", so the character at position
            ' 1 is the major version digit; any parse failure is swallowed and the form still
            ' starts.
            If CInt(Runtime.InteropServices.RuntimeEnvironment.GetSystemVersion().Substring(1, 1)) < 2 Then
                MsgBox(".NET Framework2.0以上をインストールしてください。")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rotation persists across images: showImage applies it to every newly loaded file until it is
    ''' changed again.
    ''' </summary>
    Private m_iNowAngle As ImageAngle = ImageAngle.Angle0
    Private m_strBaseDir As String = String.Empty
    ''' <summary>
    ''' Full paths of matching image files, in directory enumeration order; Nothing means the list
    ''' must be rebuilt on the next SetFileNameList call.
    ''' </summary>
    Private m_strImageFileList As ArrayList
    ''' <summary>
    ''' Shuffled permutation of m_strImageFileList, built lazily and only while random play is
    ''' checked.
    ''' </summary>
    Private m_strImageFileListRandom As ArrayList
    ''' <summary>
    ''' Position in whichever list is active (random or ordered); it is meaningless once the active
    ''' list changes, which is why several paths reset it to 0.
    ''' </summary>
    Private m_iIndex As Integer = 0
    ''' <summary>
    ''' Value of the subfolder option at the time the list was built, so SetFileNameList can detect
    ''' that the option changed and rebuild.
    ''' </summary>
    Private m_bUseChildDir As Boolean = False
    ''' <summary>
    ''' True only between entering and leaving full screen; it guards ChangeScreen so the saved
    ''' window state and the cursor hide/show stay paired.
    ''' </summary>
    Private m_bScreenMode As Boolean

    Private Enum ImageAngle
        Angle0 = 0
        Angle90 = 1
        Angle180 = 2
        Angle270 = 3
        ''' <summary>
        ''' Angle360 is not a displayable angle; ImageRotate uses it only as the modulus that wraps
        ''' the index back into 0..3.
        ''' </summary>
        Angle360 = 4
    End Enum
    ''' <summary>
    ''' These three hold the window state, border style and normal size captured when full screen is
    ''' entered, and are read back when it is left.
    ''' </summary>
    Private m_prevFormState As FormWindowState
    Private m_prevFormStyle As FormBorderStyle
    Private m_prevFormSize As Size

    Private Sub ImageViwer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LabelMsg.Visible = False
        Me.PictureBox1.AllowDrop = True
        ' An empty saved size means no size was ever stored, so a 400x300 default is used.
        If Not My.Settings.WindowSize.IsEmpty Then
            Me.Size = My.Settings.WindowSize
        Else
            Me.Width = 400
            Me.Height = 300
        End If
        If My.Settings.IsMaximized = True Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        If Not My.Settings.WindowLocation.IsEmpty Then
            Me.Location = My.Settings.WindowLocation
        End If
        ' The base folder also seeds the folder dialog's initial selection, hence the fallback to
        ' the drive root.
        If Not String.IsNullOrEmpty(My.Settings.BaseDir) Then
            m_strBaseDir = My.Settings.BaseDir
        Else
            m_strBaseDir = "C:\"
        End If
        ' Setting Checked here raises the CheckedChanged handlers, which write the same values
        ' back to settings and, for random play, reset m_iIndex to 0.
        If My.Settings.IsRandom = True Then
            ランダム再生ToolStripMenuItem.Checked = True
        End If
        If My.Settings.IsRepeat = True Then
            リピート再生ToolStripMenuItem.Checked = True
        End If
        If My.Settings.IsUseChildDir = True Then
            下層フォルダも検索ToolStripMenuItem.Checked = True
        End If
        If My.Settings.IsFullScreen = True Then
           フルスクリーンToolStripMenuItem.Checked = True
        End If
        If My.Settings.MultipleStartProhibition = True Then
            Me.多重起動禁止ToolStripMenuItem.Checked = True
        End If
        'コマンドライン引数を取得
        Dim cmds As String() = Environment.GetCommandLineArgs()
        ' The argument array includes the executable path at index 0, so GetCommandLine treats a
        ' length of 1 as no argument.
        GetCommandLine(cmds)
    End Sub

    ''' <summary>
    ''' Applies the saved full-screen choice, clears both lists and disables image menus before
    ''' anything is shown, then either asks for a folder or opens the first argument as a file or
    ''' folder.
    ''' </summary>
    Public Sub GetCommandLine(ByVal strCmds As String())

        '前回の設定を使用
        ChangeScreen(フルスクリーンToolStripMenuItem.Checked)

        m_strImageFileList = Nothing
        m_strImageFileListRandom = Nothing
        ' Menus stay disabled until showImage succeeds, which also blocks move/copy until an image
        ' is on screen.
        ChangeMenu(False)
        If strCmds.Length = 1 Then
            SelectImageFolder()
        Else
            'フォルダ名、ファイル名取得
            ViewFileOrDirectory(strCmds(1))
        End If
    End Sub

    ''' <summary>
    ''' Accepts either an image file, which opens its parent folder positioned at that file, or a
    ''' folder, which starts at its first image; both lists are cleared first so SetFileNameList
    ''' always rebuilds from disk.
    ''' </summary>
    Private Sub ViewFileOrDirectory(ByVal strPath As String)
        m_strImageFileList = Nothing
        m_strImageFileListRandom = Nothing
        If File.Exists(strPath) Then
            'ファイル名指定の場合
            Dim di As System.IO.DirectoryInfo = System.IO.Directory.GetParent(strPath)
            m_strBaseDir = di.FullName
            ' Because the lists were just cleared, SetFileNameList rebuilds them and resets
            ' m_iIndex to 0, which is the fallback if the loop below finds no matching path.
            SetFileNameList()
            My.Settings.BaseDir = m_strBaseDir
            If m_strImageFileList.Count = 0 Then
                ShowImageError()
                Exit Sub
            End If
            Dim i As Integer = 0
            Dim targetList As ArrayList
            ' The search must run against the list that navigation will use, otherwise m_iIndex
            ' would point at a different file in the shuffled order.
            If ランダム再生ToolStripMenuItem.Checked Then
                targetList = m_strImageFileListRandom
            Else
                targetList = m_strImageFileList
            End If
            For i = 0 To targetList.Count - 1
                ' The comparison is an exact string match, so the dropped or passed path must be
                ' spelled the same way Directory.GetFiles returns it.
                If targetList(i) = strPath Then
                    m_iIndex = i
                    Exit For
                End If
            Next
            If Not showImage(targetList(m_iIndex)) Then
                ShowImageError()
                Exit Sub
            End If

        Else
            ' Any path that is not an existing file is treated as a folder; a missing folder
            ' yields an empty list and the error message.
            m_strBaseDir = strPath
            SetFileNameList()
            My.Settings.BaseDir = m_strBaseDir
            If m_strImageFileList.Count = 0 Then
                ShowImageError()
                Exit Sub
            End If
            ViewFirstImage()
        End If
    End Sub

    Private Sub ShowImageError()
        PictureBox1.Image = Nothing
        ChangeMenu(False)
        MsgBox("読み込めませんでした。")
    End Sub

    ''' <summary>
    ''' Only an OK result changes the base folder and reloads; cancelling leaves the current list
    ''' and picture untouched.
    ''' </summary>
    Private Sub SelectImageFolder()
        'フォルダーを選択するダイアログを作成
        Dim folderDialog As New FolderBrowserDialog()

        'ダイアログの説明を指定
        folderDialog.Description = "画像フォルダを選択してください。"
        'ルートフォルダを指定
        'desktopを指定
        folderDialog.RootFolder = System.Environment.SpecialFolder.Desktop
        '初期選択するパスを指定
        folderDialog.SelectedPath = m_strBaseDir
        '新しいフォルダを作成するボタンの表示を指定する
        folderDialog.ShowNewFolderButton = False

        'ダイアログを表示する
        If folderDialog.ShowDialog() = DialogResult.OK Then
            'フォルダ選択する場合
            m_strBaseDir = folderDialog.SelectedPath
            ' Clearing the lists forces SetFileNameList to rescan even if the same folder is
            ' chosen again.
            m_strImageFileList = Nothing
            m_strImageFileListRandom = Nothing

            SetFileNameList()
            My.Settings.BaseDir = m_strBaseDir
            If m_strImageFileList.Count = 0 Then
                ShowImageError()
                folderDialog.Dispose()
                Exit Sub
            End If
            ViewFirstImage()
        End If
        folderDialog.Dispose()
    End Sub
    ''' <summary>
    ''' Rebuilds the ordered list when it is Nothing or the subfolder option changed since the last
    ''' scan, and builds the shuffled list when random play is on and none exists; otherwise it
    ''' reuses both, so navigation calls are cheap.
    ''' </summary>
    Private Sub SetFileNameList()
        Cursor.Current = Cursors.WaitCursor
        If String.IsNullOrEmpty(m_strBaseDir) Then
            Exit Sub
        End If
        Dim isCreate As Boolean = False
        ' A rebuild also discards the shuffled list and resets m_iIndex, since both refer to
        ' positions in the old list.
        If IsNothing(m_strImageFileList) Or (m_bUseChildDir <> 下層フォルダも検索ToolStripMenuItem.Checked) Then
            m_strImageFileList = New ArrayList
            SetFileNameListUnit(m_strBaseDir)
            m_strImageFileListRandom = Nothing
            m_bUseChildDir = 下層フォルダも検索ToolStripMenuItem.Checked
            m_iIndex = 0
        End If
        ' The shuffle repeatedly takes a random element out of a copy and appends it; for [a, b,
        ' c], picking index 1 then 0 then 0 gives [b, a, c], so every file appears exactly once.
        If IsNothing(m_strImageFileListRandom) And ランダム再生ToolStripMenuItem.Checked Then
            m_strImageFileListRandom = New ArrayList
            Dim ran As Integer
            Dim tmpList As New ArrayList
            Dim ra As Random
            ' Clone gives a separate list to remove from, leaving m_strImageFileList intact.
            tmpList = m_strImageFileList.Clone
            ra = New Random()
            While tmpList.Count > 0
                ran = ra.Next(tmpList.Count)
                m_strImageFileListRandom.Add(tmpList(ran))
                tmpList.RemoveAt(ran)
            End While
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Recursively appends image paths under one folder, files of a folder before those of its
    ''' subfolders; any exception, such as an unreadable folder, abandons that folder and its
    ''' remaining subfolders but keeps what was already added.
    ''' </summary>
    Private Sub SetFileNameListUnit(ByVal strDirName As String)
        Try
            Dim strFile As String
            Dim files() As String = System.IO.Directory.GetFiles( _
                strDirName, "*.*")
            For Each strFile In files
                '拡張子をチェック
                Select Case System.IO.Path.GetExtension(strFile).ToLower()
                    Case ".jpg", ".jpeg", ".png", ".gif", ".bmp", ".tiff", ".tif", ".ico"
                        m_strImageFileList.Add(strFile)
                End Select
            Next

            If 下層フォルダも検索ToolStripMenuItem.Checked Then
                Dim dirList As String
                Dim dirs() As String = System.IO.Directory.GetDirectories( _
                    strDirName)
                For Each dirList In dirs
                    SetFileNameListUnit(dirList)

                Next
            End If
        Catch ex As Exception
            '何もしない
        End Try
    End Sub

    ''' <summary>
    ''' The enabled state of the first-image item doubles as the "an image is displayed" flag read
    ''' by MoveOrCopyImage.
    ''' </summary>
    Private Sub ChangeMenu(ByVal bImageReady As Boolean)
        If bImageReady Then
            編集ToolStripMenuItem.Enabled = True
            最初から再生ToolStripMenuItem.Enabled = True
            次のファイルSpaceToolStripMenuItem.Enabled = True
            前のファイルEscToolStripMenuItem.Enabled = True
        Else
            編集ToolStripMenuItem.Enabled = False
            最初から再生ToolStripMenuItem.Enabled = False
            次のファイルSpaceToolStripMenuItem.Enabled = False
            前のファイルEscToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adds the step (+1 right, -1 left, +2 half turn) and wraps into 0..3, then reloads the
    ''' current file so the rotation is applied to a fresh, unrotated image rather than stacking on
    ''' the old one.
    ''' </summary>
    Private Sub ImageRotate(ByVal iRotate As Integer)
        m_iNowAngle = m_iNowAngle + iRotate
        ' For example Angle270 plus 1 gives 4, which minus Angle360 becomes Angle0; Angle270 plus
        ' 2 gives 5, which becomes Angle90.
        If m_iNowAngle > ImageAngle.Angle270 Then
            m_iNowAngle = m_iNowAngle - ImageAngle.Angle360
        End If
        ' Turning left from Angle0 gives -1, and 4 + (-1) yields Angle270.
        If m_iNowAngle < ImageAngle.Angle0 Then
            m_iNowAngle = ImageAngle.Angle360 + m_iNowAngle
        End If

        Dim targetList As ArrayList
        If ランダム再生ToolStripMenuItem.Checked Then
            targetList = m_strImageFileListRandom
        Else
            targetList = m_strImageFileList
        End If
        If Not showImage(targetList(m_iIndex)) Then
            ShowImageError()
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Moves or copies the displayed file into the configured folder; when the name already exists
    ''' a confirmation dialog offers cancel, overwrite, or choosing another name through a save
    ''' dialog.
    ''' </summary>
    Private Sub MoveOrCopyImage(ByVal strTargetDir As String, ByVal IsCopy As Boolean)
        Me.LabelMsg.Visible = False
        ' Refuses to act unless showImage has succeeded, since otherwise m_iIndex may not point at
        ' a shown file.
        If Not Me.最初から再生ToolStripMenuItem.Enabled Then
            MsgBox("操作できませんでした。対象画像を表示させてください。")
            Exit Sub
        End If
        If String.IsNullOrEmpty(strTargetDir) Then
            MsgBox("コピー先ディレクトリが設定されていません。「設定」→「オプション」→「コピー先フォルダ」にて設定してください。")
            Exit Sub
        End If

        Dim strOrgFileName As String = ""
        If ランダム再生ToolStripMenuItem.Checked Then
            strOrgFileName = m_strImageFileListRandom(m_iIndex)
        Else
            strOrgFileName = m_strImageFileList(m_iIndex)
        End If
        ' The target keeps the source file name unless the user picks another one in the save
        ' dialog below.
        Dim strTargetFileName As String = strTargetDir & "\" & Path.GetFileName(strOrgFileName)
        Try
            'コピー先にファイルが存在するか確認
            If File.Exists(strTargetFileName) Then
                '上書き確認ダイアログの設定
                SuperscriptionConfirmation.NewFileName = strTargetFileName
                SuperscriptionConfirmation.OldFileName = strOrgFileName
                '上書き確認ダイアログを表示する
                Select Case SuperscriptionConfirmation.ShowDialog()
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    Case Windows.Forms.DialogResult.Retry
                        'SaveFileDialogクラスのインスタンスを作成
                        Dim saveFileDialog1 As New SaveFileDialog()

                        saveFileDialog1.FileName = Path.GetFileName(strOrgFileName)
                        saveFileDialog1.InitialDirectory = strTargetDir

                        saveFileDialog1.Filter = _
                            "画像ファイル(*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tiff;*.tif;*.ico)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tiff;*.tif;*.ico|すべてのファイル(*.*)|*.*"
                        ' FilterIndex is 1-based, so 2 preselects the all-files filter and keeps
                        ' non-listed extensions visible.
                        saveFileDialog1.FilterIndex = 2
                        saveFileDialog1.Title = "保存先のファイルを選択してください"
                        saveFileDialog1.RestoreDirectory = True

                        ' The save dialog asks again itself if the newly chosen name also exists.
                        saveFileDialog1.OverwritePrompt = True

                        saveFileDialog1.CheckPathExists = True

                        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                            strTargetFileName = saveFileDialog1.FileName
                        Else
                            Exit Sub
                        End If
                    ' OK means overwrite with the original target name, so it falls through to the
                    ' delete and copy/move below.
                    Case Windows.Forms.DialogResult.OK
                End Select
                ' On overwrite, confirmed here or by the save dialog, a move deletes the existing
                ' target first, because File.Move does not replace an existing file, unless the
                ' target is the shown file itself. A copy overwrites through the True argument.
                If Not IsCopy AndAlso String.Compare(Path.GetFullPath(strTargetFileName), Path.GetFullPath(strOrgFileName), True) <> 0 Then
                    File.Delete(strTargetFileName)
                End If
            End If

            If IsCopy Then
                File.Copy(strOrgFileName, strTargetFileName, True)
                LabelMsg.Text = "copy succeeded"
            Else
                File.Move(strOrgFileName, strTargetFileName)
                LabelMsg.Text = "move succeeded"
            End If
            ' The status label is placed just above the picture's top edge and parented to the
            ' picture box; showImage and several handlers hide it again.
            LabelMsg.Top = PictureBox1.Top - 20
            LabelMsg.Left = PictureBox1.Left
            LabelMsg.Visible = True
            PictureBox1.Controls.Add(LabelMsg)
        Catch ex As Exception
            ' Any file system failure, such as a locked or missing file, is reported in a message
            ' box instead of propagating.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the lists if needed and shows entry 0 of the active list; if that file cannot be
    ''' decoded it falls through to ViewNextImage to find the next loadable one.
    ''' </summary>
    Private Sub ViewFirstImage()
        SetFileNameList()
        Dim targetList As ArrayList
        If ランダム再生ToolStripMenuItem.Checked Then
            targetList = m_strImageFileListRandom
        Else
            targetList = m_strImageFileList
        End If
        m_iIndex = 0
        ' Callers ensure the list is not empty before reaching here; ViewFileOrDirectory and
        ' SelectImageFolder check Count first.
        If Not showImage(targetList(0)) Then
            ViewNextImage()
        End If
        targetList = Nothing
    End Sub

    ''' <summary>
    ''' Advances to the next loadable image, skipping files showImage rejects; with repeat on it may
    ''' wrap to the start once.
    ''' </summary>
    Private Sub ViewNextImage()
        SetFileNameList()
        If m_strImageFileList.Count = 0 Then
            Exit Sub
        End If
        Dim targetList As ArrayList
        If ランダム再生ToolStripMenuItem.Checked Then
            targetList = m_strImageFileListRandom
        Else
            targetList = m_strImageFileList
        End If
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim blReload As Boolean = False
        ' Example with 5 entries at index 4 and repeat on: the index becomes 5, wraps to 0 and
        ' sets blReload; a second overrun in the same call means a full pass found nothing
        ' loadable, so full screen is left and the loop ends.
        While True
            m_iIndex = m_iIndex + 1
            If m_iIndex > targetList.Count - 1 Then
                If リピート再生ToolStripMenuItem.Checked Then
                    If blReload Then
                        ChangeScreen(False)
                        Exit While
                    Else
                        blReload = True
                        m_iIndex = 0
                    End If
                Else
                    ' Without repeat the index is clamped to the last entry and the current
                    ' picture stays displayed.
                    m_iIndex = targetList.Count - 1
                    Exit While
                End If
            End If
            If showImage(targetList(m_iIndex)) Then
                Exit While
            End If
        End While
        Cursor.Current = Cursors.Default
        targetList = Nothing
    End Sub

    ''' <summary>
    ''' Mirror of ViewNextImage going backwards, wrapping from the start to the last entry once when
    ''' repeat is on.
    ''' </summary>
    Private Sub ViewPreImage()
        SetFileNameList()
        If m_strImageFileList.Count = 0 Then
            Exit Sub
        End If
        Dim targetList As ArrayList
        If ランダム再生ToolStripMenuItem.Checked Then
            targetList = m_strImageFileListRandom
        Else
            targetList = m_strImageFileList
        End If
        Cursor.Current = Cursors.WaitCursor
        Dim blReload As Boolean = False
        While True
            m_iIndex = m_iIndex - 1
            If m_iIndex < 0 Then
                If リピート再生ToolStripMenuItem.Checked Then
                    If blReload Then
                        ChangeScreen(False)
                        Exit While
                    Else
                        blReload = True
                        m_iIndex = targetList.Count - 1
                    End If
                Else
                    ' Unlike the forward direction, running past the start without repeat also
                    ' leaves full screen.
                    m_iIndex = 0
                    ChangeScreen(False)
                    Exit While
                End If
            End If
            If showImage(targetList(m_iIndex)) Then
                Exit While
            End If
        End While
        Cursor.Current = Cursors.Default
        targetList = Nothing
    End Sub

    ''' <summary>
    ''' Returns False instead of throwing for any unreadable or undecodable file, so the navigation
    ''' loops can skip it.
    ''' </summary>
    Private Function showImage(ByVal strImageFilePath As String) As Boolean
        Me.LabelMsg.Visible = False
        Try
            ' The file is read whole into memory: GDI+ reads the stream for as long as the image
            ' lives (frames of a gif or tiff), and the file itself stays free to be moved.
            Dim fs As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strImageFilePath))

            ' The previous image is disposed only after the new one is assigned, so the picture
            ' box never holds a disposed image.
            Dim oldImage As System.Drawing.Image = PictureBox1.Image
            PictureBox1.Image = System.Drawing.Image.FromStream(fs)
            If oldImage IsNot Nothing Then oldImage.Dispose()

            ' Angle0 has no case, leaving the image as decoded.
            Select Case m_iNowAngle
                Case ImageAngle.Angle90
                    PictureBox1.Image.RotateFlip(Drawing.RotateFlipType.Rotate90FlipNone)
                Case ImageAngle.Angle180
                    PictureBox1.Image.RotateFlip(Drawing.RotateFlipType.Rotate180FlipNone)
                Case ImageAngle.Angle270
                    PictureBox1.Image.RotateFlip(Drawing.RotateFlipType.Rotate270FlipNone)
            End Select
            ' Activate brings the window forward so key handling reaches it after a drop or
            ' dialog.
            Me.Activate()
            ChangeMenu(True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub PictureBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragEnter
        ' Only file drops are accepted; the Copy effect merely shows the drop cursor, and nothing
        ' is copied.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Only the first dropped item is used; it may be a file or a folder.
    ''' </summary>
    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        m_strImageFileList = New ArrayList
        m_strImageFileListRandom = Nothing
        Dim filePath As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

        ViewFileOrDirectory(filePath(0))
    End Sub
    ''' <summary>
    ''' Entering saves the current window state and switches to a borderless maximized window with
    ''' the menu and cursor hidden; leaving restores the saved values. Calls that ask for the mode
    ''' already active change nothing, which keeps Cursor.Hide and Cursor.Show balanced.
    ''' </summary>
    Private Sub ChangeScreen(ByVal bFullScreen As Boolean)
        LabelMsg.Visible = False
        If bFullScreen And Not m_bScreenMode Then
            '現在の状態を取得
            m_prevFormState = Me.WindowState
            m_prevFormStyle = Me.FormBorderStyle

            '普通の状態にする
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            End If
            m_prevFormSize = Me.Size
            'Me.Locationが(0, 0)の時、
            'FormBorderStyleをNoneにすればタスクバーの表示されない
            Me.FormBorderStyle = FormBorderStyle.None
            Me.WindowState = FormWindowState.Maximized

            MenuStrip1.Visible = False

            Cursor.Hide()
            m_bScreenMode = True
        ElseIf Not bFullScreen And m_bScreenMode Then
            ' The size is set before the state so a restored Normal window gets its previous
            ' dimensions.
            Me.Size = m_prevFormSize
            If m_prevFormState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            End If
            Me.FormBorderStyle = m_prevFormStyle
            Me.WindowState = m_prevFormState
            MenuStrip1.Visible = True

            Cursor.Show()
            m_bScreenMode = False
        End If
        ' The current mode is written back every call, so the next start reopens in the same mode.
        My.Settings.IsFullScreen = m_bScreenMode
    End Sub


    Private Sub 開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くToolStripMenuItem.Click
        SelectImageFolder()
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub フルスクリーンToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フルスクリーンToolStripMenuItem.Click
        ChangeScreen(True)
    End Sub

   

    Private Sub 右90度回転ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 右90度回転ToolStripMenuItem.Click
        LabelMsg.Visible = False
        ' Rotation needs a current image because ImageRotate reloads the file at m_iIndex.
        If Not IsNothing(PictureBox1.Image) Then
            ImageRotate(1)
        End If

    End Sub

    Private Sub 左90度回転ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左90度回転ToolStripMenuItem.Click
        LabelMsg.Visible = False
        If Not IsNothing(PictureBox1.Image) Then
            ImageRotate(-1)
        End If
    End Sub

    Private Sub 最初から再生ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最初から再生ToolStripMenuItem.Click
        ViewFirstImage()
    End Sub

    Private Sub 次のファイルSpaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 次のファイルSpaceToolStripMenuItem.Click
        ViewNextImage()
    End Sub

    Private Sub 前のファイルEscToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 前のファイルEscToolStripMenuItem.Click
        ViewPreImage()
    End Sub

    Private Sub ランダム再生ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ランダム再生ToolStripMenuItem.CheckedChanged
        ' The index referred to the other list, so it is reset to the first entry of the newly
        ' selected order.
        m_iIndex = 0
        My.Settings.IsRandom = ランダム再生ToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' No rescan happens here; SetFileNameList sees that m_bUseChildDir differs on the next
    ''' navigation and rebuilds.
    ''' </summary>
    Private Sub 下層フォルダも検索ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 下層フォルダも検索ToolStripMenuItem.CheckedChanged
        My.Settings.IsUseChildDir = 下層フォルダも検索ToolStripMenuItem.Checked
    End Sub

    Private Sub リピート再生ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リピート再生ToolStripMenuItem.CheckedChanged
        My.Settings.IsRepeat = リピート再生ToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' Location and size are stored only in the Normal state, so maximizing or minimizing keeps the
    ''' last normal bounds for the next start.
    ''' </summary>
    Private Sub ImageViwer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.IsMaximized = True
        ElseIf Me.WindowState <> FormWindowState.Minimized Then
            My.Settings.WindowLocation = Me.Location
            My.Settings.WindowSize = Me.Size
            My.Settings.IsMaximized = False
        Else
            My.Settings.IsMaximized = False
        End If
    End Sub

    ''' <summary>
    ''' Zooming resizes the window by 100 pixels in each direction.
    ''' </summary>
    Private Sub 拡大CtrlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 拡大CtrlToolStripMenuItem.Click
        Me.Width = Me.Width + 100
        Me.Height = Me.Height + 100
    End Sub

    Private Sub 縮小CtrlWheelDownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 縮小CtrlWheelDownToolStripMenuItem.Click
        Me.Width = Me.Width - 100
        Me.Height = Me.Height - 100
    End Sub

    Private Sub コピー先ディレクトリ設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピー先ディレクトリ設定ToolStripMenuItem.Click
        DirSetting.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each mouse button runs the action name configured for it in settings.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                ExecuteAction(My.Settings.KeyConfigLeftClick)
            Case Windows.Forms.MouseButtons.Right
                ExecuteAction(My.Settings.KeyConfigRightClick)
            Case Windows.Forms.MouseButtons.Middle
                ExecuteAction(My.Settings.KeyConfigWheelClick)

        End Select
    End Sub

    ''' <summary>
    ''' Positive Delta is wheel up; holding only Ctrl resizes the window, since ModifierKeys must
    ''' equal Keys.Control exactly, otherwise the configured wheel action runs.
    ''' </summary>
    Private Sub ImageViwer_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
        If 0 < e.Delta Then
            If Control.ModifierKeys = Keys.Control Then
                Me.Width = Me.Width + 100
                Me.Height = Me.Height + 100
            Else
                ExecuteAction(My.Settings.KeyConfigWheelUp)
            End If
        Else
            If Control.ModifierKeys = Keys.Control Then
                Me.Width = Me.Width - 100
                Me.Height = Me.Height - 100
            Else
                ExecuteAction(My.Settings.KeyConfigWheelDown)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Setting IsInputKey for arrows, Space, BackSpace and Enter makes the form treat them as
    ''' ordinary input rather than dialog or focus navigation keys.
    ''' </summary>
    Private Sub ImageViwer_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        LabelMsg.Visible = False
        Select Case e.KeyCode
            Case Keys.Right
                ExecuteAction(My.Settings.KeyConfigArrowRight)
                e.IsInputKey = True
            Case Keys.Left
                ExecuteAction(My.Settings.KeyConfigArrowLeft)
                e.IsInputKey = True
            Case Keys.Up
                ExecuteAction(My.Settings.KeyConfigArrowUp)
                e.IsInputKey = True
            Case Keys.Down
                ExecuteAction(My.Settings.KeyConfigArrowDown)
                e.IsInputKey = True
            ' The digit keys 1 to 5 bypass ExecuteAction and always move or copy to the matching
            ' configured folder, copying when that slot's IsCopy setting is true.
            Case Keys.D1, Keys.NumPad1
                MoveOrCopyImage(My.Settings.MoveDir1, My.Settings.IsCopy1)
            Case Keys.D2, Keys.NumPad2
                MoveOrCopyImage(My.Settings.MoveDir2, My.Settings.IsCopy2)
            Case Keys.D3, Keys.NumPad3
                MoveOrCopyImage(My.Settings.MoveDir3, My.Settings.IsCopy3)
            Case Keys.D4, Keys.NumPad4
                MoveOrCopyImage(My.Settings.MoveDir4, My.Settings.IsCopy4)
            Case Keys.D5, Keys.NumPad5
                MoveOrCopyImage(My.Settings.MoveDir5, My.Settings.IsCopy5)
            Case Keys.Space
                ExecuteAction(My.Settings.KeyConfigSpace)
                e.IsInputKey = True
            Case Keys.Back
                ExecuteAction(My.Settings.KeyConfigBackSpace)
                e.IsInputKey = True
            Case Keys.PageUp
                ExecuteAction(My.Settings.KeyConfigPageUp)
            Case Keys.PageDown
                ExecuteAction(My.Settings.KeyConfigPageDown)
            Case Keys.Escape
                ExecuteAction(My.Settings.KeyConfigEsc)

            Case Keys.Enter
                ' Alt+Enter always toggles full screen regardless of the action configured for
                ' Enter.
                If e.Alt Then
                    If m_bScreenMode Then
                        ChangeScreen(False)
                    Else
                        ChangeScreen(True)
                    End If
                Else
                    ExecuteAction(My.Settings.KeyConfigEnter)
                End If
                e.IsInputKey = True
            Case Keys.Add
                ExecuteAction(My.Settings.KeyConfigPlus)
            Case Keys.Subtract
                ExecuteAction(My.Settings.KeyConfigMinus)

        End Select
    End Sub

    ''' <summary>
    ''' Maps an action name stored in settings to its behaviour; names must match these literals
    ''' exactly, and unknown names, like the explicit no-assignment entry, do nothing.
    ''' </summary>
    Private Sub ExecuteAction(ByVal strAction As String)
        Select Case strAction
            Case "割り当てなし"

            Case "次の画像"
                ViewNextImage()
            Case "前の画像"
                ViewPreImage()
            Case "最初の画像"
                ViewFirstImage()
            Case "画像拡大"
                Me.Width = Me.Width + 100
                Me.Height = Me.Height + 100
            Case "画像縮小"
                Me.Width = Me.Width - 100
                Me.Height = Me.Height - 100
            Case "右90度回転"
                If Not IsNothing(PictureBox1.Image) Then
                    ImageRotate(1)
                End If
            Case "左90度回転"
                If Not IsNothing(PictureBox1.Image) Then
                    ImageRotate(-1)
                End If
            Case "180度回転"
                If Not IsNothing(PictureBox1.Image) Then
                    ImageRotate(2)
                End If
            Case "フルスクリーン切替"
                If m_bScreenMode Then
                    ChangeScreen(False)
                Else
                    ChangeScreen(True)
                End If
            ' These entries share MoveOrCopyImage with the digit keys, so whether they copy or
            ' move depends on each slot's IsCopy setting.
            Case "1のフォルダへコピー"
                Me.MoveOrCopyImage(My.Settings.MoveDir1, My.Settings.IsCopy1)
            Case "2のフォルダへコピー"
                Me.MoveOrCopyImage(My.Settings.MoveDir2, My.Settings.IsCopy2)
            Case "3のフォルダへコピー"
                Me.MoveOrCopyImage(My.Settings.MoveDir3, My.Settings.IsCopy3)
            Case "4のフォルダへコピー"
                Me.MoveOrCopyImage(My.Settings.MoveDir4, My.Settings.IsCopy4)
            Case "5のフォルダへコピー"
                Me.MoveOrCopyImage(My.Settings.MoveDir5, My.Settings.IsCopy5)

            Case "アプリの終了"
                Me.Close()
            Case Else

        End Select
    End Sub

End Class
