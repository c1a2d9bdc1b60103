Imports System.IO
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' Main search window for the 発行情報 table. Each handler copies the selected grid row, or patient
''' data fetched from the API, into the shared strNow* variables before opening frmInput, frmPrint
''' or the delete query. Set_Grid must build the nine columns before Set_Data fills them, because
''' both rely on the same fixed cell order 0 to 8.
''' </summary>
Public Class frmMain
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Dim FuncRtn As Integer = 0
        Dim RowIdx As Integer = 0
        Dim strWWSQL As String = ""

        ' With no rows there is no current cell, so the row lookup below could not run.
        If dgvData.Rows.Count = 0 Then Exit Sub

        With dgvData
            ' CurrentCellAddress.Y is the index of the row holding the focused cell. The selected
            ' row is that row, even if the user highlighted a different one.
            RowIdx = .CurrentCellAddress.Y
            strNowkanjyaCode = .Rows(RowIdx).Cells(0).Value.ToString
            strNowkanjyaName = .Rows(RowIdx).Cells(1).Value.ToString
            strNowKanjyaSex = .Rows(RowIdx).Cells(2).Value.ToString
            strNowKanjyaBirthday = .Rows(RowIdx).Cells(3).Value.ToString
            ' Cell 4 already has its midnight time suffix stripped by Set_Data, so this date text
            ' can be put straight into the # delimited Access date literal used below.
            strNowInputDay = .Rows(RowIdx).Cells(4).Value.ToString
        End With

        If MessageBox.Show("患者番号：" & strNowkanjyaCode & "  " & strNowkanjyaName & "　　記入日：" & strNowInputDay & "のデータを削除しますか？", "削除確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' Single quotes in the patient code are doubled so that the value stays one string
        ' literal. The row is found by patient code plus entry date, so every stored row with that
        ' pair is removed at once.
        strWWSQL = "DELETE * FROM 発行情報 WHERE 患者番号='" & strNowkanjyaCode.Replace("'", "''") & "' AND 記入日=#" & strNowInputDay & "#"
        FuncRtn = Execute_Query_OleDB(strWWSQL, 0)

        ' The grid row is removed only when the query helper returns 0. On any other value the
        ' grid keeps showing the row and the user sees the failure message.
        If FuncRtn = 0 Then
            dgvData.Rows.RemoveAt(RowIdx)
            MessageBox.Show("削除しました。", "削除実行", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("削除できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click

        Dim RowIdx As Integer = 0
        Dim frmSyogaiShienInputInst As frmInput

        If dgvData.Rows.Count = 0 Then Exit Sub

        ' Unlike delete, editing needs all nine columns, because the kana name, zip, address and
        ' phone are also placed in the shared variables the input dialog opens with.
        With dgvData
            RowIdx = .CurrentCellAddress.Y
            strNowkanjyaCode = .Rows(RowIdx).Cells(0).Value.ToString
            strNowkanjyaName = .Rows(RowIdx).Cells(1).Value.ToString
            strNowKanjyaSex = .Rows(RowIdx).Cells(2).Value.ToString
            strNowKanjyaBirthday = .Rows(RowIdx).Cells(3).Value.ToString
            strNowInputDay = .Rows(RowIdx).Cells(4).Value.ToString
            strNowKanjyaKana = .Rows(RowIdx).Cells(5).Value.ToString
            strNowKanjyaZip = .Rows(RowIdx).Cells(6).Value.ToString
            strNowKanjyaAddress = .Rows(RowIdx).Cells(7).Value.ToString
            strNowKanjyaTel = .Rows(RowIdx).Cells(8).Value.ToString
        End With

        ' This path sets intNewData to 0, and cmdNew_Click sets it to 1, before the same frmInput
        ' dialog is shown. That flag is the only difference between the edit path and the
        ' new-record path.
        intNewData = 0

        frmSyogaiShienInputInst = New frmInput
        frmSyogaiShienInputInst.ShowDialog(Me)
        frmSyogaiShienInputInst.Dispose()

    End Sub

    Private Sub cmdEnd_Click(sender As Object, e As EventArgs) Handles cmdEnd.Click
        Me.Close()
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        Dim strRtn As String = ""
        Dim strKekka As String = ""
        Dim strWWErrCode As String = ""
        Dim intWhere As Integer = 0
        Dim intWhere2 As Integer = 0
        Dim frmSyogaiShienInputInst As frmInput

        ' A new record always starts from a patient lookup by the code typed in txtSCode, so an
        ' empty code stops here before any API call.
        If txtSCode.Text.Length = 0 Then
            MessageBox.Show("患者番号を指定してください。", "新規作成", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The host setting is compared against a fixed list of four hosts. A match selects the
        ' cloud lookup function, and any other host uses the plain API lookup. Both return the raw
        ' response text, which is parsed below.
        If strORCA_HOST = "ap-proxy.orca-ng.org" OrElse strORCA_HOST = "sms.orca-ng.org" OrElse strORCA_HOST = "sms.orca.orcamo.jp/rpc/" OrElse strORCA_HOST = "ap-proxy.glorca.orcamo.jp" Then
            strRtn = ORCA_API_Get_PatientInfo_Cloud(txtSCode.Text)
        Else
            strRtn = ORCA_API_Get_PatientInfo(txtSCode.Text)
        End If

        ' The shared patient fields are cleared before the result is checked. A failed or partial
        ' lookup then cannot leave values from an earlier patient for the input form.
        strNowkanjyaCode = ""
        strNowkanjyaName = ""
        strNowKanjyaSex = ""
        strNowKanjyaBirthday = ""
        strNowKanjyaKana = ""
        strNowKanjyaZip = ""
        strNowKanjyaAddress = ""
        strNowKanjyaTel = ""

        If strRtn.Length = 0 Then
            Exit Sub
        End If

        strKekka = "<Api_Result type="
        intWhere = strRtn.IndexOf(strKekka)
        ' The two-character result code is read at a fixed offset of 9 characters past the end of
        ' the "<Api_Result type=" marker. The parsing depends on the response keeping exactly that
        ' layout.
        strWWErrCode = strRtn.Substring(intWhere + strKekka.Length + 9, 2)

        ' "00" is the only code that continues. "10" shows the patient-not-registered message, and
        ' any other code shows a generic error. Both of those paths reset the cursor and leave
        ' without opening the input form.
        If strWWErrCode = "00" Then

            strKekka = "<Patient_ID type="
            intWhere = strRtn.IndexOf(strKekka)
            intWhere2 = strRtn.IndexOf("</Patient_ID>")
            ' Each field is cut from just after its marker plus 9 characters up to its closing
            ' tag. For example, with "<Patient_ID type=" (17 characters) found at 100 and
            ' "</Patient_ID>" at 135, the value starts at 100+17+9=126 and is 135-100-26=9
            ' characters long, ending right before the closing tag.
            strNowkanjyaCode = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))

            strKekka = "<WholeName type="
            intWhere = strRtn.IndexOf(strKekka)
            intWhere2 = strRtn.IndexOf("</WholeName>")
            strNowkanjyaName = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))

            strKekka = "<Sex type="
            intWhere = strRtn.IndexOf(strKekka)
            intWhere2 = strRtn.IndexOf("</Sex>")
            strNowKanjyaSex = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))
            ' Only the value "1" becomes 男. Every other value, including an empty one, becomes 女.
            If strNowKanjyaSex = "1" Then strNowKanjyaSex = "男" Else strNowKanjyaSex = "女"

            strKekka = "<BirthDate type="
            intWhere = strRtn.IndexOf(strKekka)
            intWhere2 = strRtn.IndexOf("</BirthDate>")
            strNowKanjyaBirthday = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))
            ' The birth date arrives with dashes. Replacing them with slashes lets CDate parse it,
            ' and the result is then stored in the form produced by Convert_Date_Wareki with
            ' option 3.
            strNowKanjyaBirthday = Convert_Date_Wareki(CDate(strNowKanjyaBirthday.Replace("-", "/")), 3)

            strKekka = "<WholeName_inKana type="
            intWhere = strRtn.IndexOf(strKekka)
            intWhere2 = strRtn.IndexOf("</WholeName_inKana>")
            ' The name, sex, birth date and kana fields are parsed without checking that their
            ' markers exist. The zip, address and phone fields below are each skipped when IndexOf
            ' returns -1, so they stay empty.
            strNowKanjyaKana = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))

            strKekka = "<Address_ZipCode type="
            intWhere = strRtn.IndexOf(strKekka)
            If Not intWhere = -1 Then
                intWhere2 = strRtn.IndexOf("</Address_ZipCode>")
                strNowKanjyaZip = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))
            End If

            strKekka = "<WholeAddress1 type="
            intWhere = strRtn.IndexOf(strKekka)
            If Not intWhere = -1 Then
                intWhere2 = strRtn.IndexOf("</WholeAddress1>")
                strNowKanjyaAddress = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))
            End If

            strKekka = "<WholeAddress2 type="
            intWhere = strRtn.IndexOf(strKekka)
            If Not intWhere = -1 Then
                intWhere2 = strRtn.IndexOf("</WholeAddress2>")
                ' The second address line is appended directly to the first with no separator. If
                ' only the second line is present, it becomes the whole address.
                strNowKanjyaAddress = strNowKanjyaAddress & strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))
            End If

            strKekka = "<PhoneNumber1 type="
            intWhere = strRtn.IndexOf(strKekka)
            If Not intWhere = -1 Then
                intWhere2 = strRtn.IndexOf("</PhoneNumber1>")
                strNowKanjyaTel = strRtn.Substring(intWhere + strKekka.Length + 9, intWhere2 - intWhere - (strKekka.Length + 9))
            End If

        Else
            If strWWErrCode = "10" Then
                MessageBox.Show("患者が未登録です。", "患者なし", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cursor.Current = Cursors.Default

                Exit Sub

            Else
                MessageBox.Show("患者が取得できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

        End If

        ' This line is reached only after a successful lookup, so the input form is opened in
        ' new-record mode with the freshly parsed patient fields.
        intNewData = 1

        Cursor.Current = Cursors.Default

        frmSyogaiShienInputInst = New frmInput
        frmSyogaiShienInputInst.ShowDialog(Me)
        frmSyogaiShienInputInst.Dispose()

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click

        Dim RowIdx As Integer = 0
        Dim frmSyogaiShienPrintInst As frmPrint

        If dgvData.Rows.Count = 0 Then Exit Sub

        ' The print dialog receives the same nine values as the edit path, read from the current
        ' row into the shared variables.
        With dgvData
            RowIdx = .CurrentCellAddress.Y
            strNowkanjyaCode = .Rows(RowIdx).Cells(0).Value.ToString
            strNowkanjyaName = .Rows(RowIdx).Cells(1).Value.ToString
            strNowKanjyaSex = .Rows(RowIdx).Cells(2).Value.ToString
            strNowKanjyaBirthday = .Rows(RowIdx).Cells(3).Value.ToString
            strNowInputDay = .Rows(RowIdx).Cells(4).Value.ToString
            strNowKanjyaKana = .Rows(RowIdx).Cells(5).Value.ToString
            strNowKanjyaZip = .Rows(RowIdx).Cells(6).Value.ToString
            strNowKanjyaAddress = .Rows(RowIdx).Cells(7).Value.ToString
            strNowKanjyaTel = .Rows(RowIdx).Cells(8).Value.ToString
        End With

        frmSyogaiShienPrintInst = New frmPrint
        frmSyogaiShienPrintInst.ShowDialog(Me)
        frmSyogaiShienPrintInst.Dispose()

    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click

        Dim FuncRtn As Integer = 0
        ' The query always starts from the full table. The patient filter and date filter are
        ' appended only when they are used, and the sort is always appended.
        Dim strWWSQL As String = "SELECT * FROM 発行情報"
        Dim strWWK As String = ""
        Dim strWWSort As String = ""
        Dim strWWWhere As String = ""
        Dim intWhere As Integer = 0

        If txtSCode.Text.Length > 0 Then
            strWWK = " WHERE 患者番号='" & txtSCode.Text.Replace("'", "''") & "'"
            ' intWhere records whether a WHERE clause already exists, so the date condition is
            ' joined with AND instead of starting a second WHERE.
            intWhere = 1
        End If

        ' The date filter applies when chkJyogai is unchecked. For example, code 123 with the box
        ' unchecked gives " WHERE 患者番号='123' AND  記入日=#date#", and an empty code gives " WHERE
        ' 記入日=#date#".
        If chkJyogai.Checked = False Then
            strWWWhere = " 記入日=#" & txtInputDay.Value & "#"

            If intWhere = 0 Then
                strWWK = " WHERE " & strWWWhere
            Else
                strWWK = strWWK & " AND " & strWWWhere
            End If

        End If

        ' optSort1 sorts by kana name then entry date. Otherwise the sort is entry date then kana
        ' name, and the grid keeps this order because its columns are made unsortable in Set_Grid.
        If optSort1.Checked = True Then
            strWWSort = " ORDER BY カナ氏名,記入日"
        Else
            strWWSort = " ORDER BY 記入日,カナ氏名"
        End If

        FuncRtn = Set_Data(strWWSQL & strWWK & strWWSort)

    End Sub

    Private Sub frmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        Dim FuncRtn As Integer = 0
        ' The suggested backup file name is the database name prefixed with the value
        ' Get_Yobi_Alph returns for today's date and a dash.
        Dim strYobi As String = Get_Yobi_Alph(Date.Today)
        Dim strWWName As String = strYobi & "-" & "ORCA_SyogaiShien.accdb"
        Dim strWWSaveFile As String = Get_AppPath2() & "\" & "ORCA_SyogaiShien.accdb"
        Dim strWWKON As String = ""

        ' The backup prompt is shown on every close, from the end button, the menu or the window
        ' itself. Answering No, or cancelling the save dialog (an empty path), closes without
        ' copying.
        If MessageBox.Show("データをバックアップしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            strWWKON = Save_FileName(strWWName, Get_AppExeName2, "accdbファイル(*.accdb)|*.accdb|すべてのファイル(*.*)|*.*", "バックアップの保存先")

            If Not strWWKON.Length = 0 Then

                ' The live database file in the application folder is copied to the chosen path.
                ' The copy helper's return of 0 is taken as success.
                FuncRtn = File_Copy(strWWSaveFile, strWWKON)

                If FuncRtn = 0 Then
                    MessageBox.Show("バックアップは正常に終了しました。", "処理完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("バックアップは失敗しました。", "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If

        End If

    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim FuncRtn As Integer = 0
        Dim strWWArgs As String = ""

        Try

            intFreeDay = 20     '試用期間日数
            strProductID1 = "L" '仮パスワードで使うプロダクトID1文字目
            strProductID2 = "M" '仮パスワードで使うプロダクトID2文字目
            intPassHoushiki = 1
            strMemberHP = "https://www.vendor.example/pass/2017/member_ORCA_SyogaiShien.htm"

            ' The password dialog runs before anything else. intUserComplet is then checked to
            ' decide whether the program continues.
            Dim frmKariPassInst As New frmKariPass7
            frmKariPassInst.ShowInTaskbar = False
            frmKariPassInst.ShowDialog(Me)
            frmKariPassInst.Dispose()

            strWWArgs = Get_CommandLine()
            If strWWArgs.Length > 0 Then
                If strWWArgs.Trim = "Debug55" Then
                    intUserComplet = 1
                End If
            End If

            ' A value of -1 ends the process immediately, skipping the database setup below. A
            ' value of 0 lets it run but appends the trial marker to the window title.
            If intUserComplet = -1 Then
                End
            ElseIf intUserComplet = 0 Then
                Me.Text = Me.Text & " - 試用中"
            End If

            '操作マニュアル（PDFファイル）が無ければメニューを無効にする
            mnuHelpManual.Enabled = File.Exists(Get_AppPath2() & "\manual.pdf")

            '------------------------------------------アプリ個別処理-----------------------------------------
            strConnectionStringAccess2010 = Create_Connection_Access2010(Get_AppPath2() & "\ORCA_SyogaiShien.accdb", "")   'Accessのコネクション
            ' The connection string must be built before the open call. The three settings reads
            ' and Set_Grid then run in that order against the open database, and their return
            ' codes are not checked.
            FuncRtn = DB_Open_ACCESS2010()                                  'Accessに接続

            FuncRtn = Get_Sys()                                             'DBからシステム情報を取得
            FuncRtn = Get_Sys_ORCAAPI()                                     'ORCA API設定情報を読み取り
            FuncRtn = Get_Sys_ORCAAPI_Cloud()                                     'ORCA API設定情報を読み取り
            ' Set_Grid adds the columns, so it must run only once. Calling it again would add a
            ' second set of nine columns.
            FuncRtn = Set_Grid()                                            'データグリッドビューの設定

            ' The date filter defaults to today, so a search with the exclude box unchecked shows
            ' only today's entries.
            txtInputDay.Value = Date.Today()
            '-------------------------------------------------------------------------------------------------

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub mnuFileEnd_Click(sender As Object, e As EventArgs) Handles mnuFileEnd.Click
        Me.Close()
    End Sub

    Private Sub mnuHelpAbout_Click(sender As Object, e As EventArgs) Handles mnuHelpAbout.Click

        Dim frmAboutBox2Inst As New frmAbout2

        frmAboutBox2Inst.ShowInTaskbar = False
        frmAboutBox2Inst.ShowDialog(Me)
        frmAboutBox2Inst.Dispose()

    End Sub

    Private Sub mnuHelpManual_Click(sender As Object, e As EventArgs) Handles mnuHelpManual.Click
        ' This item is enabled in frmMain_Load only when manual.pdf exists in the application
        ' folder. The file is opened with whatever program the system associates with it.
        System.Diagnostics.Process.Start(Get_AppPath2() & "\manual.pdf")
    End Sub

    Private Sub mnuHelpVerup_Click(sender As Object, e As EventArgs) Handles mnuHelpVerup.Click

        Dim FuncRtn As Integer = 0

        ' The update location is set here just before Auto_Update7 is called, with the argument 1.
        strUpdateURL = "http://www.vendor.example/update/2017/ORCA_SyogaiShien.html"
        FuncRtn = Auto_Update7(1)

    End Sub

    Private Sub mnuTool_Option_Click(sender As Object, e As EventArgs) Handles mnuTool_Option.Click

        Dim frmSyogaiShienOptionInst As frmOption

        frmSyogaiShienOptionInst = New frmOption
        frmSyogaiShienOptionInst.ShowInTaskbar = False
        frmSyogaiShienOptionInst.ShowDialog(Me)
        frmSyogaiShienOptionInst.Dispose()

    End Sub

    Private Sub mnuTool_ORCA_API_Click(sender As Object, e As EventArgs) Handles mnuTool_ORCA_API.Click

        Dim frmSyogaiShienORCAAPIInst As New frmOption_ORCA_API

        ' The ORCA API settings dialog is wrapped in Try so that an error from it is shown as a
        ' message instead of ending the program.
        Try

            frmSyogaiShienORCAAPIInst.ShowInTaskbar = False
            frmSyogaiShienORCAAPIInst.ShowDialog(Me)
            frmSyogaiShienORCAAPIInst.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Set_Data clears the grid, runs the given SELECT through the shared OledbDataRdr and fills
    ''' one row per record. It returns 0 on success and leaves the initial 0 when an exception is
    ''' caught, so callers cannot tell failure from the return value alone.
    ''' </summary>
    Public Function Set_Data(ByVal strWWSQL As String) As Integer

        Dim FuncRtn As Integer = 0
        Dim Row As Integer = 0
        Dim intWWI As Integer = 0
        Dim intWWKRow As Integer = 0

        Try

            Cursor.Current = Cursors.WaitCursor

            With dgvData
                .Visible = False

                '------------------------------
                '既存データが表示されている場合は消す
                '------------------------------
                If .Rows.Count > 0 Then
                    ' Each pass removes the current first row. The loop bound is read once at the
                    ' start, so it runs exactly the original count of times and empties the grid.
                    For Row = 1 To .Rows.Count
                        .Rows.RemoveAt(0)
                    Next
                End If

                .Visible = True

            End With

            ' The query helper is called with mode 1, after which the rows are read from the
            ' shared OledbDataRdr rather than from the return value.
            FuncRtn = Execute_Query_OleDB(strWWSQL, 1)

            If Not OledbDataRdr Is Nothing Then
                If OledbDataRdr.HasRows Then
                    ' intWWI starts at -1 so that the first Read makes it 0, matching the index of
                    ' the row just added by Rows.Add on the emptied grid.
                    intWWI = -1
                    intWWKRow = 0
                    With dgvData
                        .Visible = False

                        Do While OledbDataRdr.Read

                            intWWI = intWWI + 1

                            .Rows.Add()
                            .Rows(intWWI).Cells(0).Value = OledbDataRdr("患者番号").ToString.Trim
                            .Rows(intWWI).Cells(1).Value = OledbDataRdr("氏名").ToString.Trim
                            .Rows(intWWI).Cells(2).Value = OledbDataRdr("性別").ToString.Trim
                            ' Birth dates are shown in the form produced by Convert_Date_Wareki
                            ' with option 3, the same conversion cmdNew_Click applies to API
                            ' dates.
                            .Rows(intWWI).Cells(3).Value = Convert_Date_Wareki(CDate(OledbDataRdr("生年月日").ToString.Trim), 3)
                            ' Removing " 0:00:00" leaves just the date part of the stored entry
                            ' date. Delete later reuses this text as a date literal.
                            .Rows(intWWI).Cells(4).Value = OledbDataRdr("記入日").ToString.Trim.Replace(" 0:00:00", "")
                            .Rows(intWWI).Cells(5).Value = OledbDataRdr("カナ氏名").ToString.Trim
                            .Rows(intWWI).Cells(6).Value = OledbDataRdr("郵便番号").ToString.Trim
                            .Rows(intWWI).Cells(7).Value = OledbDataRdr("住所").ToString.Trim
                            .Rows(intWWI).Cells(8).Value = OledbDataRdr("電話番号").ToString.Trim

                            intWWKRow = intWWKRow + 1
                            ' DoEvents lets the window repaint and respond while large result sets
                            ' are read.
                            System.Windows.Forms.Application.DoEvents()

                        Loop

                        .Visible = True

                    End With

                    OledbDataRdr.Close()
                End If
            End If

            ' The count label is updated even when the reader is empty or missing, so a search
            ' with no matches shows 0 results.
            GroupBox2.Text = "検索結果  " & intWWKRow.ToString & "件"

            FuncRtn = 0

        Catch ex As Exception

            ' If an exception occurs while filling, the grid is made visible again, since it may
            ' have been hidden mid-fill.
            dgvData.Visible = True

            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

        Cursor.Current = Cursors.Default
        Return FuncRtn

    End Function

    Private Function Set_Grid() As Integer

        Cursor.Current = Cursors.WaitCursor

        Try
            With dgvData
                .Visible = False

                ' Column indexes 0 to 8 set here are the same indexes Set_Data writes and the
                ' button handlers read, so adding or reordering a column must change all of them
                ' together.
                .RowTemplate.Height = 30
                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter   '行ヘッダーのテキスト配置

                .Columns.Add("column1", "患者番号")
                .Columns(0).HeaderText = "患者番号"                                      'ヘッダーテキスト
                .Columns(0).Width = 90                                                               '幅
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column2", "氏名")
                .Columns(1).HeaderText = "氏名"                             'ヘッダーテキスト
                .Columns(1).Width = 160                                                               '幅
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column3", "性")
                .Columns(2).HeaderText = "性"                             'ヘッダーテキスト
                .Columns(2).Width = 30                                                               '幅
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column4", "生年月日")
                .Columns(3).HeaderText = "生年月日"                             'ヘッダーテキスト
                .Columns(3).Width = 100                                                               '幅
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column5", "記入日")
                .Columns(4).HeaderText = "記入日"                             'ヘッダーテキスト
                .Columns(4).Width = 100                                                               '幅
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column6", "カナ氏名")
                .Columns(5).HeaderText = "カナ氏名"                             'ヘッダーテキスト
                .Columns(5).Width = 160                                                               '幅
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column7", "郵便番")
                .Columns(6).HeaderText = "郵便番"                             'ヘッダーテキスト
                .Columns(6).Width = 60                                                               '幅
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column8", "住所")
                .Columns(7).HeaderText = "住所"                             'ヘッダーテキスト
                .Columns(7).Width = 160                                                               '幅
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

                .Columns.Add("column9", "電話")
                .Columns(8).HeaderText = "電話"                             'ヘッダーテキスト
                .Columns(8).Width = 90                                                               '幅
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft '値の詰め方

            End With

            ' Turning off sorting for every column stops the user from reordering the rows away
            ' from the query's ORDER BY.
            For Each Column As DataGridViewColumn In dgvData.Columns
                Column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dgvData.Visible = True

            Return 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' A return of -1 means the grid setup failed. frmMain_Load stores this value but does
            ' not act on it.
            Return -1
        End Try

    End Function

End Class
