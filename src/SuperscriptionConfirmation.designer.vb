<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuperscriptionConfirmation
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.NameChangeButton = New System.Windows.Forms.Button
        Me.PictureBoxOld = New System.Windows.Forms.PictureBox
        Me.PictureBoxNew = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelOldSize = New System.Windows.Forms.Label
        Me.LabelNewSize = New System.Windows.Forms.Label
        Me.LabelOldCreatedDate = New System.Windows.Forms.Label
        Me.LabelNewCreatedDate = New System.Windows.Forms.Label
        Me.LabelOldUpdatedDate = New System.Windows.Forms.Label
        Me.LabelNewUpdatedDate = New System.Windows.Forms.Label
        Me.LabelOld = New System.Windows.Forms.Label
        Me.LabelNew = New System.Windows.Forms.Label
        Me.LabelFileName = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBoxOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.24887!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.75113!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.NameChangeButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(132, 290)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(300, 37)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 7)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(94, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "上書き保存"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(225, 7)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "キャンセル"
        '
        'NameChangeButton
        '
        Me.NameChangeButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NameChangeButton.Location = New System.Drawing.Point(103, 7)
        Me.NameChangeButton.Name = "NameChangeButton"
        Me.NameChangeButton.Size = New System.Drawing.Size(114, 23)
        Me.NameChangeButton.TabIndex = 1
        Me.NameChangeButton.Text = "名前をつけて保存"
        Me.NameChangeButton.UseVisualStyleBackColor = True
        '
        'PictureBoxOld
        '
        Me.PictureBoxOld.BackColor = System.Drawing.Color.Black
        Me.PictureBoxOld.Location = New System.Drawing.Point(10, 57)
        Me.PictureBoxOld.Name = "PictureBoxOld"
        Me.PictureBoxOld.Size = New System.Drawing.Size(200, 150)
        Me.PictureBoxOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxOld.TabIndex = 1
        Me.PictureBoxOld.TabStop = False
        '
        'PictureBoxNew
        '
        Me.PictureBoxNew.BackColor = System.Drawing.Color.Black
        Me.PictureBoxNew.Location = New System.Drawing.Point(230, 57)
        Me.PictureBoxNew.Name = "PictureBoxNew"
        Me.PictureBoxNew.Size = New System.Drawing.Size(200, 150)
        Me.PictureBoxNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxNew.TabIndex = 2
        Me.PictureBoxNew.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "同名のファイルが存在します。上書きしますか？"
        '
        'LabelOldSize
        '
        Me.LabelOldSize.AutoSize = True
        Me.LabelOldSize.Location = New System.Drawing.Point(10, 235)
        Me.LabelOldSize.Name = "LabelOldSize"
        Me.LabelOldSize.Size = New System.Drawing.Size(34, 12)
        Me.LabelOldSize.TabIndex = 4
        Me.LabelOldSize.Text = "サイズ"
        '
        'LabelNewSize
        '
        Me.LabelNewSize.AutoSize = True
        Me.LabelNewSize.Location = New System.Drawing.Point(230, 235)
        Me.LabelNewSize.Name = "LabelNewSize"
        Me.LabelNewSize.Size = New System.Drawing.Size(34, 12)
        Me.LabelNewSize.TabIndex = 5
        Me.LabelNewSize.Text = "サイズ"
        '
        'LabelOldCreatedDate
        '
        Me.LabelOldCreatedDate.AutoSize = True
        Me.LabelOldCreatedDate.Location = New System.Drawing.Point(10, 255)
        Me.LabelOldCreatedDate.Name = "LabelOldCreatedDate"
        Me.LabelOldCreatedDate.Size = New System.Drawing.Size(53, 12)
        Me.LabelOldCreatedDate.TabIndex = 6
        Me.LabelOldCreatedDate.Text = "作成日時"
        '
        'LabelNewCreatedDate
        '
        Me.LabelNewCreatedDate.AutoSize = True
        Me.LabelNewCreatedDate.Location = New System.Drawing.Point(230, 255)
        Me.LabelNewCreatedDate.Name = "LabelNewCreatedDate"
        Me.LabelNewCreatedDate.Size = New System.Drawing.Size(53, 12)
        Me.LabelNewCreatedDate.TabIndex = 7
        Me.LabelNewCreatedDate.Text = "作成日時"
        '
        'LabelOldUpdatedDate
        '
        Me.LabelOldUpdatedDate.AutoSize = True
        Me.LabelOldUpdatedDate.Location = New System.Drawing.Point(10, 275)
        Me.LabelOldUpdatedDate.Name = "LabelOldUpdatedDate"
        Me.LabelOldUpdatedDate.Size = New System.Drawing.Size(53, 12)
        Me.LabelOldUpdatedDate.TabIndex = 8
        Me.LabelOldUpdatedDate.Text = "更新日時"
        '
        'LabelNewUpdatedDate
        '
        Me.LabelNewUpdatedDate.AutoSize = True
        Me.LabelNewUpdatedDate.Location = New System.Drawing.Point(230, 275)
        Me.LabelNewUpdatedDate.Name = "LabelNewUpdatedDate"
        Me.LabelNewUpdatedDate.Size = New System.Drawing.Size(53, 12)
        Me.LabelNewUpdatedDate.TabIndex = 9
        Me.LabelNewUpdatedDate.Text = "更新日時"
        '
        'LabelOld
        '
        Me.LabelOld.AutoSize = True
        Me.LabelOld.Location = New System.Drawing.Point(10, 215)
        Me.LabelOld.Name = "LabelOld"
        Me.LabelOld.Size = New System.Drawing.Size(29, 12)
        Me.LabelOld.TabIndex = 12
        Me.LabelOld.Text = "現在"
        '
        'LabelNew
        '
        Me.LabelNew.AutoSize = True
        Me.LabelNew.Location = New System.Drawing.Point(230, 215)
        Me.LabelNew.Name = "LabelNew"
        Me.LabelNew.Size = New System.Drawing.Size(38, 12)
        Me.LabelNew.TabIndex = 13
        Me.LabelNew.Text = "上書き"
        '
        'LabelFileName
        '
        Me.LabelFileName.AutoSize = True
        Me.LabelFileName.Location = New System.Drawing.Point(13, 32)
        Me.LabelFileName.Name = "LabelFileName"
        Me.LabelFileName.Size = New System.Drawing.Size(51, 12)
        Me.LabelFileName.TabIndex = 14
        Me.LabelFileName.Text = "ファイル名"
        '
        'SuperscriptionConfirmation
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 338)
        Me.Controls.Add(Me.LabelFileName)
        Me.Controls.Add(Me.LabelNew)
        Me.Controls.Add(Me.LabelOld)
        Me.Controls.Add(Me.LabelNewUpdatedDate)
        Me.Controls.Add(Me.LabelOldUpdatedDate)
        Me.Controls.Add(Me.LabelNewCreatedDate)
        Me.Controls.Add(Me.LabelOldCreatedDate)
        Me.Controls.Add(Me.LabelNewSize)
        Me.Controls.Add(Me.LabelOldSize)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxNew)
        Me.Controls.Add(Me.PictureBoxOld)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SuperscriptionConfirmation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "上書き確認"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBoxOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBoxOld As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxNew As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelOldSize As System.Windows.Forms.Label
    Friend WithEvents LabelNewSize As System.Windows.Forms.Label
    Friend WithEvents LabelOldCreatedDate As System.Windows.Forms.Label
    Friend WithEvents LabelNewCreatedDate As System.Windows.Forms.Label
    Friend WithEvents LabelOldUpdatedDate As System.Windows.Forms.Label
    Friend WithEvents LabelNewUpdatedDate As System.Windows.Forms.Label
    Friend WithEvents LabelOld As System.Windows.Forms.Label
    Friend WithEvents LabelNew As System.Windows.Forms.Label
    Friend WithEvents LabelFileName As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents NameChangeButton As System.Windows.Forms.Button

End Class
