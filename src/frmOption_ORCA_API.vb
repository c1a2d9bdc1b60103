''' <summary>
''' Edits the ORCA API connection settings held in shared variables: on load it copies host, port,
''' user, password, polling interval and certificate file and password into the text boxes, and on
''' save it copies them back, then calls Put_Sys_ORCAAPI and Put_Sys_ORCAAPI_Cloud in that order.
''' </summary>
Public Class frmOption_ORCA_API
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' 閉じる
        Me.Close()

    End Sub

    Private Sub cmdSansyo_Click(sender As Object, e As EventArgs) Handles cmdSansyo.Click

        ' 参照を押されたとき

        Dim strFName As String = ""
        strFName = basNetKyoutu7.Get_FileName("", basNetKyoutu7.Get_AppPath2(), "証明書ファイル(*.p12)|*.p12|すべてのファイル(*.*)|*.*", "証明書ファイル")

        ' An empty return leaves the current certificate path unchanged.
        If strFName.Length > 0 Then
            txtP12FileName.Text = strFName
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' Invalid input returns without saving or closing the form. For example, "30" passes, but
        ' "1.5" passes IsNumeric and then fails Integer.TryParse.
        If Not IsNumeric(txtInterval.Text) Then
            Exit Sub
        End If

        Dim intInterval As Integer
        If Not Integer.TryParse(txtInterval.Text, intInterval) Then
            Exit Sub
        End If

        ' 保存
        strORCA_HOST = txtHostName.Text
        strORCA_PORT = txtPortNumber.Text
        strORCA_USER = txtUserName.Text
        strORCA_PASSWD = txtPassword.Text

        intORCA_API_Interval = intInterval

        ' 更新
        Dim intRtn As Integer = Put_Sys_ORCAAPI()

        ' クラウド関連
        strP12FileName = txtP12FileName.Text
        strP12Password = txtP12Password.Text

        ' This call runs whatever Put_Sys_ORCAAPI returned, and the form closes either way.
        intRtn = Put_Sys_ORCAAPI_Cloud()


        Me.Close()
    End Sub

    Private Sub frmOption_ORCA_API_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = frmMain.Icon

        txtHostName.Text = strORCA_HOST
        txtPortNumber.Text = strORCA_PORT
        txtUserName.Text = strORCA_USER
        txtPassword.Text = strORCA_PASSWD
        txtInterval.Text = intORCA_API_Interval.ToString()

        ' クラウド関連
        txtP12FileName.Text = strP12FileName
        txtP12Password.Text = strP12Password

    End Sub
End Class
