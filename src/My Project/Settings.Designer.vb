' My.Settings: the user-scoped settings of the viewer, kept across runs and saved on exit.

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        ' Mono writes a setting that still holds its default value as an empty value, so each one
        ' is set to itself before saving and its real value is stored.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each prop As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(prop.Name) = Me(prop.Name)
            Next
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BaseDir() As String
            Get
                Return CType(Me("BaseDir"), String)
            End Get
            Set(ByVal value As String)
                Me("BaseDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MoveDir1() As String
            Get
                Return CType(Me("MoveDir1"), String)
            End Get
            Set(ByVal value As String)
                Me("MoveDir1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MoveDir2() As String
            Get
                Return CType(Me("MoveDir2"), String)
            End Get
            Set(ByVal value As String)
                Me("MoveDir2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MoveDir3() As String
            Get
                Return CType(Me("MoveDir3"), String)
            End Get
            Set(ByVal value As String)
                Me("MoveDir3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MoveDir4() As String
            Get
                Return CType(Me("MoveDir4"), String)
            End Get
            Set(ByVal value As String)
                Me("MoveDir4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MoveDir5() As String
            Get
                Return CType(Me("MoveDir5"), String)
            End Get
            Set(ByVal value As String)
                Me("MoveDir5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("次の画像")> _
        Public Property KeyConfigLeftClick() As String
            Get
                Return CType(Me("KeyConfigLeftClick"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigLeftClick") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("前の画像")> _
        Public Property KeyConfigRightClick() As String
            Get
                Return CType(Me("KeyConfigRightClick"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigRightClick") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("割り当てなし")> _
        Public Property KeyConfigWheelClick() As String
            Get
                Return CType(Me("KeyConfigWheelClick"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigWheelClick") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("前の画像")> _
        Public Property KeyConfigWheelUp() As String
            Get
                Return CType(Me("KeyConfigWheelUp"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigWheelUp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("次の画像")> _
        Public Property KeyConfigWheelDown() As String
            Get
                Return CType(Me("KeyConfigWheelDown"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigWheelDown") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("画像拡大")> _
        Public Property KeyConfigArrowUp() As String
            Get
                Return CType(Me("KeyConfigArrowUp"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigArrowUp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("画像縮小")> _
        Public Property KeyConfigArrowDown() As String
            Get
                Return CType(Me("KeyConfigArrowDown"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigArrowDown") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("左90度回転")> _
        Public Property KeyConfigArrowLeft() As String
            Get
                Return CType(Me("KeyConfigArrowLeft"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigArrowLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("右90度回転")> _
        Public Property KeyConfigArrowRight() As String
            Get
                Return CType(Me("KeyConfigArrowRight"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigArrowRight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("割り当てなし")> _
        Public Property KeyConfigEnter() As String
            Get
                Return CType(Me("KeyConfigEnter"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigEnter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("フルスクリーン切替")> _
        Public Property KeyConfigEsc() As String
            Get
                Return CType(Me("KeyConfigEsc"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigEsc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("次の画像")> _
        Public Property KeyConfigSpace() As String
            Get
                Return CType(Me("KeyConfigSpace"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigSpace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("前の画像")> _
        Public Property KeyConfigBackSpace() As String
            Get
                Return CType(Me("KeyConfigBackSpace"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigBackSpace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("割り当てなし")> _
        Public Property KeyConfigPageUp() As String
            Get
                Return CType(Me("KeyConfigPageUp"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigPageUp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("割り当てなし")> _
        Public Property KeyConfigPageDown() As String
            Get
                Return CType(Me("KeyConfigPageDown"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigPageDown") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("割り当てなし")> _
        Public Property KeyConfigPlus() As String
            Get
                Return CType(Me("KeyConfigPlus"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigPlus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("割り当てなし")> _
        Public Property KeyConfigMinus() As String
            Get
                Return CType(Me("KeyConfigMinus"), String)
            End Get
            Set(ByVal value As String)
                Me("KeyConfigMinus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IsCopy1() As Boolean
            Get
                Return CType(Me("IsCopy1"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsCopy1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IsCopy2() As Boolean
            Get
                Return CType(Me("IsCopy2"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsCopy2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IsCopy3() As Boolean
            Get
                Return CType(Me("IsCopy3"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsCopy3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IsCopy4() As Boolean
            Get
                Return CType(Me("IsCopy4"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsCopy4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IsCopy5() As Boolean
            Get
                Return CType(Me("IsCopy5"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsCopy5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsFullScreen() As Boolean
            Get
                Return CType(Me("IsFullScreen"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsFullScreen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsMaximized() As Boolean
            Get
                Return CType(Me("IsMaximized"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsMaximized") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsRandom() As Boolean
            Get
                Return CType(Me("IsRandom"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsRandom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsRepeat() As Boolean
            Get
                Return CType(Me("IsRepeat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsRepeat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsUseChildDir() As Boolean
            Get
                Return CType(Me("IsUseChildDir"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsUseChildDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property MultipleStartProhibition() As Boolean
            Get
                Return CType(Me("MultipleStartProhibition"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MultipleStartProhibition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property WindowSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("WindowSize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("WindowSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property WindowLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("WindowLocation"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("WindowLocation") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BuriBuriViewer.My.MySettings
            Get
                Return Global.BuriBuriViewer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
