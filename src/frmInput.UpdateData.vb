Partial Public Class frmInput
    Inherits System.Windows.Forms.Form
#Region "データベース操作関数"
    ''' <summary>
    ''' データを更新
    ''' </summary>
    Private Function Update_Data() As Integer
        ' Holds the status that Execute_Query_OleDB returns for each of the two UPDATE statements.
        ' Only 0 is treated as success below.
        Dim R As Integer
        ' Each element holds one SET fragment in "column=literal" form. Element 0 is never sent,
        ' indices 1–99 go into the first UPDATE and 100–161 into the second. A new column must
        ' take a slot inside one of those ranges, and the loop bounds must stay in step with the
        ' array size.
        Dim strData(161) As String
        ' Result reported to the caller: 0 when both statements succeed, 1 on any failure or
        ' exception.
        Dim ret As Integer = 0
        Dim strUpd As String = ""
        Dim intIndex As Integer = 0
        ' Each statement is built from three parts: the SET head with its first column, the
        ' comma-led continuation, and the WHERE clause. All three are rebuilt for the second
        ' UPDATE.
        Dim strFixUpdate As String = ""
        Dim strConUpdate As String = ""
        Dim strEndUpdate As String = ""

        Try
            ' Slot 0 is not part of either UPDATE, because the two batches start from slots 1 and
            ' 100.
            strData(0) = ""
            ' Checkbox columns take whatever Get_Value2CheckBox returns and append it unquoted, so
            ' that helper must yield a literal the database accepts directly.
            strData(1) = "サービス計画同意=" & Get_Value2CheckBox(chkDoui) '本文 20190801
            ' Dates are formatted as yyyy/MM/dd and wrapped in # delimiters, the date-literal form
            ' this SQL uses for date columns.
            strData(2) = "最終診察日=#" & txtShinsatuDay.Value.ToString("yyyy/MM/dd") & "#" '20190801
            ' 記入日 is also part of the key matched in the WHERE clauses, so changing txtInputDay
            ' moves the row to a new date during the first statement.
            strData(3) = "記入日=#" & txtInputDay.Value.ToString("yyyy/MM/dd") & "#" '20190801
            strData(4) = "意見書作成初回=" & Get_Value2CheckBox(chkSyokai)
            ' Free-text pattern used throughout: an empty box writes NULL, otherwise each ' is
            ' doubled. For example, a'b becomes 'a''b' inside the SQL string.
            If txtJikyuNumber.Text.Length > 0 Then strData(5) = "受給者番号='" & Replace(txtJikyuNumber.Text, "'", "''") & "'" Else strData(5) = "受給者番号= NULL"
            strData(6) = "他科受診無=" & Get_Value2CheckBox(chkTakaNashi)
            strData(7) = "他科内科=" & Get_Value2CheckBox(chkNaika)
            strData(8) = "他科精神科=" & Get_Value2CheckBox(chkSeishin)
            strData(9) = "他科外科=" & Get_Value2CheckBox(chkGeka)
            strData(10) = "他科整形外科=" & Get_Value2CheckBox(chkSeikei)
            strData(11) = "他科脳神経外科=" & Get_Value2CheckBox(chkNoushinkei)
            strData(12) = "他科皮膚科=" & Get_Value2CheckBox(chkHifuka)
            strData(13) = "他科泌尿器科=" & Get_Value2CheckBox(chkHinyo)
            strData(14) = "他科婦人科=" & Get_Value2CheckBox(chkFujin)
            strData(15) = "他科眼科=" & Get_Value2CheckBox(chkGanka)
            strData(16) = "他科耳鼻咽喉科=" & Get_Value2CheckBox(chkJibika)
            strData(17) = "他科リハ=" & Get_Value2CheckBox(chkRiha)
            strData(18) = "他科歯科=" & Get_Value2CheckBox(chkShika)
            strData(19) = "他科その他=" & Get_Value2CheckBox(chkTakaOther)
            If txtTakaOther.Text.Length > 0 Then strData(20) = "他科その他内容='" & Replace(txtTakaOther.Text, "'", "''") & "'" Else strData(20) = "他科その他内容=NULL"
            ' Each disease slot writes its start date only when the name is filled. With an empty
            ' name, both columns become NULL even if a date was typed.
            If txtByomei1.Text.Length > 0 Then
                strData(21) = "傷病名1='" & Replace(txtByomei1.Text, "'", "''") & "'"
                If txtByomeiDay1.Text.Length > 0 Then strData(22) = "傷病名1開始日='" & Replace(txtByomeiDay1.Text, "'", "''") & "'" Else strData(22) = "傷病名1開始日=NULL"
            Else
                strData(21) = "傷病名1=NULL"
                strData(22) = "傷病名1開始日=NULL"
            End If
            If txtByomei2.Text.Length > 0 Then
                strData(23) = "傷病名2='" & Replace(txtByomei2.Text, "'", "''") & "'"
                If txtByomeiDay2.Text.Length > 0 Then strData(24) = "傷病名2開始日='" & Replace(txtByomeiDay2.Text, "'", "''") & "'" Else strData(24) = "傷病名2開始日=NULL"
            Else
                strData(23) = "傷病名2=NULL"
                strData(24) = "傷病名2開始日=NULL"
            End If
            If txtByomei3.Text.Length > 0 Then
                strData(25) = "傷病名3='" & Replace(txtByomei3.Text, "'", "''") & "'"
                If txtByomeiDay3.Text.Length > 0 Then strData(26) = "傷病名3開始日='" & Replace(txtByomeiDay3.Text, "'", "''") & "'" Else strData(26) = "傷病名3開始日=NULL"
            Else
                strData(25) = "傷病名3=NULL"
                strData(26) = "傷病名3開始日=NULL"
            End If
            ' Admission history uses the same gate, keyed on the start date: without a start date,
            ' the end date and disease name are discarded to NULL.
            If txtNDay1Start.Text.Length > 0 Then
                strData(27) = "入院歴1開始日='" & Replace(txtNDay1Start.Text, "'", "''") & "'"
                If txtNDay1End.Text.Length > 0 Then strData(28) = "入院歴1終了日='" & Replace(txtNDay1End.Text, "'", "''") & "'" Else strData(28) = "入院歴1終了日=NULL"
                If txtNDay1Byomei.Text.Length > 0 Then strData(29) = "入院歴1病名='" & Replace(txtNDay1Byomei.Text, "'", "''") & "'" Else strData(29) = "入院歴1病名=NULL"
            Else
                strData(27) = "入院歴1開始日=NULL"
                strData(28) = "入院歴1終了日=NULL"
                strData(29) = "入院歴1病名=NULL"
            End If
            If txtNDay2Start.Text.Length > 0 Then
                strData(30) = "入院歴2開始日='" & Replace(txtNDay2Start.Text, "'", "''") & "'"
                If txtNDay2End.Text.Length > 0 Then strData(31) = "入院歴2終了日='" & Replace(txtNDay2End.Text, "'", "''") & "'" Else strData(31) = "入院歴2終了日=NULL"
                If txtNDay2Byomei.Text.Length > 0 Then strData(32) = "入院歴2病名='" & Replace(txtNDay2Byomei.Text, "'", "''") & "'" Else strData(32) = "入院歴2病名=NULL"
            Else
                strData(30) = "入院歴2開始日=NULL"
                strData(31) = "入院歴2終了日=NULL"
                strData(32) = "入院歴2病名=NULL"
            End If
            If txtAntei.Text.Length > 0 Then strData(33) = "症状としての安定性='" & Replace(txtAntei.Text, "'", "''") & "'" Else strData(33) = "症状としての安定性=NULL"
            If txtToyaku.Text.Length > 0 Then strData(34) = "障害の直接の原因='" & Replace(txtToyaku.Text, "'", "''") & "'" Else strData(34) = "障害の直接の原因=NULL"
            ' Single-line If/Else If chain: right checked gives 1, otherwise left checked gives 2,
            ' neither gives 0.
            If optKikiudeR.Checked Then strData(35) = "利き腕=1" Else If optKikiudeL.Checked Then strData(35) = "利き腕=2" Else strData(35) = "利き腕=0"
            ' Height and weight go through Format_NumberValue, so a numeric entry is written
            ' unquoted. An empty box writes 0 rather than NULL.
            If txtShintyo.Text.Length > 0 Then strData(36) = "身長=" & Format_NumberValue(txtShintyo.Text) Else strData(36) = "身長=0"
            If txtTaijyu.Text.Length > 0 Then strData(37) = "体重=" & Format_NumberValue(txtTaijyu.Text) Else strData(37) = "体重=0"
            ' Each three-option group is collapsed to one value by Get_Values_OptButton, and that
            ' result is inserted unquoted.
            strData(38) = "身体6ヶ月=" & Get_Values_OptButton(optTaijyu1, optTaijyu2, optTaijyu3)
            strData(39) = "四肢欠損有無=" & Get_Value2CheckBox(chkShishi)
            If txtShishiBui.Text.Length > 0 Then strData(40) = "四肢欠損部位='" & Replace(txtShishiBui.Text, "'", "''") & "'" Else strData(40) = "四肢欠損部位=NULL"
            strData(41) = "麻痺有無=" & Get_Value2CheckBox(chkMahi)
            strData(42) = "麻痺右上肢=" & Get_Values_OptButton(optMahiRU1, optMahiRU2, optMahiRU3)
            strData(43) = "麻痺左上肢=" & Get_Values_OptButton(optMahiLU1, optMahiLU2, optMahiLU3)
            strData(44) = "麻痺右下肢=" & Get_Values_OptButton(optMahiRD1, optMahiRD2, optMahiRD3)
            strData(45) = "麻痺左下肢=" & Get_Values_OptButton(optMahiLD1, optMahiLD2, optMahiLD3)
            If txtMahiBui.Text.Length > 0 Then strData(46) = "麻痺その他部位='" & Replace(txtMahiBui.Text, "'", "''") & "'" Else strData(46) = "麻痺その他部位=NULL"
            strData(47) = "麻痺その他程度=" & Get_Values_OptButton(optMahiOther1, optMahiOther2, optMahiOther3)
            strData(48) = "筋力の低下=" & Get_Value2CheckBox(chkKinryoku)
            If txtKinryokuBui.Text.Length > 0 Then strData(49) = "筋力の低下部位='" & Replace(txtKinryokuBui.Text, "'", "''") & "'" Else strData(49) = "筋力の低下部位=NULL"
            strData(50) = "筋力の低下程度=" & Get_Values_OptButton(optKinryoku1, optKinryoku2, optKinryoku3)
            strData(51) = "筋力の低下6ヶ月=" & Get_Values_OptButton(optKinryokuTeika1, optKinryokuTeika2, optKinryokuTeika3)
            strData(52) = "関節の拘縮有無=" & Get_Value2CheckBox(chkKansetu)
            strData(53) = "肩関節右=" & Get_Values_OptButton(optKataR1, optKataR2, optKataR3)
            strData(54) = "肩関節左=" & Get_Values_OptButton(optKataL1, optKataL2, optKataL3)
            strData(55) = "肘関節右=" & Get_Values_OptButton(optHijiR1, optHijiR2, optHijiR3)
            strData(56) = "肘関節左=" & Get_Values_OptButton(optHijiL1, optHijiL2, optHijiL3)
            strData(57) = "股関節右=" & Get_Values_OptButton(optKokanR1, optKokanR2, optKokanR3)
            strData(58) = "股関節左=" & Get_Values_OptButton(optKokanL1, optKokanL2, optKokanL3)
            strData(59) = "膝関節右=" & Get_Values_OptButton(optHizaR1, optHizaR2, optHizaR3)
            strData(60) = "膝関節左=" & Get_Values_OptButton(optHizaL1, optHizaL2, optHizaL3)
            If txtKansetuBui.Text.Length > 0 Then strData(61) = "関節その他部位='" & Replace(txtKansetuBui.Text, "'", "''") & "'" Else strData(61) = "関節その他部位=NULL"
            strData(62) = "関節その他=" & Get_Values_OptButton(optKansetuOther1, optKansetuOther2, optKansetuOther3)
            strData(63) = "関節痛み有無=" & Get_Value2CheckBox(chkKansetuItami)
            ' The joint-pain fields use slots 159–161 although they sit between 63 and 64 in form
            ' order. They are therefore sent with the second UPDATE, not the first.
            If txtKansetuItamiBui.Text.Length > 0 Then strData(159) = "関節痛み部位='" & Replace(txtKansetuItamiBui.Text, "'", "''") & "'" Else strData(159) = "関節痛み部位=NULL"
            strData(160) = "関節痛み程度=" & Get_Values_OptButton(optKansetuItami1, optKansetuItami2, optKansetuItami3)
            strData(161) = "関節痛み6ヶ月=" & Get_Values_OptButton(optKansetuItamiKeika1, optKansetuItamiKeika2, optKansetuItamiKeika3)
            ' Numbering resumes at 64 after the out-of-order joint-pain slots.
            strData(64) = "失調の有無=" & Get_Value2CheckBox(chkShittyo)
            strData(65) = "失調上肢右=" & Get_Values_OptButton(optShittyoRU1, optShittyoRU2, optShittyoRU3)
            strData(66) = "失調上肢左=" & Get_Values_OptButton(optShittyoLU1, optShittyoLU2, optShittyoLU3)
            strData(67) = "失調体幹=" & Get_Values_OptButton(optShittyoTaikan1, optShittyoTaikan2, optShittyoTaikan3)
            strData(68) = "失調下肢右=" & Get_Values_OptButton(optShittyoRD1, optShittyoRD2, optShittyoRD3)
            strData(69) = "失調下肢左=" & Get_Values_OptButton(optShittyoLD1, optShittyoLD2, optShittyoLD3)
            strData(70) = "褥瘡の有無=" & Get_Value2CheckBox(chkJyokuso)
            If txtJyokusoBui.Text.Length > 0 Then strData(71) = "褥瘡部位='" & Replace(txtJyokusoBui.Text, "'", "''") & "'" Else strData(71) = "褥瘡部位=NULL"
            strData(72) = "褥瘡程度=" & Get_Values_OptButton(optJyokuso1, optJyokuso2, optJyokuso3)
            strData(73) = "その他の皮膚疾患の有無=" & Get_Value2CheckBox(chkHifu)
            If txtHifuBui.Text.Length > 0 Then strData(74) = "その他の皮膚疾患部位='" & Replace(txtHifuBui.Text, "'", "''") & "'" Else strData(74) = "その他の皮膚疾患部位=NULL"
            strData(75) = "その他の皮膚疾患程度=" & Get_Values_OptButton(optHifu1, optHifu2, optHifu3)
            strData(76) = "行動上の障害の有無=" & Get_Value2CheckBox(chkKodoUmu)
            strData(77) = "行動上昼夜逆転=" & Get_Value2CheckBox(chkKodo1)
            strData(78) = "行動上暴言=" & Get_Value2CheckBox(chkKodo2)
            strData(79) = "行動上自傷=" & Get_Value2CheckBox(chkKodo3)
            strData(80) = "行動上他害=" & Get_Value2CheckBox(chkKodo4)
            strData(81) = "行動上支援への抵抗=" & Get_Value2CheckBox(chkKodo5)
            strData(82) = "行動上徘徊=" & Get_Value2CheckBox(chkKodo6)
            strData(83) = "行動上危険認識困難=" & Get_Value2CheckBox(chkKodo7)
            strData(84) = "行動上不潔行為=" & Get_Value2CheckBox(chkKodo8)
            strData(85) = "行動上異食=" & Get_Value2CheckBox(chkKodo9)
            strData(86) = "行動上性的=" & Get_Value2CheckBox(chkKodo10)
            strData(87) = "行動上その他=" & Get_Value2CheckBox(chkKodo11)
            If txtKodoOther.Text.Length > 0 Then strData(88) = "行動上その他内容='" & Replace(txtKodoOther.Text, "'", "''") & "'" Else strData(88) = "行動上その他内容=NULL"
            If txtSeishinHanteiJiki.Text.Length > 0 Then strData(89) = "精神症状判定時期='" & Replace(txtSeishinHanteiJiki.Text, "'", "''") & "'" Else strData(89) = "精神症状判定時期=NULL"
            ' Combo columns store only the first character of the selected text, so a text
            ' starting with 2 writes 2, and an empty combo writes 0. The character is not quoted,
            ' so each combo text must begin with a character that works as a numeric literal.
            If cmbSeishinSyojo.Text.Length > 0 Then strData(90) = "精神症状評価=" & cmbSeishinSyojo.Text.Substring(0, 1) Else strData(90) = "精神症状評価=0"
            If cmbNoryokuSyogai.Text.Length > 0 Then strData(91) = "能力障害評価=" & cmbNoryokuSyogai.Text.Substring(0, 1) Else strData(91) = "能力障害評価=0"
            If txtSeikatuHanteiJiki.Text.Length > 0 Then strData(92) = "生活障害評価時期='" & Replace(txtSeikatuHanteiJiki.Text, "'", "''") & "'" Else strData(92) = "生活障害評価時期=NULL"
            If cmbSyokuji.Text.Length > 0 Then strData(93) = "生活障害食事=" & cmbSyokuji.Text.Substring(0, 1) Else strData(93) = "生活障害食事=0"
            If cmbSeikatuRizumu.Text.Length > 0 Then strData(94) = "生活障害生活リズム=" & cmbSeikatuRizumu.Text.Substring(0, 1) Else strData(94) = "生活障害生活リズム=0"
            If cmbHosei.Text.Length > 0 Then strData(95) = "生活障害保清=" & cmbHosei.Text.Substring(0, 1) Else strData(95) = "生活障害保清=0"
            If cmbKinsen.Text.Length > 0 Then strData(96) = "生活障害金銭管理=" & cmbKinsen.Text.Substring(0, 1) Else strData(96) = "生活障害金銭管理=0"
            If cmbFukuyaku.Text.Length > 0 Then strData(97) = "生活障害服薬管理=" & cmbFukuyaku.Text.Substring(0, 1) Else strData(97) = "生活障害服薬管理=0"
            If cmbTaijin.Text.Length > 0 Then strData(98) = "生活障害対人関係=" & cmbTaijin.Text.Substring(0, 1) Else strData(98) = "生活障害対人関係=0"
            If cmbTekio.Text.Length > 0 Then strData(99) = "生活障害社会的適応=" & cmbTekio.Text.Substring(0, 1) Else strData(99) = "生活障害社会的適応=0"
            ' Slot 100 begins the second batch, and every slot from here to 161 is written by the
            ' second statement.
            strData(100) = "精神神経症状の有無=" & Get_Value2CheckBox(chkShinkeiUmu)
            strData(101) = "精神神経意識障害=" & Get_Value2CheckBox(chkShinkei1)
            strData(102) = "精神神経記憶障害=" & Get_Value2CheckBox(chkShinkei2)
            strData(103) = "精神神経遂行機能障害=" & Get_Value2CheckBox(chkShinkei4)
            strData(104) = "精神神経社会的行動障害=" & Get_Value2CheckBox(chkShinkei5)
            strData(105) = "精神神経その他の認知機能障害=" & Get_Value2CheckBox(chkShinkei6)
            strData(106) = "精神神経気分障害=" & Get_Value2CheckBox(chkShinkei7)
            strData(107) = "精神神経睡眠障害=" & Get_Value2CheckBox(chkShinkei8)
            strData(108) = "精神神経幻覚=" & Get_Value2CheckBox(chkShinkei9)
            strData(109) = "精神神経妄想=" & Get_Value2CheckBox(chkShinkei10)
            strData(110) = "精神神経その他=" & Get_Value2CheckBox(chkShinkei11)
            If txtShinkeiOther.Text.Length > 0 Then strData(111) = "精神神経その他内容='" & Replace(txtShinkeiOther.Text, "'", "''") & "'" Else strData(111) = "精神神経その他内容=NULL"
            ' Same 1/2/0 encoding as 利き腕: first option 1, second option 2, neither 0.
            If optSenmonka1.Checked Then strData(112) = "専門家受診の有無=1" Else If optSenmonka2.Checked Then strData(112) = "専門家受診の有無=2" Else strData(112) = "専門家受診の有無=0"
            If txtSenmonka.Text.Length > 0 Then strData(113) = "専門家受診の内容='" & Replace(txtSenmonka.Text, "'", "''") & "'" Else strData(113) = "専門家受診の内容=NULL"
            ' Four-way option group: the first checked of optTenkan1–4 gives 1–4, and none checked
            ' gives 0.
            If optTenkan1.Checked Then strData(114) = "てんかん=1" Else If optTenkan2.Checked Then strData(114) = "てんかん=2" Else If optTenkan3.Checked Then strData(114) = "てんかん=3" Else If optTenkan4.Checked Then strData(114) = "てんかん=4" Else strData(114) = "てんかん=0"
            strData(115) = "特別な医療有無=" & Get_Value2CheckBox(chkIryoUmu)
            strData(116) = "特別点滴管理=" & Get_Value2CheckBox(chkIryo1)
            strData(117) = "特別中心静脈=" & Get_Value2CheckBox(chkIryo2)
            strData(118) = "特別透析=" & Get_Value2CheckBox(chkIryo3)
            strData(119) = "特別ストーマ=" & Get_Value2CheckBox(chkIryo4)
            strData(120) = "特別酸素療法=" & Get_Value2CheckBox(chkIryo5)
            strData(121) = "特別レスピレータ=" & Get_Value2CheckBox(chkIryo6)
            strData(122) = "特別気管切開=" & Get_Value2CheckBox(chkIryo7)
            strData(123) = "特別疼痛=" & Get_Value2CheckBox(chkIryo8)
            strData(124) = "特別経管栄養=" & Get_Value2CheckBox(chkIryo9)
            strData(125) = "特別喀痰吸引=" & Get_Value2CheckBox(chkIryo10)
            ' The count is stored as quoted text, so the value is not checked as a number before
            ' saving.
            If txtKakutan.Text.Length > 0 Then strData(126) = "特別喀痰吸引回数='" & Replace(txtKakutan.Text, "'", "''") & "'" Else strData(126) = "特別喀痰吸引回数=NULL"
            strData(127) = "特別導尿=" & Get_Value2CheckBox(chkIryo11)
            strData(128) = "特別モニター=" & Get_Value2CheckBox(chkIryo12)
            strData(129) = "特別失禁=" & Get_Value2CheckBox(chkIryo14)
            strData(130) = "サービス尿失禁=" & Get_Value2CheckBox(chkService1)
            strData(131) = "サービス転倒骨折=" & Get_Value2CheckBox(chkService2)
            strData(132) = "サービス徘徊=" & Get_Value2CheckBox(chkService3)
            strData(133) = "サービス褥瘡=" & Get_Value2CheckBox(chkService4)
            strData(134) = "サービス嚥下=" & Get_Value2CheckBox(chkService5)
            strData(135) = "サービス腸閉塞=" & Get_Value2CheckBox(chkService6)
            strData(136) = "サービス易感染性=" & Get_Value2CheckBox(chkService7)
            strData(137) = "サービス心肺機能の低下=" & Get_Value2CheckBox(chkService8)
            strData(138) = "サービス疼痛=" & Get_Value2CheckBox(chkService9)
            strData(139) = "サービス脱水=" & Get_Value2CheckBox(chkService10)
            strData(140) = "サービス行動障害=" & Get_Value2CheckBox(chkService11)
            strData(141) = "サービス精神症状の増悪=" & Get_Value2CheckBox(chkService12)
            strData(142) = "サービスけいれん発作=" & Get_Value2CheckBox(chkService13)
            strData(143) = "サービスその他=" & Get_Value2CheckBox(chkService14)
            If txtServiceOther.Text.Length > 0 Then strData(144) = "サービスその他内容='" & Replace(txtServiceOther.Text, "'", "''") & "'" Else strData(144) = "サービスその他内容=NULL"
            If txtServiceTaisyo.Text.Length > 0 Then strData(145) = "サービス対処方針='" & Replace(txtServiceTaisyo.Text, "'", "''") & "'" Else strData(145) = "サービス対処方針=NULL"
            If txtServiceKetuatu.Text.Length > 0 Then strData(146) = "障害福祉血圧='" & Replace(txtServiceKetuatu.Text, "'", "''") & "'" Else strData(146) = "障害福祉血圧=NULL"
            If txtServiceEnge.Text.Length > 0 Then strData(147) = "障害福祉嚥下='" & Replace(txtServiceEnge.Text, "'", "''") & "'" Else strData(147) = "障害福祉嚥下=NULL"
            If txtServiceSessyoku.Text.Length > 0 Then strData(148) = "障害福祉摂食='" & Replace(txtServiceSessyoku.Text, "'", "''") & "'" Else strData(148) = "障害福祉摂食=NULL"
            If txtServiceIdo.Text.Length > 0 Then strData(149) = "障害福祉移動='" & Replace(txtServiceIdo.Text, "'", "''") & "'" Else strData(149) = "障害福祉移動=NULL"
            If txtServiceKodo.Text.Length > 0 Then strData(150) = "障害福祉行動障害='" & Replace(txtServiceKodo.Text, "'", "''") & "'" Else strData(150) = "障害福祉行動障害=NULL"
            If txtServiceSeishin.Text.Length > 0 Then strData(151) = "障害福祉精神症状='" & Replace(txtServiceSeishin.Text, "'", "''") & "'" Else strData(151) = "障害福祉精神症状=NULL"
            If txtServiceOther2.Text.Length > 0 Then strData(152) = "障害福祉その他='" & Replace(txtServiceOther2.Text, "'", "''") & "'" Else strData(152) = "障害福祉その他=NULL"
            ' The three options map to 1–3, and none checked maps to 0.
            If optKansen1.Checked Then strData(153) = "感染症の有無=1" Else If optKansen2.Checked Then strData(153) = "感染症の有無=2" Else If optKansen3.Checked Then strData(153) = "感染症の有無=3" Else strData(153) = "感染症の有無=0"
            If txtKansen.Text.Length > 0 Then strData(154) = "感染症内容='" & Replace(txtKansen.Text, "'", "''") & "'" Else strData(154) = "感染症内容=NULL"
            If txtTokki.Text.Length > 0 Then strData(155) = "その他特記すべき事項='" & Replace(txtTokki.Text, "'", "''") & "'" Else strData(155) = "その他特記すべき事項=NULL"
            ' The doctor name comes from the combo's Text, so a name typed rather than picked from
            ' the list is saved as well.
            If cmbDoctor.Text.Length > 0 Then strData(156) = "医師名='" & Replace(cmbDoctor.Text, "'", "''") & "'" Else strData(156) = "医師名=NULL"
            ' Slots 157 and 158 are filled last but, by index, belong to the second statement
            ' along with the other 精神神経 and 特別 columns.
            strData(157) = "精神神経注意障害=" & Get_Value2CheckBox(chkShinkei3)
            strData(158) = "特別褥瘡=" & Get_Value2CheckBox(chkIryo13)

            '       1 .... update 1
            '       100 .... update 2
            strFixUpdate = "UPDATE 発行情報 SET " & strData(1) '本文 20190801
            ' The first batch continues from slot 2 because slot 1 is already in the SET head
            ' without a leading comma.
            intIndex = 2
            ' Appends slots 2 through 99, each prefixed with a comma, giving "SET a,b,c..." with
            ' no trailing comma.
            Do Until intIndex > 99
                strConUpdate = strConUpdate & "," & strData(intIndex)
                intIndex = intIndex + 1
            Loop
            ' Matches the row by the form-level strNowkanjyaCode and strNowInputDay rather than
            ' txtInputDay. The row still holds its earlier 記入日 until this statement changes it.
            strEndUpdate = " WHERE 患者番号='" & strNowkanjyaCode & "' AND 記入日=#" & strNowInputDay & "#"
            '------------------------------------------------------------
            strUpd = strFixUpdate & strConUpdate & strEndUpdate
            ' The return value decides whether the second batch runs at all.
            R = Execute_Query_OleDB(strUpd, 0)
            '------------------------------------------------------------
            If R = 0 Then
                ' The continuation must be cleared here; otherwise the second statement would
                ' repeat all of slots 2–99.
                strConUpdate = ""
                ' Example: the stored 記入日 is D1 and the picker now shows D2. Statement one matched
                ' D1 and wrote D2, so this WHERE must use D2. When the date is unchanged, both
                ' clauses match the same row.
                strEndUpdate = " WHERE 患者番号='" & strNowkanjyaCode & "' AND 記入日=#" & txtInputDay.Value.ToString("yyyy/MM/dd") & "#" 'the first part may have moved 記入日
                ' Slot 100 heads the second SET list for the same comma reason as slot 1.
                strFixUpdate = "UPDATE 発行情報 SET " & strData(100)
                intIndex = 101
                ' Covers 101 through 161, the last index of strData, including the joint-pain
                ' slots 159–161.
                Do Until intIndex > 161
                    strConUpdate = strConUpdate & "," & strData(intIndex)
                    intIndex = intIndex + 1
                Loop
                strUpd = strFixUpdate & strConUpdate & strEndUpdate
                R = Execute_Query_OleDB(strUpd, 0)
                ' The save is reported as finished only when both statements return 0.
                If R = 0 Then
                    MessageBox.Show("保存しました。", "処理終了", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    ret = 0
                Else
                    ' OledbDataErrorMsg is appended to the message. This branch is reached only
                    ' after the first statement already returned 0.
                    MessageBox.Show("エラー発生で保存できませんでした。" & OledbDataErrorMsg, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ret = 1
                End If
            Else
                ' The first statement failed, so the second is not attempted.
                MessageBox.Show("エラー発生で保存できませんでした。" & OledbDataErrorMsg, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ret = 1
            End If

        Catch ex As Exception
            ' Any exception while building or running the SQL yields 1 without a message box,
            ' unlike the two failure branches above.
            ret = 1
        End Try

        ' The caller can test for 0 to know both batches were saved.
        Return ret
    End Function

    ''' <summary>
    ''' 数値項目をSQL用の文字列に変換
    ''' </summary>
    Private Function Format_NumberValue(ByVal strValue As String) As String
        ' Receives the parsed value when TryParse succeeds.
        Dim decValue As Decimal
        ' NumberStyles.Number with the current culture accepts a sign, a decimal point and group
        ' separators. Under a culture using comma grouping and a point decimal, "1,234.5" parses
        ' as 1234.5.
        If Decimal.TryParse(strValue, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.CurrentCulture, decValue) Then
            ' Invariant output uses "." as the decimal separator and no grouping, so 1234.5
            ' becomes "1234.5". SQL reads this as a number whatever the user's culture.
            Return decValue.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        ' Input that is not a number is returned as a quoted string with ' doubled, so abc becomes
        ' 'abc'. The database is then left to accept or reject it for the target column.
        Return "'" & Replace(strValue, "'", "''") & "'"
    End Function

#End Region

End Class
