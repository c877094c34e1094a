' Shows two image files side by side, each with its size in KB and its creation and last-write
' times, so the user can compare them. The caller sets both paths through the write-only
' properties and then shows the form, which reads the paths on Load. The caller reads the user's
' choice from the DialogResult that closes the form: OK, Cancel or Retry.
Imports System.IO

Public Class SuperscriptionConfirmation
    Private m_strOldFileName As String = ""
    Private m_strNewFileName As String = ""

    Public WriteOnly Property OldFileName() As String
        Set(ByVal value As String)
            m_strOldFileName = value
        End Set
    End Property


    Public WriteOnly Property NewFileName() As String
        Set(ByVal value As String)
            m_strNewFileName = value
        End Set
    End Property


    ''' <summary>
    ''' Both paths must be set before the form loads. If a file is missing or is not a readable
    ''' image, the load throws before any label is filled.
    ''' </summary>
    Private Sub SuperscriptionConfirmation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oFI As FileInfo
        ' Each file is read whole into memory, which the image keeps for as long as it is painted,
        ' so neither file stays open, even when it is not an image.
        Dim fs As Stream = New MemoryStream(File.ReadAllBytes(m_strOldFileName))
        Me.PictureBoxOld.Image = System.Drawing.Image.FromStream(fs)
        fs = New MemoryStream(File.ReadAllBytes(m_strNewFileName))
        Me.PictureBoxNew.Image = System.Drawing.Image.FromStream(fs)
        fs = Nothing

        Me.LabelFileName.Text = Path.GetFileName(m_strOldFileName)
        oFI = New FileInfo(m_strOldFileName)
        ' The size is the byte length divided by 1024 and rounded to one decimal place, so 1536
        ' bytes shows as 1.5 KB.
        Me.LabelOldSize.Text = String.Format("サイズ：{0} KB", Math.Round(oFI.Length / 1024, 1))
        Me.LabelOldCreatedDate.Text = String.Format("作成日時：{0}", File.GetCreationTime(m_strOldFileName))
        Me.LabelOldUpdatedDate.Text = String.Format("更新日時：{0}", File.GetLastWriteTime(m_strOldFileName))

        oFI = New FileInfo(m_strNewFileName)
        Me.LabelNewSize.Text = String.Format("サイズ：{0} KB", Math.Round(oFI.Length / 1024, 1))
        Me.LabelNewCreatedDate.Text = String.Format("作成日時：{0}", File.GetCreationTime(m_strNewFileName))
        Me.LabelNewUpdatedDate.Text = String.Format("更新日時：{0}", File.GetLastWriteTime(m_strNewFileName))

        oFI = Nothing
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NameChangeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameChangeButton.Click
        ' The name-change choice reaches the caller only as Retry, which sets it apart from OK and
        ' Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

End Class
