' Backs the data-entry form with double-click pickers for free-text fields, a routine that stores
' the current patient's header record, and a pre-save consistency check. Each picker handler talks
' to frmInputSearch only through two shared variables. It writes a search category into
' strSearchInputData_sql, clears strResultInputData, shows the dialog modally, then copies any
' non-empty result into its text box. Add_Data turns the strNow* patient values into one INSERT
' for 発行情報. Check_Data rejects malformed date text and makes each "none" checkbox agree with its
' detail controls before the form's data is used.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every picker handler below follows the same four steps and differs only in the category key
    ''' and the target text box. A maintainer adding a picker should copy this shape exactly: set
    ''' the key, clear the result, show the dialog modally, apply only a non-empty result.
    ''' </summary>
    Private Sub txtServiceOther2_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceOther2.DoubleClick
        ' The category key must be set before ShowDialog, because the dialog runs synchronously
        ' and this shared value is all the handler passes to it.
        strSearchInputData_sql = "障害福祉その他"
        ' Clearing first means a dialog that closes without supplying a value leaves the length
        ' check below false. A value left over from an earlier pick can then never leak into this
        ' box.
        strResultInputData = ""

        ' ShowDialog blocks until the dialog closes, so the result variable is final by the time
        ' the check below runs.
        Dim wf As New frmInputSearch
        ' Keeping the modal child out of the taskbar leaves only the owner form visible there
        ' while the dialog is open.
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' released explicitly here once its result has been taken.
        wf.Dispose()

        ' An empty result leaves the existing text untouched. A non-empty one replaces the whole
        ' text rather than appending to it.
        If strResultInputData.Length > 0 Then
            txtServiceOther2.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' Same picker flow as above, using the 障害福祉精神症状 category and writing into txtServiceSeishin.
    ''' </summary>
    Private Sub txtServiceSeishin_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceSeishin.DoubleClick
        strSearchInputData_sql = "障害福祉精神症状"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceSeishin.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' Same picker flow, using the 障害福祉摂食 category for txtServiceSessyoku.
    ''' </summary>
    Private Sub txtServiceSessyoku_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceSessyoku.DoubleClick
        strSearchInputData_sql = "障害福祉摂食"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceSessyoku.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' Same picker flow, using the サービス対処方針 category for txtServiceTaisyo.
    ''' </summary>
    Private Sub txtServiceTaisyo_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceTaisyo.DoubleClick
        strSearchInputData_sql = "サービス対処方針"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceTaisyo.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' Same picker flow, using the 精神神経その他内容 category for txtShinkeiOther.
    ''' </summary>
    Private Sub txtShinkeiOther_DoubleClick(sender As Object, e As EventArgs) Handles txtShinkeiOther.DoubleClick
        strSearchInputData_sql = "精神神経その他内容"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtShinkeiOther.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' Same picker flow, using the 四肢欠損部位 category for txtShishiBui. Check_Data later compares this
    ''' box against chkShishi, so a pick here can trigger that prompt.
    ''' </summary>
    Private Sub txtShishiBui_DoubleClick(sender As Object, e As EventArgs) Handles txtShishiBui.DoubleClick
        strSearchInputData_sql = "四肢欠損部位"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtShishiBui.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' Same picker flow, using the その他特記すべき事項 category for txtTokki.
    ''' </summary>
    Private Sub txtTokki_DoubleClick(sender As Object, e As EventArgs) Handles txtTokki.DoubleClick
        strSearchInputData_sql = "その他特記すべき事項"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtTokki.Text = strResultInputData
        End If
    End Sub

    ''' <summary>
    ''' The category key here is 障害の直接の原因, even though the target box is txtToyaku. A change to
    ''' either side must keep that pairing as it stands.
    ''' </summary>
    Private Sub txtToyaku_DoubleClick(sender As Object, e As EventArgs) Handles txtToyaku.DoubleClick
        strSearchInputData_sql = "障害の直接の原因"
        strResultInputData = ""

        Dim wf As New frmInputSearch
        wf.ShowInTaskbar = False
        wf.ShowDialog(Me)
        wf.Dispose()

        If strResultInputData.Length > 0 Then
            txtToyaku.Text = strResultInputData
        End If
    End Sub

    '------------------------------------------------------------------------------------
    '   機能：データ追加処理
    '   戻値：0=正常,不正=異常
    '------------------------------------------------------------------------------------
    Private Function Add_Data() As Integer

        ' ret receives the execution call's return value, but only an exception changes what
        ' Add_Data returns.
        Dim ret As Integer
        Dim strSQL As String

        Dim strKanjyaBirthday As String
        Dim strInputDay As String

        ' Indices 1 to 3 hold ready-to-splice SQL fragments for zip, address and phone. Each
        ' fragment is either the bare keyword NULL or a quoted, quote-escaped literal.
        Dim strDataList(3) As String

        ' Holds the patient code after it has been normalised through Integer.Parse.
        Dim strOrcaPtID As String

        Try

            '------------------------------------
            '   データの確認
            '------------------------------------
            strNowInputDay = txtInputDay.Value.ToString("yyyy/MM/dd")  '記入日

            ' Before this, strNowInputDay has been refreshed from the date picker as a side
            ' effect, so other code reading it sees the value saved here. The birthday string is
            ' reparsed and reformatted so that both dates reach the SQL in the same yyyy/MM/dd
            ' shape. Text that Date.Parse cannot read throws, and the Catch turns that into -1
            ' before any SQL runs.
            strKanjyaBirthday = Date.Parse(strNowKanjyaBirthday).ToString("yyyy/MM/dd")
            ' The record's entry date is taken from the shared value just refreshed from the
            ' picker.
            strInputDay = strNowInputDay


            ' Round-tripping through Integer drops leading zeros, so a code of "00123" is stored
            ' as "123". A non-numeric code, or one beyond Integer range, throws and makes the
            ' method return -1.
            strOrcaPtID = Integer.Parse(strNowkanjyaCode).ToString

            ' An empty zip code becomes the unquoted keyword NULL, so the column gets a database
            ' null rather than an empty string. Address and phone below follow the same rule.
            If strNowKanjyaZip.Length = 0 Then
                strDataList(1) = "NULL"
            Else
                ' Each single quote is doubled so the text stays one SQL string literal. For
                ' example, a'b becomes 'a''b' in the statement.
                strDataList(1) = "'" & Replace(strNowKanjyaZip, "'", "''") & "'"
            End If
            If strNowKanjyaAddress.Length = 0 Then
                strDataList(2) = "NULL"
            Else
                strDataList(2) = "'" & Replace(strNowKanjyaAddress, "'", "''") & "'"
            End If
            If strNowKanjyaTel.Length = 0 Then
                strDataList(3) = "NULL"
            Else
                strDataList(3) = "'" & Replace(strNowKanjyaTel, "'", "''") & "'"
            End If

            ' Columns and values must stay in the same order. Text values are single-quoted with
            ' quotes doubled. The two dates are wrapped in # as Access date literals. The three
            ' optional fields are spliced in as prepared, with no extra quoting. The patient code
            ' is written as quoted text even though it was parsed as a number.
            strSQL = "INSERT into 発行情報(患者番号,氏名,性別,生年月日,記入日,カナ氏名,郵便番号,住所,電話番号)" & _
                     " values(" & _
                        "'" & strOrcaPtID & "'," & _
                        "'" & Replace(strNowkanjyaName, "'", "''") & "'," & _
                        "'" & Replace(strNowKanjyaSex, "'", "''") & "'," & _
                        "#" & strKanjyaBirthday & "#," & _
                        "#" & strInputDay & "#," & _
                        "'" & Replace(strNowKanjyaKana, "'", "''") & "'," & _
                        strDataList(1) & "," & _
                        strDataList(2) & "," & _
                        strDataList(3) & ")"

            ' Runs the finished statement through the shared OleDB helper. Any exception it raises
            ' is handled by the Catch below.
            ret = basAdodotnet_Access.Execute_Query_OleDB(strSQL, 0)
            ' Reaching this line means no exception was thrown while building or executing the
            ' statement.
            Return 0

        Catch ex As Exception
            ' Any failure collapses to -1, including date or code parsing, quote handling and
            ' execution. The caller gets no detail about which step failed.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Runs in two phases. It first resolves conflicts between "none" checkboxes and their detail
    ''' controls, asking the user each time. It then checks date-like text boxes, returning -1 at
    ''' the first malformed one after showing a warning. No path returns a value explicitly on
    ''' success, so the end of the function, including after an exception caught here, yields
    ''' Integer's default of 0. The prompts change control state directly, so the form can be
    ''' altered even when -1 is returned later.
    ''' </summary>
    Private Function Check_Data() As Integer
        Try

            ' This reconciliation runs before the date checks. The user's answer is therefore
            ' already applied to the form even if a later date check fails and the method returns
            ' -1.
            If chkTakaNashi.Checked = True Then
                If chkNaika.Checked = True OrElse _
                    chkSeishin.Checked = True OrElse _
                    chkGeka.Checked = True OrElse _
                    chkSeikei.Checked = True OrElse _
                    chkNoushinkei.Checked = True OrElse _
                    chkHifuka.Checked = True OrElse _
                    chkHinyo.Checked = True OrElse _
                    chkFujin.Checked = True OrElse _
                    chkGanka.Checked = True OrElse _
                    chkJibika.Checked = True OrElse _
                    chkRiha.Checked = True OrElse _
                    chkShika.Checked = True OrElse _
                    chkTakaOther.Checked = True Then

                    ' Yes keeps "no other department visits" and clears every department checkbox
                    ' plus the free-text department. No unchecks the "none" box instead, so
                    ' afterwards the two never both hold values.
                    If MessageBox.Show("他科受診無しの指定で診療科指定があります。" & vbCrLf & "他科受診無しを優先しますか？", "他科受診無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        chkNaika.Checked = False
                        chkSeishin.Checked = False
                        chkGeka.Checked = False
                        chkSeikei.Checked = False
                        chkNoushinkei.Checked = False
                        chkHifuka.Checked = False
                        chkHinyo.Checked = False
                        chkFujin.Checked = False
                        chkGanka.Checked = False
                        chkJibika.Checked = False
                        chkRiha.Checked = False
                        chkShika.Checked = False
                        chkTakaOther.Checked = False
                        txtTakaOther.Text = ""
                    Else
                        ' Answering No leaves all department selections exactly as entered.
                        chkTakaNashi.Checked = False
                    End If

                End If

            End If

            ' An empty box is allowed and skipped. Only non-empty text must pass IsDate, which
            ' parses under the current culture, so text like "abc" fails. Each check returns at
            ' once, so only the first bad date is reported.
            If txtByomeiDay1.Text.Length > 0 Then
                If IsDate(txtByomeiDay1.Text) = False Then
                    MessageBox.Show("病名１の開始日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If
            If txtByomeiDay2.Text.Length > 0 Then
                If IsDate(txtByomeiDay2.Text) = False Then
                    MessageBox.Show("病名２の開始日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If
            If txtByomeiDay3.Text.Length > 0 Then
                If IsDate(txtByomeiDay3.Text) = False Then
                    MessageBox.Show("病名３の開始日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If

            ' Start and end dates of both hospital stays are checked one by one. Their order
            ' against each other is not compared.
            If txtNDay1Start.Text.Length > 0 Then
                If IsDate(txtNDay1Start.Text) = False Then
                    MessageBox.Show("入院歴1の開始日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If
            If txtNDay1End.Text.Length > 0 Then
                If IsDate(txtNDay1End.Text) = False Then
                    MessageBox.Show("入院歴1の終了日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If

            If txtNDay2Start.Text.Length > 0 Then
                If IsDate(txtNDay2Start.Text) = False Then
                    MessageBox.Show("入院歴2の開始日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If
            If txtNDay2End.Text.Length > 0 Then
                If IsDate(txtNDay2End.Text) = False Then
                    MessageBox.Show("入院歴2の終了日は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If

            ' The same optional-date rule applies to the two assessment-timing boxes. They are the
            ' last checks that can return -1.
            If txtSeishinHanteiJiki.Text.Length > 0 Then
                If IsDate(txtSeishinHanteiJiki.Text) = False Then
                    MessageBox.Show("精神症状・能力障害二軸評価の判定時期は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If

            If txtSeikatuHanteiJiki.Text.Length > 0 Then
                If IsDate(txtSeikatuHanteiJiki.Text) = False Then
                    MessageBox.Show("生活障害評価 の判定時期は、正しい日付形式で指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return -1
                End If
            End If

            ' From here on, each "none" checkbox is reconciled the same way. The prompt appears
            ' only if at least one related detail is set. Yes clears those details, and No
            ' unchecks the "none" box.
            If chkShishi.Checked = True Then
                If txtShishiBui.Text.Length > 0 Then
                    ' Only the free-text site box counts as a conflict for the limb-loss section.
                    If MessageBox.Show("四肢欠損無しの指定で欠損部位の指定があります。" & vbCrLf & "四肢欠損無しを優先しますか？", "四肢欠損無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        txtShishiBui.Text = ""
                    Else
                        chkShishi.Checked = False
                    End If
                End If
            End If

            ' Any of the twelve limb-severity options, the site text or the three other-severity
            ' options counts as a conflict with "no paralysis".
            If chkMahi.Checked = True Then
                If optMahiRU1.Checked = True OrElse _
                    optMahiRU2.Checked = True OrElse _
                    optMahiRU3.Checked = True OrElse _
                    optMahiLU1.Checked = True OrElse _
                    optMahiLU2.Checked = True OrElse _
                    optMahiLU3.Checked = True OrElse _
                    optMahiRD1.Checked = True OrElse _
                    optMahiRD2.Checked = True OrElse _
                    optMahiRD3.Checked = True OrElse _
                    optMahiLD1.Checked = True OrElse _
                    optMahiLD2.Checked = True OrElse _
                    optMahiLD3.Checked = True OrElse _
                    txtMahiBui.Text.Length > 0 OrElse _
                    optMahiOther1.Checked = True OrElse _
                    optMahiOther2.Checked = True OrElse _
                    optMahiOther3.Checked = True Then

                    If MessageBox.Show("麻痺無しの指定で麻痺関連の指定があります。" & vbCrLf & "麻痺無しを優先しますか？", "麻痺無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        optMahiRU1.Checked = False
                        optMahiRU2.Checked = False
                        optMahiRU3.Checked = False
                        optMahiLU1.Checked = False
                        optMahiLU2.Checked = False
                        optMahiLU3.Checked = False
                        optMahiRD1.Checked = False
                        optMahiRD2.Checked = False
                        optMahiRD3.Checked = False
                        optMahiLD1.Checked = False
                        optMahiLD2.Checked = False
                        optMahiLD3.Checked = False
                        txtMahiBui.Text = ""
                        optMahiOther1.Checked = False
                        optMahiOther2.Checked = False
                        optMahiOther3.Checked = False
                    Else
                        chkMahi.Checked = False
                    End If
                End If
            End If

            ' The muscle-weakness section treats the site text, three severity options and three
            ' trend options as conflicting details.
            If chkKinryoku.Checked = True Then
                If txtKinryokuBui.Text.Length > 0 OrElse _
                    optKinryoku1.Checked = True OrElse _
                    optKinryoku2.Checked = True OrElse _
                    optKinryoku3.Checked = True OrElse _
                    optKinryokuTeika1.Checked = True OrElse _
                    optKinryokuTeika2.Checked = True OrElse _
                    optKinryokuTeika3.Checked = True Then

                    If MessageBox.Show("筋力の低下無しの指定で筋力の低下関連の指定があります。" & vbCrLf & "筋力の低下無しを優先しますか？", "筋力の低下無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        txtKinryokuBui.Text = ""
                        optKinryoku1.Checked = False
                        optKinryoku2.Checked = False
                        optKinryoku3.Checked = False
                        optKinryokuTeika1.Checked = False
                        optKinryokuTeika2.Checked = False
                        optKinryokuTeika3.Checked = False
                    Else
                        chkKinryoku.Checked = False
                    End If
                End If
            End If

            ' The joint-contracture check covers left and right shoulder, elbow, hip and knee at
            ' three levels each, plus the site text and three other-level options. The Yes branch
            ' clears exactly the same set.
            If chkKansetu.Checked = True Then
                If optKataR1.Checked = True OrElse
                    optKataR2.Checked = True OrElse
                    optKataR3.Checked = True OrElse
                    optKataL1.Checked = True OrElse
                    optKataL2.Checked = True OrElse
                    optKataL3.Checked = True OrElse
                    optHijiR1.Checked = True OrElse
                    optHijiR2.Checked = True OrElse
                    optHijiR3.Checked = True OrElse
                    optHijiL1.Checked = True OrElse
                    optHijiL2.Checked = True OrElse
                    optHijiL3.Checked = True OrElse
                    optKokanR1.Checked = True OrElse
                    optKokanR2.Checked = True OrElse
                    optKokanR3.Checked = True OrElse
                    optKokanL1.Checked = True OrElse
                    optKokanL2.Checked = True OrElse
                    optKokanL3.Checked = True OrElse
                    optHizaR1.Checked = True OrElse
                    optHizaR2.Checked = True OrElse
                    optHizaR3.Checked = True OrElse
                    optHizaL1.Checked = True OrElse
                    optHizaL2.Checked = True OrElse
                    optHizaL3.Checked = True OrElse
                    txtKansetuBui.Text.Length > 0 OrElse
                    optKansetuOther1.Checked = True OrElse
                    optKansetuOther2.Checked = True OrElse
                    optKansetuOther3.Checked = True Then

                    If MessageBox.Show("関節の拘縮無しの指定で関節の拘縮関連の指定があります。" & vbCrLf & "関節の拘縮無しを優先しますか？", "関節の拘縮無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        optKataR1.Checked = False
                        optKataR2.Checked = False
                        optKataR3.Checked = False
                        optKataL1.Checked = False
                        optKataL2.Checked = False
                        optKataL3.Checked = False
                        optHijiR1.Checked = False
                        optHijiR2.Checked = False
                        optHijiR3.Checked = False
                        optHijiL1.Checked = False
                        optHijiL2.Checked = False
                        optHijiL3.Checked = False
                        optKokanR1.Checked = False
                        optKokanR2.Checked = False
                        optKokanR3.Checked = False
                        optKokanL1.Checked = False
                        optKokanL2.Checked = False
                        optKokanL3.Checked = False
                        optHizaR1.Checked = False
                        optHizaR2.Checked = False
                        optHizaR3.Checked = False
                        optHizaL1.Checked = False
                        optHizaL2.Checked = False
                        optHizaL3.Checked = False
                        txtKansetuBui.Text = ""
                        optKansetuOther1.Checked = False
                        optKansetuOther2.Checked = False
                        optKansetuOther3.Checked = False
                    Else
                        chkKansetu.Checked = False
                    End If
                End If
            End If

            ' The joint-pain section mirrors the muscle-weakness one: site text, three severity
            ' options and three course options.
            If chkKansetuItami.Checked = True Then
                If txtKansetuItamiBui.Text.Length > 0 OrElse _
                    optKansetuItami1.Checked = True OrElse _
                    optKansetuItami2.Checked = True OrElse _
                    optKansetuItami3.Checked = True OrElse _
                    optKansetuItamiKeika1.Checked = True OrElse _
                    optKansetuItamiKeika2.Checked = True OrElse _
                    optKansetuItamiKeika3.Checked = True Then

                    If MessageBox.Show("関節の痛み無しの指定で関節の痛み関連の指定があります。" & vbCrLf & "関節の痛み無しを優先しますか？", "関節の痛み無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        txtKansetuItamiBui.Text = ""
                        optKansetuItami1.Checked = False
                        optKansetuItami2.Checked = False
                        optKansetuItami3.Checked = False
                        optKansetuItamiKeika1.Checked = False
                        optKansetuItamiKeika2.Checked = False
                        optKansetuItamiKeika3.Checked = False
                    Else
                        chkKansetuItami.Checked = False
                    End If
                End If
            End If

            ' Only the twelve limb-position options are considered for ataxia. This section has no
            ' free-text field.
            If chkShittyo.Checked = True Then
                If optShittyoRU1.Checked = True OrElse _
                    optShittyoRU2.Checked = True OrElse _
                    optShittyoRU3.Checked = True OrElse _
                    optShittyoLU1.Checked = True OrElse _
                    optShittyoLU2.Checked = True OrElse _
                    optShittyoLU3.Checked = True OrElse _
                    optShittyoRD1.Checked = True OrElse _
                    optShittyoRD2.Checked = True OrElse _
                    optShittyoRD3.Checked = True OrElse _
                    optShittyoLD1.Checked = True OrElse _
                    optShittyoLD2.Checked = True OrElse _
                    optShittyoLD3.Checked = True Then

                    If MessageBox.Show("失調・不随意運動無しの指定で失調・不随意運動関連の指定があります。" & vbCrLf & "失調・不随意運動無しを優先しますか？", "失調・不随意運動無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        optShittyoRU1.Checked = False
                        optShittyoRU2.Checked = False
                        optShittyoRU3.Checked = False
                        optShittyoLU1.Checked = False
                        optShittyoLU2.Checked = False
                        optShittyoLU3.Checked = False
                        optShittyoRD1.Checked = False
                        optShittyoRD2.Checked = False
                        optShittyoRD3.Checked = False
                        optShittyoLD1.Checked = False
                        optShittyoLD2.Checked = False
                        optShittyoLD3.Checked = False
                    Else
                        chkShittyo.Checked = False
                    End If
                End If
            End If

            ' The pressure-sore section counts the site text and three severity options. The
            ' other-skin-disease block after it uses the same shape.
            If chkJyokuso.Checked = True Then
                If txtJyokusoBui.Text.Length > 0 OrElse _
                    optJyokuso1.Checked = True OrElse _
                    optJyokuso2.Checked = True OrElse _
                    optJyokuso3.Checked = True Then

                    If MessageBox.Show("褥瘡無しの指定で褥瘡関連の指定があります。" & vbCrLf & "褥瘡無しを優先しますか？", "褥瘡無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        txtJyokusoBui.Text = ""
                        optJyokuso1.Checked = False
                        optJyokuso2.Checked = False
                        optJyokuso3.Checked = False
                    Else
                        chkJyokuso.Checked = False
                    End If
                End If
            End If

            If chkHifu.Checked = True Then
                If txtHifuBui.Text.Length > 0 OrElse _
                    optHifu1.Checked = True OrElse _
                    optHifu2.Checked = True OrElse _
                    optHifu3.Checked = True Then

                    If MessageBox.Show("その他の皮膚疾患無しの指定でその他の皮膚疾患関連の指定があります。" & vbCrLf & "その他の皮膚疾患無しを優先しますか？", "その他の皮膚疾患無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        txtHifuBui.Text = ""
                        optHifu1.Checked = False
                        optHifu2.Checked = False
                        optHifu3.Checked = False
                    Else
                        chkHifu.Checked = False
                    End If
                End If
            End If

            ' Any of the eleven behaviour checkboxes or the other-behaviour text counts as a
            ' conflict with "no behavioural problems".
            If chkKodoUmu.Checked = True Then
                If chkKodo1.Checked = True OrElse _
                    chkKodo2.Checked = True OrElse _
                    chkKodo3.Checked = True OrElse _
                    chkKodo4.Checked = True OrElse _
                    chkKodo5.Checked = True OrElse _
                    chkKodo6.Checked = True OrElse _
                    chkKodo7.Checked = True OrElse _
                    chkKodo8.Checked = True OrElse _
                    chkKodo9.Checked = True OrElse _
                    chkKodo10.Checked = True OrElse _
                    chkKodo11.Checked = True OrElse _
                    txtKodoOther.Text.Length > 0 Then

                    If MessageBox.Show("行動上の障害無しの指定で、行動上の障害関連の指定があります。" & vbCrLf & "行動上の障害無しを優先しますか？", "行動上の障害無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        chkKodo1.Checked = False
                        chkKodo2.Checked = False
                        chkKodo3.Checked = False
                        chkKodo4.Checked = False
                        chkKodo5.Checked = False
                        chkKodo6.Checked = False
                        chkKodo7.Checked = False
                        chkKodo8.Checked = False
                        chkKodo9.Checked = False
                        chkKodo10.Checked = False
                        chkKodo11.Checked = False
                        txtKodoOther.Text = ""
                    Else
                        chkKodoUmu.Checked = False
                    End If
                End If
            End If

            ' chkShinkei3 and chkShinkei11's neighbours are not all alike. Only the checkboxes
            ' listed here, optSenmonka1 and the specialist text are tested and cleared, so
            ' controls left out never trigger or get reset by this prompt.
            If chkShinkeiUmu.Checked = True Then
                If chkShinkei1.Checked = True OrElse _
                    chkShinkei2.Checked = True OrElse _
                    chkShinkei4.Checked = True OrElse _
                    chkShinkei5.Checked = True OrElse _
                    chkShinkei6.Checked = True OrElse _
                    chkShinkei7.Checked = True OrElse _
                    chkShinkei8.Checked = True OrElse _
                    chkShinkei9.Checked = True OrElse _
                    chkShinkei10.Checked = True OrElse _
                    chkShinkei11.Checked = True OrElse _
                    optSenmonka1.Checked = True OrElse _
                    txtSenmonka.Text.Length > 0 Then

                    If MessageBox.Show("精神・神経症状無しの指定で、精神・神経症状関連の指定があります。" & vbCrLf & "精神・神経症状無しを優先しますか？", "精神・神経症状無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        chkShinkei1.Checked = False
                        chkShinkei2.Checked = False
                        chkShinkei4.Checked = False
                        chkShinkei5.Checked = False
                        chkShinkei6.Checked = False
                        chkShinkei7.Checked = False
                        chkShinkei8.Checked = False
                        chkShinkei9.Checked = False
                        chkShinkei10.Checked = False
                        chkShinkei11.Checked = False
                        optSenmonka1.Checked = False
                        txtSenmonka.Text = ""
                    Else
                        chkShinkeiUmu.Checked = False
                    End If
                End If
            End If

            ' The special-care checkboxes listed here are the only ones that trigger the prompt.
            ' Any Iryo checkbox not named in this condition neither triggers it nor gets cleared.
            If chkIryoUmu.Checked = True Then
                If chkIryo1.Checked = True OrElse _
                    chkIryo2.Checked = True OrElse _
                    chkIryo3.Checked = True OrElse _
                    chkIryo4.Checked = True OrElse _
                    chkIryo5.Checked = True OrElse _
                    chkIryo6.Checked = True OrElse _
                    chkIryo7.Checked = True OrElse _
                    chkIryo8.Checked = True OrElse _
                    chkIryo9.Checked = True OrElse _
                    chkIryo10.Checked = True OrElse _
                    chkIryo12.Checked = True OrElse _
                    chkIryo13.Checked = True OrElse _
                    chkIryo14.Checked = True Then

                    If MessageBox.Show("特別な医療無しの指定で、特別な医療関連の指定があります。" & vbCrLf & "特別な医療無しを優先しますか？", "特別な医療無し確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        chkIryo1.Checked = False
                        chkIryo2.Checked = False
                        chkIryo3.Checked = False
                        chkIryo4.Checked = False
                        chkIryo5.Checked = False
                        chkIryo6.Checked = False
                        chkIryo7.Checked = False
                        chkIryo8.Checked = False
                        chkIryo9.Checked = False
                        chkIryo10.Checked = False
                        chkIryo12.Checked = False
                        chkIryo13.Checked = False
                        chkIryo14.Checked = False
                        ' txtKakutan is cleared on Yes even though it is not part of the condition
                        ' above. Text there on its own never raises the prompt, but it is wiped
                        ' whenever the user keeps "no special care".
                        txtKakutan.Text = ""
                    Else
                        chkIryoUmu.Checked = False
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Function

End Class
