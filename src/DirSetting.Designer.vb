<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DirSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label0 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lstWheelClick = New System.Windows.Forms.ComboBox
        Me.lstRightClick = New System.Windows.Forms.ComboBox
        Me.lstLeftClick = New System.Windows.Forms.ComboBox
        Me.lstWheelDown = New System.Windows.Forms.ComboBox
        Me.lstWheelUp = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lstEsc = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.lstMinus = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lstPlus = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lstPageDown = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lstPageUp = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.lstBackSpace = New System.Windows.Forms.ComboBox
        Me.lstSpace = New System.Windows.Forms.ComboBox
        Me.lstEnter = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lstArrowRight = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lstArrowLeft = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lstArrowDown = New System.Windows.Forms.ComboBox
        Me.lstArrowUp = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.コピー先 = New System.Windows.Forms.TabControl
        Me.Label23 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnBind_jpg = New System.Windows.Forms.Button
        Me.btnBind_gif = New System.Windows.Forms.Button
        Me.btnBind_png = New System.Windows.Forms.Button
        Me.btnBind_bmp = New System.Windows.Forms.Button
        Me.btnBind_ico = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.コピー先.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(312, 376)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label0)
        Me.TabPage1.Controls.Add(Me.CheckBox5)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(441, 332)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "コピー先フォルダ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label0
        '
        Me.Label0.AutoSize = True
        Me.Label0.Location = New System.Drawing.Point(18, 17)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(283, 24)
        Me.Label0.TabIndex = 30
        Me.Label0.Text = "対象ボタンを押した際のコピー先フォルダを設定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コピーのチェックを外した場合は移動になります。"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(375, 166)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(51, 16)
        Me.CheckBox5.TabIndex = 14
        Me.CheckBox5.Text = "コピー"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(35, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(296, 19)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(35, 80)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(296, 19)
        Me.TextBox2.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(35, 108)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(296, 19)
        Me.TextBox3.TabIndex = 6
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(35, 164)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(296, 19)
        Me.TextBox5.TabIndex = 12
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(35, 136)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(296, 19)
        Me.TextBox4.TabIndex = 9
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(375, 138)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(51, 16)
        Me.CheckBox4.TabIndex = 11
        Me.CheckBox4.Text = "コピー"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 12)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "1"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(375, 110)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(51, 16)
        Me.CheckBox3.TabIndex = 8
        Me.CheckBox3.Text = "コピー"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(337, 50)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(375, 82)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(51, 16)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Text = "コピー"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(375, 54)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(51, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "コピー"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "2"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(337, 162)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 23)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(337, 78)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "3"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(337, 134)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 23)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(337, 106)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "4"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(441, 332)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ボタン割り当て"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(341, 300)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(91, 23)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "既定値に戻す"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 266)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Esc"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 12)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Enter"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lstWheelClick)
        Me.GroupBox1.Controls.Add(Me.lstRightClick)
        Me.GroupBox1.Controls.Add(Me.lstLeftClick)
        Me.GroupBox1.Controls.Add(Me.lstWheelDown)
        Me.GroupBox1.Controls.Add(Me.lstWheelUp)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(426, 94)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "マウス"
        '
        'lstWheelClick
        '
        Me.lstWheelClick.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstWheelClick.FormattingEnabled = True
        Me.lstWheelClick.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstWheelClick.Location = New System.Drawing.Point(81, 66)
        Me.lstWheelClick.Name = "lstWheelClick"
        Me.lstWheelClick.Size = New System.Drawing.Size(121, 20)
        Me.lstWheelClick.TabIndex = 2
        '
        'lstRightClick
        '
        Me.lstRightClick.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRightClick.FormattingEnabled = True
        Me.lstRightClick.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstRightClick.Location = New System.Drawing.Point(81, 41)
        Me.lstRightClick.Name = "lstRightClick"
        Me.lstRightClick.Size = New System.Drawing.Size(121, 20)
        Me.lstRightClick.TabIndex = 1
        '
        'lstLeftClick
        '
        Me.lstLeftClick.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstLeftClick.FormattingEnabled = True
        Me.lstLeftClick.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstLeftClick.Location = New System.Drawing.Point(81, 16)
        Me.lstLeftClick.Name = "lstLeftClick"
        Me.lstLeftClick.Size = New System.Drawing.Size(121, 20)
        Me.lstLeftClick.TabIndex = 0
        '
        'lstWheelDown
        '
        Me.lstWheelDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstWheelDown.FormattingEnabled = True
        Me.lstWheelDown.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstWheelDown.Location = New System.Drawing.Point(294, 41)
        Me.lstWheelDown.Name = "lstWheelDown"
        Me.lstWheelDown.Size = New System.Drawing.Size(121, 20)
        Me.lstWheelDown.TabIndex = 4
        '
        'lstWheelUp
        '
        Me.lstWheelUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstWheelUp.FormattingEnabled = True
        Me.lstWheelUp.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstWheelUp.Location = New System.Drawing.Point(294, 16)
        Me.lstWheelUp.Name = "lstWheelUp"
        Me.lstWheelUp.Size = New System.Drawing.Size(121, 20)
        Me.lstWheelUp.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "ホイールクリック"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "右クリック"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "左クリック"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(221, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "ホイールダウン"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(221, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "ホイールアップ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lstEsc)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.lstMinus)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lstPlus)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.lstPageDown)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lstPageUp)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lstBackSpace)
        Me.GroupBox2.Controls.Add(Me.lstSpace)
        Me.GroupBox2.Controls.Add(Me.lstEnter)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.lstArrowRight)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lstArrowLeft)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lstArrowDown)
        Me.GroupBox2.Controls.Add(Me.lstArrowUp)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 118)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(423, 176)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "キーボード"
        '
        'lstEsc
        '
        Me.lstEsc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstEsc.FormattingEnabled = True
        Me.lstEsc.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstEsc.Location = New System.Drawing.Point(81, 143)
        Me.lstEsc.Name = "lstEsc"
        Me.lstEsc.Size = New System.Drawing.Size(121, 20)
        Me.lstEsc.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(227, 148)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(11, 12)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "-"
        '
        'lstMinus
        '
        Me.lstMinus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstMinus.FormattingEnabled = True
        Me.lstMinus.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstMinus.Location = New System.Drawing.Point(294, 143)
        Me.lstMinus.Name = "lstMinus"
        Me.lstMinus.Size = New System.Drawing.Size(121, 20)
        Me.lstMinus.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(224, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "＋"
        '
        'lstPlus
        '
        Me.lstPlus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPlus.FormattingEnabled = True
        Me.lstPlus.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstPlus.Location = New System.Drawing.Point(294, 118)
        Me.lstPlus.Name = "lstPlus"
        Me.lstPlus.Size = New System.Drawing.Size(121, 20)
        Me.lstPlus.TabIndex = 10
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(221, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 12)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "PageDown"
        '
        'lstPageDown
        '
        Me.lstPageDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPageDown.FormattingEnabled = True
        Me.lstPageDown.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstPageDown.Location = New System.Drawing.Point(294, 93)
        Me.lstPageDown.Name = "lstPageDown"
        Me.lstPageDown.Size = New System.Drawing.Size(121, 20)
        Me.lstPageDown.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(221, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 12)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "PageUp"
        '
        'lstPageUp
        '
        Me.lstPageUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPageUp.FormattingEnabled = True
        Me.lstPageUp.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstPageUp.Location = New System.Drawing.Point(294, 68)
        Me.lstPageUp.Name = "lstPageUp"
        Me.lstPageUp.Size = New System.Drawing.Size(121, 20)
        Me.lstPageUp.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(221, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 12)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "BackSpace"
        '
        'lstBackSpace
        '
        Me.lstBackSpace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBackSpace.FormattingEnabled = True
        Me.lstBackSpace.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstBackSpace.Location = New System.Drawing.Point(294, 43)
        Me.lstBackSpace.Name = "lstBackSpace"
        Me.lstBackSpace.Size = New System.Drawing.Size(121, 20)
        Me.lstBackSpace.TabIndex = 7
        '
        'lstSpace
        '
        Me.lstSpace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstSpace.FormattingEnabled = True
        Me.lstSpace.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstSpace.Location = New System.Drawing.Point(294, 18)
        Me.lstSpace.Name = "lstSpace"
        Me.lstSpace.Size = New System.Drawing.Size(121, 20)
        Me.lstSpace.TabIndex = 6
        '
        'lstEnter
        '
        Me.lstEnter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstEnter.FormattingEnabled = True
        Me.lstEnter.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstEnter.Location = New System.Drawing.Point(81, 118)
        Me.lstEnter.Name = "lstEnter"
        Me.lstEnter.Size = New System.Drawing.Size(121, 20)
        Me.lstEnter.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(221, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 12)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Space"
        '
        'lstArrowRight
        '
        Me.lstArrowRight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstArrowRight.FormattingEnabled = True
        Me.lstArrowRight.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstArrowRight.Location = New System.Drawing.Point(81, 93)
        Me.lstArrowRight.Name = "lstArrowRight"
        Me.lstArrowRight.Size = New System.Drawing.Size(121, 20)
        Me.lstArrowRight.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 97)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "→"
        '
        'lstArrowLeft
        '
        Me.lstArrowLeft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstArrowLeft.FormattingEnabled = True
        Me.lstArrowLeft.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstArrowLeft.Location = New System.Drawing.Point(81, 68)
        Me.lstArrowLeft.Name = "lstArrowLeft"
        Me.lstArrowLeft.Size = New System.Drawing.Size(121, 20)
        Me.lstArrowLeft.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "↑"
        '
        'lstArrowDown
        '
        Me.lstArrowDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstArrowDown.FormattingEnabled = True
        Me.lstArrowDown.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstArrowDown.Location = New System.Drawing.Point(81, 43)
        Me.lstArrowDown.Name = "lstArrowDown"
        Me.lstArrowDown.Size = New System.Drawing.Size(121, 20)
        Me.lstArrowDown.TabIndex = 1
        '
        'lstArrowUp
        '
        Me.lstArrowUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstArrowUp.FormattingEnabled = True
        Me.lstArrowUp.Items.AddRange(New Object() {"割り当てなし", "次の画像", "前の画像", "最初の画像", "画像拡大", "画像縮小", "右90度回転", "左90度回転", "180度回転", "フルスクリーン切替", "1のフォルダへコピー", "2のフォルダへコピー", "3のフォルダへコピー", "4のフォルダへコピー", "5のフォルダへコピー", "アプリの終了"})
        Me.lstArrowUp.Location = New System.Drawing.Point(81, 18)
        Me.lstArrowUp.Name = "lstArrowUp"
        Me.lstArrowUp.Size = New System.Drawing.Size(121, 20)
        Me.lstArrowUp.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "←"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "↓"
        '
        'コピー先
        '
        Me.コピー先.Controls.Add(Me.TabPage2)
        Me.コピー先.Controls.Add(Me.TabPage1)
        Me.コピー先.Controls.Add(Me.TabPage3)
        Me.コピー先.Location = New System.Drawing.Point(13, 13)
        Me.コピー先.Name = "コピー先"
        Me.コピー先.SelectedIndex = 0
        Me.コピー先.Size = New System.Drawing.Size(449, 357)
        Me.コピー先.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(18, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(161, 12)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "このアプリに関連付けを行います。"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnBind_ico)
        Me.TabPage3.Controls.Add(Me.btnBind_bmp)
        Me.TabPage3.Controls.Add(Me.btnBind_png)
        Me.TabPage3.Controls.Add(Me.btnBind_gif)
        Me.TabPage3.Controls.Add(Me.btnBind_jpg)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(441, 332)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "関連付け"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnBind_jpg
        '
        Me.btnBind_jpg.Location = New System.Drawing.Point(20, 47)
        Me.btnBind_jpg.Name = "btnBind_jpg"
        Me.btnBind_jpg.Size = New System.Drawing.Size(75, 23)
        Me.btnBind_jpg.TabIndex = 7
        Me.btnBind_jpg.Text = "jpg"
        Me.btnBind_jpg.UseVisualStyleBackColor = True
        '
        'btnBind_gif
        '
        Me.btnBind_gif.Location = New System.Drawing.Point(20, 76)
        Me.btnBind_gif.Name = "btnBind_gif"
        Me.btnBind_gif.Size = New System.Drawing.Size(75, 23)
        Me.btnBind_gif.TabIndex = 7
        Me.btnBind_gif.Text = "gif"
        Me.btnBind_gif.UseVisualStyleBackColor = True
        '
        'btnBind_png
        '
        Me.btnBind_png.Location = New System.Drawing.Point(20, 105)
        Me.btnBind_png.Name = "btnBind_png"
        Me.btnBind_png.Size = New System.Drawing.Size(75, 23)
        Me.btnBind_png.TabIndex = 7
        Me.btnBind_png.Text = "png"
        Me.btnBind_png.UseVisualStyleBackColor = True
        '
        'btnBind_bmp
        '
        Me.btnBind_bmp.Location = New System.Drawing.Point(20, 134)
        Me.btnBind_bmp.Name = "btnBind_bmp"
        Me.btnBind_bmp.Size = New System.Drawing.Size(75, 23)
        Me.btnBind_bmp.TabIndex = 7
        Me.btnBind_bmp.Text = "bmp"
        Me.btnBind_bmp.UseVisualStyleBackColor = True
        '
        'btnBind_ico
        '
        Me.btnBind_ico.Location = New System.Drawing.Point(20, 163)
        Me.btnBind_ico.Name = "btnBind_ico"
        Me.btnBind_ico.Size = New System.Drawing.Size(75, 23)
        Me.btnBind_ico.TabIndex = 7
        Me.btnBind_ico.Text = "ico"
        Me.btnBind_ico.UseVisualStyleBackColor = True
        '
        'DirSetting
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(470, 414)
        Me.Controls.Add(Me.コピー先)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DirSetting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.コピー先.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstWheelClick As System.Windows.Forms.ComboBox
    Friend WithEvents lstRightClick As System.Windows.Forms.ComboBox
    Friend WithEvents lstLeftClick As System.Windows.Forms.ComboBox
    Friend WithEvents lstWheelDown As System.Windows.Forms.ComboBox
    Friend WithEvents lstWheelUp As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lstEsc As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lstMinus As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lstPlus As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lstPageDown As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lstPageUp As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lstBackSpace As System.Windows.Forms.ComboBox
    Friend WithEvents lstSpace As System.Windows.Forms.ComboBox
    Friend WithEvents lstEnter As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lstArrowRight As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lstArrowLeft As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lstArrowDown As System.Windows.Forms.ComboBox
    Friend WithEvents lstArrowUp As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents コピー先 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnBind_ico As System.Windows.Forms.Button
    Friend WithEvents btnBind_bmp As System.Windows.Forms.Button
    Friend WithEvents btnBind_png As System.Windows.Forms.Button
    Friend WithEvents btnBind_gif As System.Windows.Forms.Button
    Friend WithEvents btnBind_jpg As System.Windows.Forms.Button

End Class
