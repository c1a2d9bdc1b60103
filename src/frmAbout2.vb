Public Class frmAbout2

    Private Sub frmAbout2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        Me.Text = My.Application.Info.Title & " のバージョン情報"
        lbTitle.Text = My.Application.Info.Title
        lbVersion.Text = "バージョン " & My.Application.Info.Version.ToString
        lbCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
