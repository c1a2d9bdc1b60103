' Search, edit, save, phrase picker, delete and backup on a database made from the shipped
' schema, and the Access SQL rules they rest on.
Public Class DatabaseTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts with NewDatabase and three
    ''' opinions: 101 entered 2026/12/01 and 2026/12/10, and 102 entered 2026/12/10. The last
    ''' argument adds more columns as Access SQL assignments, including a #date# literal and the era
    ''' date 'H27/4/1'.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        AddOpinion("101", "山田 太郎", "男", "1950/04/01", "2026/12/01", "ヤマダ タロウ",
                   "サービス計画同意=1,最終診察日=#2026/11/30#,傷病名1='高血圧症',傷病名1開始日='H27/4/1',症状としての安定性='安定',利き腕=1,身長=170.5")
        AddOpinion("101", "山田 太郎", "男", "1950/04/01", "2026/12/10", "ヤマダ タロウ", "症状としての安定性='不安定'")
        AddOpinion("102", "佐藤 花子", "女", "1992/08/15", "2026/12/10", "サトウ ハナコ", "症状としての安定性='不安定'")
    End Sub

    Private Shared Function GridColumn(ByVal grid As DataGridView, ByVal intColumn As Integer) As String()
        ' Reads one column of every grid row as text, in display order.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(intColumn).Value.ToString).ToArray
    End Function

    <Fact>
    Public Sub Search_by_number_or_entry_date_in_either_order()
        Using f As frmMain = StartMain()
            f.txtSCode.Text = "101"
            f.chkJyogai.Checked = True
            f.optSort2.Checked = True
            Raise(f, "cmdSearch_Click")
            ' With patient 101 and chkJyogai checked, both of 101's opinions come back, ordered by
            ' entry date under optSort2. Column 3 shows the birth date 1950/04/01 in era form,
            ' Showa 25.
            Assert.Equal({"2026/12/01", "2026/12/10"}, GridColumn(f.dgvData, 4))
            Assert.Equal("S25/04/01", f.dgvData.Rows(0).Cells(3).Value)
            Assert.Equal("検索結果  2件", f.GroupBox2.Text)

            f.txtSCode.Text = ""
            f.chkJyogai.Checked = False
            f.txtInputDay.Value = #12/10/2026#
            f.optSort1.Checked = True
            ' With the number cleared, chkJyogai off and entry date 2026/12/10, the search picks
            ' that day's two opinions, 102 and the later one of 101. optSort1 puts サトウ ハナコ first,
            ' unlike patient-number order.
            Raise(f, "cmdSearch_Click")
            Assert.Equal({"サトウ ハナコ", "ヤマダ タロウ"}, GridColumn(f.dgvData, 5))

            f.txtSCode.Text = "103"
            ' No opinion exists for 103 on that date, so the count in GroupBox2 reads 0.
            Raise(f, "cmdSearch_Click")
            Assert.Equal("検索結果  0件", f.GroupBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Edit_shows_the_stored_opinion_and_save_stores_the_changes()
        SelectOpinion("101", "山田 太郎", "男", "S25/04/01", "2026/12/01", "ヤマダ タロウ")
        ' With intNewData at 0, the form opens the opinion picked by SelectOpinion for editing, as
        ' the stored values asserted below show. The save test sets 1 for a new patient.
        intNewData = 0
        Using f As New frmInput
            f.Show()
            Assert.Equal({"101", "山田 太郎", "男", "S25/04/01", "ヤマダ タロウ"}, {f.lbCode.Text, f.lbName.Text, f.lbSex.Text, f.lbBirth.Text, f.lbKana.Text})
            Assert.True(f.chkDoui.Checked)
            ' The stored サービス計画同意=1 and 利き腕=1 come back as the consent box and the right-hand
            ' option.
            Assert.True(f.optKikiudeR.Checked)
            Assert.Equal(#11/30/2026#, f.txtShinsatuDay.Value)
            ' 傷病名1開始日 was stored as the era text 'H27/4/1' and comes back as 2015/04/01, since
            ' Heisei 27 is 2015.
            Assert.Equal({"高血圧症", "2015/04/01", "安定", "170.5"}, {f.txtByomei1.Text, f.txtByomeiDay1.Text, f.txtAntei.Text, f.txtShintyo.Text})
            Assert.Equal("注意障害", f.chkShinkei3.Text)   ' the box saved as 精神神経注意障害

            f.txtAntei.Text = "やや安定"
            f.chkNaika.Checked = True
            f.cmbDoctor.Text = "緑川 一郎"
            f.txtInputDay.Value = #12/2/2026#
            Using answerer As New DialogAnswerer(DialogAnswerer.OK)
                ' The save must show exactly one message, answered with the single queued OK.
                Raise(f, "cmdSave_Click")
                Assert.Equal({"保存しました。"}, answerer.Messages)
            End Using
        End Using
        ' The changed entry date 2026/12/02 is the key the saved row is found by.
        ' Execute_Query_OleDB returns 0 on success and, given 1, leaves a reader in OledbDataRdr.
        Assert.Equal(0, Execute_Query_OleDB("SELECT * FROM 発行情報 WHERE 患者番号='101' AND 記入日=#2026/12/02#", 1))
        Assert.True(OledbDataRdr.Read())
        ' The changed fields arrive (やや安定, the internal-medicine box as 1, the doctor), while the
        ' untouched サービス計画同意 keeps its 1.
        Assert.Equal({"やや安定", "1", "1", "緑川 一郎"}, {OledbDataRdr("症状としての安定性"), OledbDataRdr("他科内科").ToString, OledbDataRdr("サービス計画同意").ToString, OledbDataRdr("医師名")})
    End Sub

    <Fact>
    Public Sub Save_with_a_date_that_is_no_date_warns_and_stores_nothing()
        ' The same bad date is tried on the opened opinion of 101 and on a new one for 103. Two
        ' OKs are queued but only the one warning may appear, and the form must stay open.
        For Each strCode As String In {"101", "103"}   ' an opened opinion, then a new one
            SelectOpinion(strCode, "山田 太郎", "男", "S25/04/01", "2026/12/01", "ヤマダ タロウ")
            intNewData = If(strCode = "103", 1, 0)
            Using f As New frmInput
                f.Show()
                f.txtByomeiDay1.Text = "abc"
                f.txtAntei.Text = "変更"
                Using answerer As New DialogAnswerer(DialogAnswerer.OK, DialogAnswerer.OK)
                    Raise(f, "cmdSave_Click")
                    Assert.Equal({"病名１の開始日は、正しい日付形式で指定して下さい。"}, answerer.Messages)
                End Using
                Assert.True(f.Visible)
            End Using
        Next
        ' Nothing was written: the 2026/12/01 row still holds 安定 rather than 変更, and no row exists
        ' for 103.
        Execute_Query_OleDB("SELECT 症状としての安定性 FROM 発行情報 WHERE 記入日=#2026/12/01#", 1)
        OledbDataRdr.Read()
        Assert.Equal("安定", OledbDataRdr("症状としての安定性"))
        Execute_Query_OleDB("SELECT * FROM 発行情報 WHERE 患者番号='103'", 1)
        Assert.False(OledbDataRdr.Read())
    End Sub

    <Fact>
    Public Sub Joint_contracture_and_joint_pain_are_both_stored_and_shown_again()
        SelectOpinion("102", "佐藤 花子", "女", "H04/08/15", "2026/12/10", "サトウ ハナコ")
        intNewData = 0
        Using f As New frmInput
            f.Show()
            ' Joint contracture (site 手指, option 2) and joint pain (site 腰, degree 3, course
            ' option 1) are filled in together. The query below checks that each lands in its own
            ' column.
            f.txtKansetuBui.Text = "手指"
            f.optKansetuOther2.Checked = True
            f.txtKansetuItamiBui.Text = "腰"
            f.optKansetuItami3.Checked = True
            f.optKansetuItamiKeika1.Checked = True
            Using New DialogAnswerer(DialogAnswerer.OK)
                Raise(f, "cmdSave_Click")
            End Using
        End Using
        Execute_Query_OleDB("SELECT * FROM 発行情報 WHERE 患者番号='102'", 1)
        OledbDataRdr.Read()
        Assert.Equal({"手指", "2", "0", "腰", "3", "1"}, {"関節その他部位", "関節その他", "関節痛み有無", "関節痛み部位", "関節痛み程度", "関節痛み6ヶ月"}.Select(Function(c) OledbDataRdr(c).ToString))
        ' SelectOpinion's choice still holds, so this second form reopens the row just saved and
        ' must show both sets again.
        Using f As New frmInput
            f.Show()
            Assert.Equal({"手指", "腰"}, {f.txtKansetuBui.Text, f.txtKansetuItamiBui.Text})
            Assert.True(f.optKansetuOther2.Checked AndAlso f.optKansetuItami3.Checked AndAlso f.optKansetuItamiKeika1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Pressure_sore_care_is_shown_from_its_own_column()
        ' Opposite values in 特別導尿 and 特別褥瘡 tell the two boxes apart. chkIryo11 must follow 特別導尿,
        ' and chkIryo13 must stay clear because its own column is 0.
        Execute_Query_OleDB("UPDATE 発行情報 SET 特別導尿=1,特別褥瘡=0 WHERE 患者番号='102'", 0)
        SelectOpinion("102", "佐藤 花子", "女", "H04/08/15", "2026/12/10", "サトウ ハナコ")
        intNewData = 0
        Using f As New frmInput
            f.Show()
            Assert.Equal({True, False}, {f.chkIryo11.Checked, f.chkIryo13.Checked})
        End Using
    End Sub

    <Fact>
    Public Sub Phrase_picker_lists_earlier_entries_most_frequent_first_and_copies_the_pick()
        SelectOpinion("102", "佐藤 花子", "女", "H04/08/15", "2026/12/10", "サトウ ハナコ")
        intNewData = 0
        Dim rows As String() = Nothing
        Dim strTitle As String = ""
        Using f As New frmInput
            f.Show()
            ' The first handler serves the picker opened by the first double-click, and the second
            ' handler serves the picker from the next one.
            Using New DialogAnswerer(Sub(d)
                                         Dim search As frmInputSearch = CType(d, frmInputSearch)
                                         rows = GridColumn(search.dgvData, 0)
                                         strTitle = search.GroupBox1.Text
                                         search.dgvData.CurrentCell = search.dgvData.Rows(1).Cells(0)
                                         Raise(search, "cmdTenki_Click")
                                     End Sub,
                                     Sub(d) Raise(d, "cmdCancel_Click"))
                Raise(f, "txtAntei_DoubleClick")
                ' The earlier 症状としての安定性 values are 安定 once (101 on 12/01) and 不安定 twice (101 on
                ' 12/10 and 102). So 不安定 is listed first, and row 1, the one picked, is 安定.
                Assert.Equal({"不安定", "安定"}, rows)
                Assert.Equal("検索結果  2件", strTitle)
                Assert.Equal("安定", f.txtAntei.Text)
                ' Cancelling the picker leaves the text as it was.
                Raise(f, "txtAntei_DoubleClick")
                Assert.Equal("安定", f.txtAntei.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Delete_asks_and_removes_the_row_from_grid_and_database()
        Using f As frmMain = StartMain()
            f.txtSCode.Text = "101"
            f.chkJyogai.Checked = True
            Raise(f, "cmdSearch_Click")
            Using New DialogAnswerer(DialogAnswerer.No)
                ' Answering No to the confirmation keeps both rows.
                Raise(f, "cmdDelete_Click")
            End Using
            Assert.Equal(2, f.dgvData.Rows.Count)
            Using answerer As New DialogAnswerer(DialogAnswerer.Yes, DialogAnswerer.OK)
                ' Yes confirms the delete, and the OK answers the second message, the completion
                ' notice.
                Raise(f, "cmdDelete_Click")
                Assert.Equal("削除しました。", answerer.Messages(1))
            End Using
            Assert.Equal(1, f.dgvData.Rows.Count)
            Raise(f, "cmdSearch_Click")
            ' Only the 12/10 opinion remains, so the one removed is the opinion entered 12/01.
            Assert.Equal({"2026/12/10"}, GridColumn(f.dgvData, 4))
        End Using
    End Sub

    <Fact>
    Public Sub Backup_copy_opens_as_the_same_data()
        Dim strCopy As String = Path.Combine(Path.GetTempPath(), Get_Yobi_Alph(#12/14/2026#) & "-ORCA_SyogaiShien.accdb")
        ' 2026/12/14 is a Monday, so the copy's name starts with Mon.
        Assert.Equal("Mon-ORCA_SyogaiShien.accdb", Path.GetFileName(strCopy))
        ' File_Copy gives 0 when the copy succeeds and a non-zero value when the source file does
        ' not exist.
        Assert.Equal(0, File_Copy(Get_AppPath2() & "\ORCA_SyogaiShien.accdb", strCopy))
        Assert.NotEqual(0, File_Copy(Get_AppPath2() & "\none.accdb", strCopy))
        DB_Close_ACCESS2010()
        ' The live connection is closed first. The copy must then answer the same query as the
        ' original.
        strConnectionStringAccess2010 = Create_Connection_Access2010(strCopy, "")
        DB_Open_ACCESS2010()
        Execute_Query_OleDB("SELECT 患者番号 FROM 発行情報 WHERE 患者番号='102'", 1)
        Assert.True(OledbDataRdr.Read())
        DB_Close_ACCESS2010()
    End Sub

    <Fact>
    Public Sub Second_query_reads_into_its_own_reader_and_leaves_the_first()
        Execute_Query_OleDB("SELECT 氏名 FROM 発行情報 WHERE 患者番号='102'", 1)
        ' The second connection and command reuse the first ones. Execute_Query_OleDB2 must fill
        ' OledbDataRdr2 while OledbDataRdr, still on 102, stays readable.
        OledbConn2 = OledbConn
        OledbCmd2 = OledbCmd
        Assert.Equal(0, Execute_Query_OleDB2("SELECT 氏名 FROM 発行情報 WHERE 患者番号='101'", 1))
        Assert.True(OledbDataRdr2.Read() AndAlso OledbDataRdr.Read())
        Assert.Equal({"山田 太郎", "佐藤 花子"}, {OledbDataRdr2("氏名"), OledbDataRdr("氏名")})
    End Sub

    <Fact>
    Public Sub Date_literals_in_each_form_meet_in_where()
        AddOpinion("104", "era", "男", "S60/01/02", "R08/12/03", "A")
        AddOpinion("105", "dash", "男", "1985-01-02", "2026-12-03", "B")
        ' These are two dates, each written several ways. R08/12/03 and 2026-12-03 are both
        ' 2026/12/03 (Reiwa 8), and S60/01/02, S60/1/2 and 1985-01-02 are all 1985/01/02 (Showa
        ' 60). So both rows match, and ORDER BY 患者番号 gives 104 then 105.
        Assert.Equal(0, Execute_Query_OleDB("SELECT * FROM 発行情報 WHERE 記入日=#2026/12/03# AND 生年月日=#S60/1/2# ORDER BY 患者番号", 1))
        Assert.True(OledbDataRdr.Read())
        Assert.Equal("104", OledbDataRdr("患者番号"))
        ' A date column reads back as a Date, not as text.
        Assert.Equal(#1/2/1985#, OledbDataRdr("生年月日"))
        Assert.True(OledbDataRdr.Read())
        Assert.Equal("105", OledbDataRdr("患者番号"))
    End Sub

    <Fact>
    Public Sub Date_column_turns_date_text_into_a_date_and_refuses_other_text()
        Assert.Equal(0, Execute_Query_OleDB("UPDATE 発行情報 SET 入院歴1開始日='2020/4/1',入院歴1終了日=NULL WHERE 患者番号='102'", 0))
        ' '4月頃' is not a date, so the statement fails. The call returns -1 and OledbDataErrorMsg
        ' holds the reason, while the row keeps 2020/04/01.
        Assert.Equal(-1, Execute_Query_OleDB("UPDATE 発行情報 SET 入院歴1開始日='4月頃' WHERE 患者番号='102'", 0))
        Assert.NotEmpty(OledbDataErrorMsg)
        Execute_Query_OleDB("SELECT * FROM 発行情報 WHERE 患者番号='102'", 1)
        OledbDataRdr.Read()
        Assert.Equal(#4/1/2020#, OledbDataRdr("入院歴1開始日"))
        ' An explicitly written NULL and a column never written both read back as DBNull.
        Assert.IsType(Of DBNull)(OledbDataRdr("入院歴1終了日"))
        Assert.IsType(Of DBNull)(OledbDataRdr("郵便番号"))
    End Sub

End Class
