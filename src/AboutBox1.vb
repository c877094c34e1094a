''' <summary>
''' Version dialog. It shows the program's title and version and closes with OK.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("{0} のバージョン情報", My.Application.Info.Title)
        Me.LabelProductName.Text = My.Application.Info.Title
        Me.LabelVersion.Text = String.Format("バージョン {0}", My.Application.Info.Version.ToString)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
