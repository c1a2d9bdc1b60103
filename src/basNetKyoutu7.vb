Imports System.IO
Imports System.Text

''' <summary>
''' 共通関数：実行ファイルの場所、INIファイルの読み書き、和暦、年齢、ログ、ファイルダイアログ、プリンタ名など
''' </summary>
Module basNetKyoutu7

    ''' <summary>
    ''' These values are shared module-wide, and within this module only strUpdateURL is read, by
    ''' Auto_Update7.
    ''' </summary>
    Public intFreeDay As Integer = 0          '試用期間日数
    Public strProductID1 As String = ""       '仮パスワードで使うプロダクトID1文字目
    Public strProductID2 As String = ""       '仮パスワードで使うプロダクトID2文字目
    Public intPassHoushiki As Integer = 0     'パスワード方式
    Public strMemberHP As String = ""         '会員用ホームページ
    Public strUpdateURL As String = ""        'バージョンアップ情報のページ
    Public intUserComplet As Integer = -1     '-1:終了 0:試用 1:登録済み

    '実行ファイルのあるフォルダ
    Public Function Get_AppPath2() As String
        Return System.Windows.Forms.Application.StartupPath
    End Function

    '実行ファイル名（拡張子なし）
    Public Function Get_AppExeName2() As String
        Return Path.GetFileNameWithoutExtension(System.Windows.Forms.Application.ExecutablePath)
    End Function

    'コマンドライン引数
    Public Function Get_CommandLine() As String
        ' Skip(1) drops the executable path, and the rest are joined by single spaces without
        ' their quotes, so an argument given as "a b" returns as a b.
        Return String.Join(" ", Environment.GetCommandLineArgs().Skip(1))
    End Function

    'INIファイルの行を読む（ファイルが無ければ空）
    Private Function Read_IniLines(ByVal strFile As String) As List(Of String)
        ' A missing file gives an empty list, so searches return -1 and a write creates the file.
        If File.Exists(strFile) Then Return File.ReadAllLines(strFile, Encoding.UTF8).ToList()
        Return New List(Of String)
    End Function

    'INIファイルの [セクション] 行、キー行、セクション最後の行の位置を探す（無ければ -1）
    Private Sub Find_IniKey(ByVal lines As List(Of String), ByVal strSection As String, ByVal strKey As String, ByRef intSection As Integer, ByRef intKey As Integer, Optional ByRef intLast As Integer = -1)
        ' Only the first header matching strSection, ignoring case, counts, and the next header
        ' ends the search; intLast tracks the section's last non-blank line. For [A], x=1, blank,
        ' [B] and key y, the result is section 0, key -1, last 1.
        Dim strLine As String
        intSection = -1
        intKey = -1
        intLast = -1
        For i As Integer = 0 To lines.Count - 1
            strLine = lines(i).Trim
            If strLine.StartsWith("[") AndAlso strLine.EndsWith("]") Then
                If intSection >= 0 Then Exit For
                If String.Compare(strLine.Substring(1, strLine.Length - 2).Trim, strSection, True) = 0 Then intSection = i
            ElseIf intSection >= 0 AndAlso strLine.Length > 0 Then
                intLast = i
                ' The key is the text before the first =, trimmed and compared ignoring case.
                If strLine.Contains("=") AndAlso String.Compare(strLine.Substring(0, strLine.IndexOf("=")).Trim, strKey, True) = 0 Then
                    intKey = i
                    Exit For
                End If
            End If
        Next
    End Sub

    'INIファイルの値を読む（ファイル・セクション・キーが無ければ既定値）。コピーした文字数を返す
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
                                            ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = Read_IniLines(lpFileName)
        Dim intSection, intKey As Integer
        Dim strValue As String = lpDefault

        Find_IniKey(lines, lpAppName, lpKeyName, intSection, intKey)
        ' The value is everything after the first =, trimmed, so k = a=b gives a=b.
        If intKey >= 0 Then strValue = lines(intKey).Substring(lines(intKey).IndexOf("=") + 1).Trim
        ' One character of nSize is held back: with nSize 4, abcdef becomes abc and 3 is returned.
        If strValue.Length > nSize - 1 Then strValue = strValue.Substring(0, nSize - 1)

        lpReturnedString.Clear()
        lpReturnedString.Append(strValue)
        Return strValue.Length
    End Function

    'INIファイルに値を書く（ファイル・セクション・キーが無ければ作る）。成功で 0 以外を返す
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = Read_IniLines(lpFileName)
        Dim intSection, intKey, intLast As Integer
        Dim strLine As String = lpKeyName & "=" & lpString

        Try
            Find_IniKey(lines, lpAppName, lpKeyName, intSection, intKey, intLast)
            If intKey >= 0 Then
                ' The matching line is replaced whole, so any spacing or trailing text it had is
                ' lost.
                lines(intKey) = strLine
            ElseIf intSection >= 0 Then
                ' The new key goes after the section's last non-blank line, or under the header of
                ' an empty section; for [A], x=1, blank, [B] it lands at index 2.
                lines.Insert(Math.Max(intSection, intLast) + 1, strLine)
            Else
                lines.Add("[" & lpAppName & "]")
                lines.Add(strLine)
            End If
            ' The whole file is rewritten as UTF-8 without a byte order mark.
            File.WriteAllLines(lpFileName, lines, New UTF8Encoding(False))
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    '和暦に変換（intType 3：元号の頭文字＋年2桁/月/日　例 R06/03/15）
    Public Function Convert_Date_Wareki(ByVal dtDate As Date, ByVal intType As Integer) As String
        ' Eras are listed newest first, so the first start date the date has reached picks the
        ' era.
        Dim strGengo() As String = {"R", "H", "S", "T", "M"}
        Dim dtStart() As Date = {#5/1/2019#, #1/8/1989#, #12/25/1926#, #7/30/1912#, #9/8/1868#}

        For i As Integer = 0 To dtStart.Length - 1
            If dtDate >= dtStart(i) OrElse i = dtStart.Length - 1 Then
                ' The era year is the year minus the start year plus one, in two digits:
                ' 2024-03-15 gives R06/03/15, and 2019-04-30 gives H31/04/30.
                Return strGengo(i) & (dtDate.Year - dtStart(i).Year + 1).ToString("00") & dtDate.ToString("/MM/dd", Globalization.CultureInfo.InvariantCulture)
            End If
        Next
        Return ""
    End Function

    '満年齢
    Public Function Age(ByVal dtBirth As Date, ByVal dtToday As Date) As Integer
        Dim intAge As Integer = dtToday.Year - dtBirth.Year
        ' A year is taken off before the birthday: someone born 2000-03-15 is 23 on 2024-03-14 and
        ' 24 on 2024-03-15, and a 29 February birth counts from 1 March in non-leap years.
        If dtToday.Month < dtBirth.Month OrElse (dtToday.Month = dtBirth.Month AndAlso dtToday.Day < dtBirth.Day) Then intAge -= 1
        Return intAge
    End Function

    '実行ファイルの横のログファイルに日時付きで追記する
    Public Function Write_LogData(ByVal strTitle As String, ByVal strData As String) As Integer
        Try
            ' Write errors are swallowed and 0 is always returned, so logging never interrupts the
            ' caller; the / in the timestamp follows the current culture's separator.
            File.AppendAllText(Path.Combine(Get_AppPath2(), Get_AppExeName2() & ".log"),
                               Now.ToString("yyyy/MM/dd HH:mm:ss") & " " & strTitle & vbTab & strData & Environment.NewLine, Encoding.UTF8)
        Catch ex As Exception
        End Try
        Return 0
    End Function

    Public Function Log_Write(ByVal strTitle As String, ByVal strMessage As String) As Integer
        Return Write_LogData(strTitle, strMessage)
    End Function

    Public Function ReadFileAsBytes(ByVal strPath As String) As Byte()
        Return File.ReadAllBytes(strPath)
    End Function

    'ファイルを開くダイアログ（キャンセルは ""）
    Public Function Get_FileName(ByVal strName As String, ByVal strFolder As String, ByVal strFilter As String, ByVal strTitle As String) As String
        Using dlg As New OpenFileDialog
            Return Show_FileDialog(dlg, strName, strFolder, strFilter, strTitle)
        End Using
    End Function

    'ファイルを保存するダイアログ（キャンセルは ""）
    Public Function Save_FileName(ByVal strName As String, ByVal strFolder As String, ByVal strFilter As String, ByVal strTitle As String) As String
        Using dlg As New SaveFileDialog
            Return Show_FileDialog(dlg, strName, strFolder, strFilter, strTitle)
        End Using
    End Function

    ''' <summary>
    ''' Both dialogs share this setup; the caller's Using disposes the dialog after the path is
    ''' returned, and a cancelled dialog gives an empty string.
    ''' </summary>
    Private Function Show_FileDialog(ByVal dlg As FileDialog, ByVal strName As String, ByVal strFolder As String, ByVal strFilter As String, ByVal strTitle As String) As String
        dlg.FileName = strName
        dlg.InitialDirectory = strFolder
        dlg.Filter = strFilter
        dlg.Title = strTitle
        If dlg.ShowDialog() = DialogResult.OK Then Return dlg.FileName
        Return ""
    End Function

    '曜日の英字3文字（例 Mon）
    Public Function Get_Yobi_Alph(ByVal dtDate As Date) As String
        ' InvariantCulture keeps the abbreviation in English whatever the machine culture.
        Return dtDate.ToString("ddd", Globalization.CultureInfo.InvariantCulture)
    End Function

    'ファイルのコピー（上書き）。成功で 0
    Public Function File_Copy(ByVal strSource As String, ByVal strDest As String) As Integer
        ' An existing destination is overwritten, and here 0 means success, unlike
        ' WritePrivateProfileString.
        Try
            File.Copy(strSource, strDest, True)
            Return 0
        Catch ex As Exception
            Return 1
        End Try
    End Function

    'バージョンアップ情報のページを既定のブラウザで開く
    Public Function Auto_Update7(ByVal intMode As Integer) As Integer
        ' Opens strUpdateURL, which must be set beforehand; on failure it shows a warning with the
        ' address and the error, then returns 1.
        Try
            System.Diagnostics.Process.Start(strUpdateURL)
            Return 0
        Catch ex As Exception
            MessageBox.Show("バージョンアップ情報のページを開けませんでした。" & vbCrLf & strUpdateURL & vbCrLf & ex.Message, "バージョンアップ情報検索", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 1
        End Try
    End Function

    Public Function Get_Value2CheckBox(ByVal chk As CheckBox) As String
        If chk.Checked Then Return "1"
        Return "0"
    End Function

    'インストールされているプリンタ名をコンボに追加する
    Public Function Add_PrinterName2WAKOComb(ByVal cmb As WakoComboBox7.WakoComboBox7) As Integer
        ' The list is not cleared first, so a second call adds every printer again; printers added
        ' before an exception stay, and -1 is returned.
        Try
            For Each strPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cmb.Items.Add(strPrinter)
            Next
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

End Module
