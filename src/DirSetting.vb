' Loads five destination folders, their copy flags and seventeen input-to-action choices from
' My.Settings into the dialog's controls, and writes them back when OK is pressed. It also manages
' which image extensions open with this executable: Load disables each extension's button when the
' registry already holds this program's open command, clicking a button only disables it, and OK
' binds every extension whose button is disabled by writing keys under HKEY_CLASSES_ROOT.
' FindAssociatedExecutableFile reads the same keys that BindExcutable writes. The command string
' built in both places must stay identical, or an extension that is already bound will show an
' enabled button on the next open. Cancel closes without writing settings or registry keys.
Imports Microsoft.Win32
''' <summary>
''' The Enabled property of each btnBind_ button doubles as the pending-bind flag. False means the
''' extension is already bound or will be bound when OK is pressed, and no other field holds that
''' state.
''' </summary>
Public Class DirSetting

    ''' <summary>
    ''' Copies every saved value into its control, so reopening the dialog shows the last values
    ''' confirmed with OK rather than unsaved edits from an earlier cancelled session.
    ''' </summary>
    Private Sub DirSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox1.Text = My.Settings.MoveDir1
        Me.TextBox2.Text = My.Settings.MoveDir2
        Me.TextBox3.Text = My.Settings.MoveDir3
        Me.TextBox4.Text = My.Settings.MoveDir4
        Me.TextBox5.Text = My.Settings.MoveDir5

        Me.CheckBox1.Checked = My.Settings.IsCopy1
        Me.CheckBox2.Checked = My.Settings.IsCopy2
        Me.CheckBox3.Checked = My.Settings.IsCopy3
        Me.CheckBox4.Checked = My.Settings.IsCopy4
        Me.CheckBox5.Checked = My.Settings.IsCopy5

        ' Each saved setting is matched against the items already in the list, so a value that no
        ' item carries does not select its own text.
        Me.lstLeftClick.SelectedItem = My.Settings.KeyConfigLeftClick
        Me.lstRightClick.SelectedItem = My.Settings.KeyConfigRightClick
        Me.lstWheelClick.SelectedItem = My.Settings.KeyConfigWheelClick
        Me.lstWheelUp.SelectedItem = My.Settings.KeyConfigWheelUp
        Me.lstWheelDown.SelectedItem = My.Settings.KeyConfigWheelDown
        Me.lstArrowUp.SelectedItem = My.Settings.KeyConfigArrowUp
        Me.lstArrowDown.SelectedItem = My.Settings.KeyConfigArrowDown
        Me.lstArrowLeft.SelectedItem = My.Settings.KeyConfigArrowLeft
        Me.lstArrowRight.SelectedItem = My.Settings.KeyConfigArrowRight
        Me.lstEnter.SelectedItem = My.Settings.KeyConfigEnter
        Me.lstEsc.SelectedItem = My.Settings.KeyConfigEsc
        Me.lstSpace.SelectedItem = My.Settings.KeyConfigSpace
        Me.lstBackSpace.SelectedItem = My.Settings.KeyConfigBackSpace
        Me.lstPageUp.SelectedItem = My.Settings.KeyConfigPageUp
        Me.lstPageDown.SelectedItem = My.Settings.KeyConfigPageDown
        Me.lstPlus.SelectedItem = My.Settings.KeyConfigPlus
        Me.lstMinus.SelectedItem = My.Settings.KeyConfigMinus

        ' The test is an exact string comparison with the quoted executable path, a space and a
        ' quoted %1, the same string BindExcutable writes. Any other command, or an empty result
        ' from a missing key, leaves the button enabled.
        If FindAssociatedExecutableFile(".jpg") = """" & Application.ExecutablePath & """ ""%1""" Then
            'The executable is already bound to the extension
            Me.btnBind_jpg.Enabled = False
        Else
            Me.btnBind_jpg.Enabled = True
        End If
        If FindAssociatedExecutableFile(".gif") = """" & Application.ExecutablePath & """ ""%1""" Then
            'The executable is already bound to the extension
            Me.btnBind_gif.Enabled = False
        Else
            Me.btnBind_gif.Enabled = True
        End If
        If FindAssociatedExecutableFile(".png") = """" & Application.ExecutablePath & """ ""%1""" Then
            'The executable is already bound to the extension
            Me.btnBind_png.Enabled = False
        Else
            Me.btnBind_png.Enabled = True
        End If
        If FindAssociatedExecutableFile(".bmp") = """" & Application.ExecutablePath & """ ""%1""" Then
            'The executable is already bound to the extension
            Me.btnBind_bmp.Enabled = False
        Else
            Me.btnBind_bmp.Enabled = True
        End If
        If FindAssociatedExecutableFile(".ico") = """" & Application.ExecutablePath & """ ""%1""" Then
            'The executable is already bound to the extension
            Me.btnBind_ico.Enabled = False
        Else
            Me.btnBind_ico.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Settings are stored first, and then every extension whose button is disabled is bound.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.MoveDir1 = Me.TextBox1.Text
        My.Settings.MoveDir2 = Me.TextBox2.Text
        My.Settings.MoveDir3 = Me.TextBox3.Text
        My.Settings.MoveDir4 = Me.TextBox4.Text
        My.Settings.MoveDir5 = Me.TextBox5.Text

        My.Settings.IsCopy1 = Me.CheckBox1.Checked
        My.Settings.IsCopy2 = Me.CheckBox2.Checked
        My.Settings.IsCopy3 = Me.CheckBox3.Checked
        My.Settings.IsCopy4 = Me.CheckBox4.Checked
        My.Settings.IsCopy5 = Me.CheckBox5.Checked

        ' SelectedItem is an Object, so whatever item is currently selected in each list is stored
        ' as that key's action.
        My.Settings.KeyConfigLeftClick = Me.lstLeftClick.SelectedItem
        My.Settings.KeyConfigRightClick = Me.lstRightClick.SelectedItem
        My.Settings.KeyConfigWheelClick = Me.lstWheelClick.SelectedItem
        My.Settings.KeyConfigWheelUp = Me.lstWheelUp.SelectedItem
        My.Settings.KeyConfigWheelDown = Me.lstWheelDown.SelectedItem
        My.Settings.KeyConfigArrowUp = Me.lstArrowUp.SelectedItem
        My.Settings.KeyConfigArrowDown = Me.lstArrowDown.SelectedItem
        My.Settings.KeyConfigArrowLeft = Me.lstArrowLeft.SelectedItem
        My.Settings.KeyConfigArrowRight = Me.lstArrowRight.SelectedItem
        My.Settings.KeyConfigEnter = Me.lstEnter.SelectedItem
        My.Settings.KeyConfigEsc = Me.lstEsc.SelectedItem
        My.Settings.KeyConfigSpace = Me.lstSpace.SelectedItem
        My.Settings.KeyConfigBackSpace = Me.lstBackSpace.SelectedItem
        My.Settings.KeyConfigPageUp = Me.lstPageUp.SelectedItem
        My.Settings.KeyConfigPageDown = Me.lstPageDown.SelectedItem
        My.Settings.KeyConfigPlus = Me.lstPlus.SelectedItem
        My.Settings.KeyConfigMinus = Me.lstMinus.SelectedItem
        ' The result is set before binding, so the caller still sees OK even when a registry write
        ' fails below.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Dim message As String = String.Empty

        ' One Try covers all five extensions, so an exception while binding, for example, .gif
        ' skips .png, .bmp and .ico. Extensions written before it stay bound.
        Try
            ' A button disabled at load time because the extension was already bound also lands
            ' here, so its keys are written again with the same values.
            If Me.btnBind_jpg.Enabled = False Then
                'Bind
                BindExcutable(".jpg")

            End If
            If Me.btnBind_gif.Enabled = False Then
                'Bind
                BindExcutable(".gif")
            End If
            If Me.btnBind_png.Enabled = False Then
                'Bind
                BindExcutable(".png")
            End If
            If Me.btnBind_bmp.Enabled = False Then
                'Bind
                BindExcutable(".bmp")
            End If
            If Me.btnBind_ico.Enabled = False Then
                'Bind
                BindExcutable(".ico")
            End If
        Catch ex As Exception
            ' A registry key that may not be written, as for a user who is no administrator.
            MessageBox.Show(ex.Message)
        End Try

        ' The form closes whether binding succeeded or failed, after any error message has been
        ' dismissed.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Nothing is written here. Buttons disabled by clicking are discarded with the form, so those
    ''' extensions are not bound.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Lets the user pick the destination folder for slot 1, the folder used with the [1] key
    ''' according to the dialog's description text, and writes the choice only into TextBox1 until
    ''' OK is pressed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "[1]キーを押した際のコピー先のフォルダを選択してください。"
        fbd.RootFolder = Environment.SpecialFolder.Desktop
        ' The start folder comes from the saved setting, not from TextBox1, so a folder picked
        ' earlier in this session but not yet saved is not the starting point. An empty setting
        ' falls back to BaseDir.
        If (String.IsNullOrEmpty(My.Settings.MoveDir1)) Then
            fbd.SelectedPath = My.Settings.BaseDir
        Else
            fbd.SelectedPath = My.Settings.MoveDir1
        End If
        ' Only existing folders can be chosen, because the dialog offers no button to create a new
        ' one.
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            Me.TextBox1.Text = fbd.SelectedPath
        End If
        ' The dialog is disposed whether the user confirmed or cancelled.
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Button1_Click, for slot 2, with MoveDir2 and TextBox2.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "[2]キーを押した際のコピー先のフォルダを選択してください。"
        fbd.RootFolder = Environment.SpecialFolder.Desktop

        If (String.IsNullOrEmpty(My.Settings.MoveDir2)) Then
            fbd.SelectedPath = My.Settings.BaseDir
        Else
            fbd.SelectedPath = My.Settings.MoveDir2
        End If
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            Me.TextBox2.Text = fbd.SelectedPath
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Button1_Click, for slot 3, with MoveDir3 and TextBox3.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "[3]キーを押した際のコピー先のフォルダを選択してください。"
        fbd.RootFolder = Environment.SpecialFolder.Desktop

        If (String.IsNullOrEmpty(My.Settings.MoveDir3)) Then
            fbd.SelectedPath = My.Settings.BaseDir
        Else
            fbd.SelectedPath = My.Settings.MoveDir3
        End If
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            Me.TextBox3.Text = fbd.SelectedPath
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Button1_Click, for slot 4, with MoveDir4 and TextBox4.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "[4]キーを押した際のコピー先のフォルダを選択してください。"
        fbd.RootFolder = Environment.SpecialFolder.Desktop

        If (String.IsNullOrEmpty(My.Settings.MoveDir4)) Then
            fbd.SelectedPath = My.Settings.BaseDir
        Else
            fbd.SelectedPath = My.Settings.MoveDir4
        End If
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            Me.TextBox4.Text = fbd.SelectedPath
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Button1_Click, for slot 5, with MoveDir5 and TextBox5.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "[5]キーを押した際のコピー先のフォルダを選択してください。"
        fbd.RootFolder = Environment.SpecialFolder.Desktop

        If (String.IsNullOrEmpty(My.Settings.MoveDir5)) Then
            fbd.SelectedPath = My.Settings.BaseDir
        Else
            fbd.SelectedPath = My.Settings.MoveDir5
        End If
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            Me.TextBox5.Text = fbd.SelectedPath
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Restores a fixed default assignment in all seventeen lists. It only changes the selections,
    ''' so the defaults are saved only if OK follows, and each string must match a list item exactly
    ''' to be selected.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.lstLeftClick.SelectedItem = "次の画像"
        Me.lstRightClick.SelectedItem = "前の画像"
        Me.lstWheelClick.SelectedItem = "割り当てなし"
        Me.lstWheelUp.SelectedItem = "前の画像"
        Me.lstWheelDown.SelectedItem = "次の画像"
        Me.lstArrowUp.SelectedItem = "画像拡大"
        Me.lstArrowDown.SelectedItem = "画像縮小"
        Me.lstArrowLeft.SelectedItem = "左90度回転"
        Me.lstArrowRight.SelectedItem = "右90度回転"
        Me.lstEnter.SelectedItem = "割り当てなし"
        Me.lstEsc.SelectedItem = "フルスクリーン切替"
        Me.lstSpace.SelectedItem = "次の画像"
        Me.lstBackSpace.SelectedItem = "前の画像"
        Me.lstPageUp.SelectedItem = "割り当てなし"
        Me.lstPageDown.SelectedItem = "割り当てなし"
        Me.lstPlus.SelectedItem = "割り当てなし"
        Me.lstMinus.SelectedItem = "割り当てなし"

    End Sub

    ''' <summary>
    ''' Follows the two-step association in HKEY_CLASSES_ROOT. The default value of the extension
    ''' key names a file type, and the default value of that type's shell\&lt;verb&gt;\command key
    ''' is returned. For ".jpg" bound by this program, the file type is the assembly name, and the
    ''' second lookup opens &lt;assembly name&gt;\shell\open\command.
    ''' </summary>
    Public Shared Function FindAssociatedExecutableFile(ByVal extName As String, ByVal extra As String) As String
        'Open the key of the file extension
        Dim reg As RegistryKey
        Try
            reg = Registry.ClassesRoot.OpenSubKey(extName)
        Catch ex As Exception
            ' Mono's registry throws here when the user may not create the folder it keeps
            ' HKEY_CLASSES_ROOT in; nothing is bound then.
            Return String.Empty
        End Try
        ' An extension with no key in HKEY_CLASSES_ROOT has no association, so an empty string is
        ' returned.
        If reg Is Nothing Then Return String.Empty
        'Get the file type
        Dim sFileType As String = CStr(reg.GetValue(""))
        reg.Close()
        'Get the command that will perform the action on the file type
        reg = Registry.ClassesRoot.OpenSubKey(String.Format("{0}\shell\{1}\command", sFileType, extra))
        ' A file type without a command for the requested verb also yields an empty string, which
        ' Load treats as not bound.
        If reg Is Nothing Then Return String.Empty
        Dim sFileCommand As String = CStr(reg.GetValue(""))
        reg.Close()
        Return sFileCommand
    End Function

    ''' <summary>
    ''' Overload used by Load, which asks only for the open verb.
    ''' </summary>
    Public Shared Function FindAssociatedExecutableFile(ByVal extName As String) As String
        'Default behavior: check the "open" command
        Return FindAssociatedExecutableFile(extName, "open")
    End Function

    'strExtension: A string with the file extension to bind
    Public Shared Sub BindExcutable(ByVal strExtension As String)

        'The file type name of the extension
        '(I use the name of the application, so it won't collide with anything)
        Dim strFileType As String = My.Application.Info.AssemblyName
        'The command that gets executed
        Dim strCommand As String = """" & Application.ExecutablePath & """ ""%1"""

        'Empty string. We don't need a name for the file type
        Dim sName As String = ""
        'Something about this is needed, so I used the 'default', 'open' action
        Dim strAction As String = "open"
        'The action name in English or any other language
        Dim friendlyName As String = My.Application.Info.Title & "で開く(&O)"

        'The default program icon
        Dim sIcon As String = Application.ExecutablePath
        ' The icon reference is stored as path,index, so index 0 selects the first icon embedded
        ' in the executable.
        Dim iIconIndex As Integer = 0


        Dim regExtension As RegistryKey
        ' Keys are created under HKEY_CLASSES_ROOT, and CreateSubKey throws when the process may
        ' not write there. OK_Button_Click catches that exception and shows its message.
        regExtension = Registry.ClassesRoot.CreateSubKey(strExtension)
        ' Every extension points to the same file type key, named after the assembly. Binding
        ' several extensions therefore rewrites one shared set of type keys with identical values.
        regExtension.SetValue("", strFileType)
        regExtension.Close()

        Dim regType As RegistryKey
        ' The type key's default value, the display name of the file type, is set to the empty
        ' string.
        regType = Registry.ClassesRoot.CreateSubKey(strFileType)
        regType.SetValue("", sName)
        regType.Close()
        ' The open verb key carries the menu label, which is the application title followed by a
        ' fixed suffix.
        regType = Registry.ClassesRoot.CreateSubKey(strFileType & "\shell\" & strAction)
        regType.SetValue("", friendlyName)
        regType.Close()
        ' This command is the exact string Load compares against, so after a successful bind, the
        ' extension's button is disabled the next time the dialog opens.
        regType = Registry.ClassesRoot.CreateSubKey(strFileType & "\shell\" & strAction & "\command")
        regType.SetValue("", strCommand)
        regType.Close()

        Dim regIcon As RegistryKey
        ' Each key is created, written and closed before the next one. If a later CreateSubKey
        ' throws, the keys written earlier remain in place.
        regIcon = Registry.ClassesRoot.CreateSubKey(strFileType & "\DefaultIcon")
        regIcon.SetValue("", sIcon & "," & iIconIndex.ToString)
        regIcon.Close()

    End Sub

    ''' <summary>
    ''' Clicking writes nothing to the registry. It only marks the extension for binding, which
    ''' OK_Button_Click carries out. The marking cannot be undone in this dialog except by pressing
    ''' Cancel.
    ''' </summary>
    Private Sub btnBind_jpg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBind_jpg.Click
        Me.btnBind_jpg.Enabled = False
    End Sub

    ''' <summary>
    ''' Marks .gif for binding on OK, as btnBind_jpg_Click does for .jpg.
    ''' </summary>
    Private Sub btnBind_gif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBind_gif.Click
        Me.btnBind_gif.Enabled = False
    End Sub

    ''' <summary>
    ''' Marks .png for binding on OK, as btnBind_jpg_Click does for .jpg.
    ''' </summary>
    Private Sub btnBind_png_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBind_png.Click
        Me.btnBind_png.Enabled = False
    End Sub

    ''' <summary>
    ''' Marks .bmp for binding on OK, as btnBind_jpg_Click does for .jpg.
    ''' </summary>
    Private Sub btnBind_bmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBind_bmp.Click
        Me.btnBind_bmp.Enabled = False
    End Sub

    ''' <summary>
    ''' Marks .ico for binding on OK, as btnBind_jpg_Click does for .jpg.
    ''' </summary>
    Private Sub btnBind_ico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBind_ico.Click
        Me.btnBind_ico.Enabled = False
    End Sub

End Class
