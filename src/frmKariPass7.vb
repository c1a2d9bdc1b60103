''' <summary>
''' Asks the user to register or to use the trial. On load it counts the trial days left from a
''' first-run date kept in an ini file named after the executable, shows the count, and enables the
''' trial button only while days remain. The choice is left in the shared intUserComplet for the
''' caller to read after the form closes: 1 once Check_KariPassword accepts the typed password, 0
''' for the trial, and -1 for end or any other close.
''' </summary>
Public Class frmKariPass7

    Private Const conSection As String = "Trial"
    Private Const conKey As String = "StartDay"

    ''' <summary>
    ''' 試用期間の残り日数：開始日当日は intFreeDay 日、最終日は 1 日、その翌日からは 0 以下
    ''' </summary>
    Private Shared Function Get_NokoriDay(ByVal dtStart As Date, ByVal dtToday As Date) As Integer
        ' Min caps the result when today falls before the start day. With intFreeDay at 30 and
        ' today five days earlier, 30 - (-5) = 35 becomes 30.
        Return Math.Min(intFreeDay, intFreeDay - (dtToday.Date - dtStart.Date).Days)
    End Function

    '初回起動日（設定ファイルに無ければ今日を記録する）
    Private Function Get_StartDay() As Date
        Dim strIniFile As String = Get_AppPath2() & "\" & Get_AppExeName2() & ".ini"
        Dim sb As New System.Text.StringBuilder(256)
        Dim dtStart As Date

        GetPrivateProfileString(conSection, conKey, "", sb, sb.Capacity, strIniFile)
        ' An empty or malformed entry fails the exact parse. Today is then written back in the
        ' same invariant format and becomes the start day.
        If Not Date.TryParseExact(sb.ToString, "yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dtStart) Then
            dtStart = Date.Today
            WritePrivateProfileString(conSection, conKey, dtStart.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture), strIniFile)
        End If
        Return dtStart
    End Function

    Private Sub frmKariPass7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim intNokori As Integer = Get_NokoriDay(Get_StartDay(), Date.Today)

        intUserComplet = -1
        If intNokori > 0 Then
            lbNokori.Text = "試用期間（" & intFreeDay.ToString & "日）の残りは " & intNokori.ToString & " 日です。"
        Else
            lbNokori.Text = "試用期間（" & intFreeDay.ToString & "日）が終了しました。"
        End If
        cmdTrial.Enabled = intNokori > 0
        lbMemberHP.Text = "パスワードは会員ページで取得してください。" & vbCrLf & strMemberHP
    End Sub

    Private Sub cmdRegist_Click(sender As Object, e As EventArgs) Handles cmdRegist.Click
        If Check_KariPassword(txtPassword.Text, strProductID1, strProductID2, intPassHoushiki) Then
            intUserComplet = 1
            Me.Close()
        Else
            MessageBox.Show("パスワードが正しくありません。", "登録", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub cmdTrial_Click(sender As Object, e As EventArgs) Handles cmdTrial.Click
        intUserComplet = 0
        Me.Close()
    End Sub

    Private Sub cmdEnd_Click(sender As Object, e As EventArgs) Handles cmdEnd.Click
        intUserComplet = -1
        Me.Close()
    End Sub

End Class
