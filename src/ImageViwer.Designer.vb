<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageViwer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageViwer))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.最初から再生ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.次のファイルSpaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.前のファイルEscToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.右90度回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.左90度回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.拡大CtrlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.縮小CtrlWheelDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.フルスクリーンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ツールToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.リピート再生ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ランダム再生ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.下層フォルダも検索ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.多重起動禁止ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.コピー先ディレクトリ設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelMsg = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(392, 242)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.編集ToolStripMenuItem, Me.ツールToolStripMenuItem1, Me.設定ToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(392, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くToolStripMenuItem, Me.最初から再生ToolStripMenuItem, Me.次のファイルSpaceToolStripMenuItem, Me.前のファイルEscToolStripMenuItem, Me.ToolStripSeparator1, Me.終了ToolStripMenuItem})
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.ファイルToolStripMenuItem.Text = "ファイル（&F）"
        '
        '開くToolStripMenuItem
        '
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.開くToolStripMenuItem.Text = "開く"
        '
        '最初から再生ToolStripMenuItem
        '
        Me.最初から再生ToolStripMenuItem.Name = "最初から再生ToolStripMenuItem"
        Me.最初から再生ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.最初から再生ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.最初から再生ToolStripMenuItem.Text = "最初から再生"
        '
        '次のファイルSpaceToolStripMenuItem
        '
        Me.次のファイルSpaceToolStripMenuItem.Name = "次のファイルSpaceToolStripMenuItem"
        Me.次のファイルSpaceToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.次のファイルSpaceToolStripMenuItem.Text = "次のファイル"
        '
        '前のファイルEscToolStripMenuItem
        '
        Me.前のファイルEscToolStripMenuItem.Name = "前のファイルEscToolStripMenuItem"
        Me.前のファイルEscToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.前のファイルEscToolStripMenuItem.Text = "前のファイル"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(166, 6)
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.終了ToolStripMenuItem.Text = "終了"
        '
        '編集ToolStripMenuItem
        '
        Me.編集ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.右90度回転ToolStripMenuItem, Me.左90度回転ToolStripMenuItem, Me.ToolStripSeparator2, Me.拡大CtrlToolStripMenuItem, Me.縮小CtrlWheelDownToolStripMenuItem, Me.ToolStripSeparator3, Me.フルスクリーンToolStripMenuItem})
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.編集ToolStripMenuItem.Text = "編集（&E）"
        '
        '右90度回転ToolStripMenuItem
        '
        Me.右90度回転ToolStripMenuItem.Name = "右90度回転ToolStripMenuItem"
        Me.右90度回転ToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.右90度回転ToolStripMenuItem.Text = "右90度回転"
        '
        '左90度回転ToolStripMenuItem
        '
        Me.左90度回転ToolStripMenuItem.Name = "左90度回転ToolStripMenuItem"
        Me.左90度回転ToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.左90度回転ToolStripMenuItem.Text = "左90度回転"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(198, 6)
        '
        '拡大CtrlToolStripMenuItem
        '
        Me.拡大CtrlToolStripMenuItem.Name = "拡大CtrlToolStripMenuItem"
        Me.拡大CtrlToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.拡大CtrlToolStripMenuItem.Text = "拡大（Ctrl + Wheel Up）"
        '
        '縮小CtrlWheelDownToolStripMenuItem
        '
        Me.縮小CtrlWheelDownToolStripMenuItem.Name = "縮小CtrlWheelDownToolStripMenuItem"
        Me.縮小CtrlWheelDownToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.縮小CtrlWheelDownToolStripMenuItem.Text = "縮小（Ctrl + Wheel Down）"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(198, 6)
        '
        'フルスクリーンToolStripMenuItem
        '
        Me.フルスクリーンToolStripMenuItem.Name = "フルスクリーンToolStripMenuItem"
        Me.フルスクリーンToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.フルスクリーンToolStripMenuItem.Text = "フルスクリーン（Alt+Enter）"
        '
        'ツールToolStripMenuItem1
        '
        Me.ツールToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.リピート再生ToolStripMenuItem, Me.ランダム再生ToolStripMenuItem, Me.下層フォルダも検索ToolStripMenuItem})
        Me.ツールToolStripMenuItem1.Name = "ツールToolStripMenuItem1"
        Me.ツールToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ツールToolStripMenuItem1.Size = New System.Drawing.Size(65, 20)
        Me.ツールToolStripMenuItem1.Text = "ツール（&T）"
        '
        'リピート再生ToolStripMenuItem
        '
        Me.リピート再生ToolStripMenuItem.CheckOnClick = True
        Me.リピート再生ToolStripMenuItem.Name = "リピート再生ToolStripMenuItem"
        Me.リピート再生ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.リピート再生ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.リピート再生ToolStripMenuItem.Text = "リピート再生"
        '
        'ランダム再生ToolStripMenuItem
        '
        Me.ランダム再生ToolStripMenuItem.CheckOnClick = True
        Me.ランダム再生ToolStripMenuItem.Name = "ランダム再生ToolStripMenuItem"
        Me.ランダム再生ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ランダム再生ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ランダム再生ToolStripMenuItem.Text = "ランダム再生"
        '
        '下層フォルダも検索ToolStripMenuItem
        '
        Me.下層フォルダも検索ToolStripMenuItem.CheckOnClick = True
        Me.下層フォルダも検索ToolStripMenuItem.Name = "下層フォルダも検索ToolStripMenuItem"
        Me.下層フォルダも検索ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.下層フォルダも検索ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.下層フォルダも検索ToolStripMenuItem.Text = "下層フォルダも検索"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.多重起動禁止ToolStripMenuItem, Me.コピー先ディレクトリ設定ToolStripMenuItem})
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.設定ToolStripMenuItem.Text = "設定（&S）"
        '
        '多重起動禁止ToolStripMenuItem
        '
        Me.多重起動禁止ToolStripMenuItem.CheckOnClick = True
        Me.多重起動禁止ToolStripMenuItem.Name = "多重起動禁止ToolStripMenuItem"
        Me.多重起動禁止ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.多重起動禁止ToolStripMenuItem.Text = "多重起動禁止"
        Me.多重起動禁止ToolStripMenuItem.Visible = False
        '
        'コピー先ディレクトリ設定ToolStripMenuItem
        '
        Me.コピー先ディレクトリ設定ToolStripMenuItem.Name = "コピー先ディレクトリ設定ToolStripMenuItem"
        Me.コピー先ディレクトリ設定ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.コピー先ディレクトリ設定ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.コピー先ディレクトリ設定ToolStripMenuItem.Text = "オプション"
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報ToolStripMenuItem})
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ（&H）"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'LabelMsg
        '
        Me.LabelMsg.AutoSize = True
        Me.LabelMsg.BackColor = System.Drawing.Color.Transparent
        Me.LabelMsg.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMsg.ForeColor = System.Drawing.Color.LawnGreen
        Me.LabelMsg.Location = New System.Drawing.Point(-5, 24)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(210, 27)
        Me.LabelMsg.TabIndex = 2
        Me.LabelMsg.Text = "copy succeeded"
        Me.LabelMsg.Visible = False
        '
        'ImageViwer
        '
        Me.AccessibleName = ""
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(392, 266)
        Me.Controls.Add(Me.LabelMsg)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImageViwer"
        Me.Text = "ブリブリビューワー"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 次のファイルSpaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 前のファイルEscToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右90度回転ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左90度回転ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フルスクリーンToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最初から再生ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ツールToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ランダム再生ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents リピート再生ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 下層フォルダも検索ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 拡大CtrlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 縮小CtrlWheelDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピー先ディレクトリ設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents 多重起動禁止ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
