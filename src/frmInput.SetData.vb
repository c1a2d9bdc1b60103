' Loads one saved record of the 発行情報 table into the controls of the frmInput form, so that a
' previously entered form can be shown again. Set_Data builds a SELECT keyed on the current
' patient code, entry date and birthday, which are held in form-level fields. It runs the query
' through Execute_Query_OleDB and then reads the shared reader OledbDataRdr that the call leaves
' behind. Each column is copied into its control by one of a few fixed patterns: "1" ticks a
' checkbox, "1"/"2"/"3" picks one radio button of a group, text goes straight into a TextBox, and
' stored labels are matched to combo box items by prefix. Any exception stops the load, shows a
' message box and makes the method return -1; otherwise it returns 0, including when no row
' matches.
Imports System.Data.OleDb

Partial Public Class frmInput
    Inherits System.Windows.Forms.Form


#Region "Methods"

    ''' <summary>
    ''' Returns 0 when the query and copying finish, including when no row matches and the controls
    ''' keep their current contents, and returns -1 when any step throws. Controls are only written
    ''' and never reset first, so whatever they showed before the call stays wherever the row has no
    ''' value for them.
    ''' </summary>
    Private Function Set_Data() As Integer

        ' Stays 0 unless the Catch block runs, so it is the method's only success or failure
        ' signal.
        Dim lngRtn As Integer = 0
        Dim strSQL As String = ""
        Dim lngRecCt As Integer = 0
        Dim strMst As String = ""
        Dim lngMst As Integer = 0
        Dim strBirthday As String = ""

        Try


            ' Date.Parse turns the birthday held as text into a Date. Assigning that Date to a
            ' String converts it back using the current culture's date format, which is the form
            ' the # literal below carries. Text that Date.Parse cannot read throws here, before
            ' any query runs, and ends in the Catch block with -1.
            strBirthday = Date.Parse(strNowKanjyaBirthday)

            ' Each single quote in the patient code is doubled so the code stays inside its quoted
            ' SQL string. The entry date and the birthday go between # marks, the date-literal
            ' delimiters this query uses, without further change. All three conditions must match,
            ' so a row with the same code but another birthday or entry date is not returned.
            strSQL = "SELECT * FROM 発行情報 WHERE 患者番号='" & Replace(strNowkanjyaCode, "'", "''") & "' AND 記入日=#" _
                            & strNowInputDay & "# AND 生年月日=#" & strBirthday & "#"

            ' Execute_Query_OleDB interprets the second argument 1 and produces the returned
            ' count. This method only relies on that call having placed its result in
            ' OledbDataRdr.
            lngRecCt = Execute_Query_OleDB(strSQL, 1)

            ' When the query produced no reader or an empty result, both checks let the method
            ' fall through to Return 0 and every control is left untouched.
            If OledbDataRdr IsNot Nothing Then
                If OledbDataRdr.HasRows Then
                    ' When more than one row matches, each pass overwrites the text boxes, radio
                    ' buttons and combo boxes, so the last row's values are the ones shown. A
                    ' checkbox ticked by any earlier row stays ticked, because the checkbox blocks
                    ' below never set False.
                    While OledbDataRdr.Read

                        ' Flag columns are compared as trimmed text against "1". ToString turns a
                        ' DBNull into an empty string, so a null flag leaves the checkbox as it
                        ' was.
                        If OledbDataRdr("サービス計画同意").ToString.Trim = "1" Then
                            chkDoui.Checked = True
                        End If

                        ' The value is handed straight to the control's Value, and DBNull cannot
                        ' be converted to a date, so the column is tested for DBNull first. A null
                        ' date keeps whatever the control already held.
                        If IsDBNull(OledbDataRdr("最終診察日")) = False Then
                            txtShinsatuDay.Value = OledbDataRdr("最終診察日")
                        End If

                        If IsDBNull(OledbDataRdr("記入日")) = False Then
                            txtInputDay.Value = OledbDataRdr("記入日")
                        End If

                        ' Skipping DBNull keeps the doctor name already shown in cmbDoctor instead
                        ' of blanking it.
                        If IsDBNull(OledbDataRdr("医師名")) = False Then
                            cmbDoctor.Text = OledbDataRdr("医師名").ToString
                        End If

                        If OledbDataRdr("意見書作成初回").ToString.Trim = "1" Then
                            chkSyokai.Checked = True
                        End If

                        ' Plain text columns are assigned without a check. A DBNull becomes an
                        ' empty string, so these boxes are cleared when the column is null.
                        txtJikyuNumber.Text = OledbDataRdr("受給者番号").ToString.Trim

                        ' The checks from here through chkTakaOther map one flag column to each
                        ' control. They are independent, so several can be ticked together,
                        ' including chkTakaNashi alongside the others if their columns hold "1".
                        If OledbDataRdr("他科受診無").ToString.Trim = "1" Then
                            chkTakaNashi.Checked = True
                        End If

                        If OledbDataRdr("他科内科").ToString.Trim = "1" Then
                            chkNaika.Checked = True
                        End If

                        If OledbDataRdr("他科精神科").ToString.Trim = "1" Then
                            chkSeishin.Checked = True
                        End If

                        If OledbDataRdr("他科外科").ToString.Trim = "1" Then
                            chkGeka.Checked = True
                        End If

                        If OledbDataRdr("他科整形外科").ToString.Trim = "1" Then
                            chkSeikei.Checked = True
                        End If

                        If OledbDataRdr("他科脳神経外科").ToString.Trim = "1" Then
                            chkNoushinkei.Checked = True
                        End If

                        If OledbDataRdr("他科皮膚科").ToString.Trim = "1" Then
                            chkHifuka.Checked = True
                        End If

                        If OledbDataRdr("他科泌尿器科").ToString.Trim = "1" Then
                            chkHinyo.Checked = True
                        End If

                        If OledbDataRdr("他科婦人科").ToString.Trim = "1" Then
                            chkFujin.Checked = True
                        End If

                        If OledbDataRdr("他科眼科").ToString.Trim = "1" Then
                            chkGanka.Checked = True
                        End If

                        If OledbDataRdr("他科耳鼻咽喉科").ToString.Trim = "1" Then
                            chkJibika.Checked = True
                        End If

                        If OledbDataRdr("他科リハ").ToString.Trim = "1" Then
                            chkRiha.Checked = True
                        End If

                        If OledbDataRdr("他科歯科").ToString.Trim = "1" Then
                            chkShika.Checked = True
                        End If

                        If OledbDataRdr("他科その他").ToString.Trim = "1" Then
                            chkTakaOther.Checked = True
                        End If

                        txtTakaOther.Text = OledbDataRdr("他科その他内容").ToString.Trim
                        txtByomei1.Text = OledbDataRdr("傷病名1").ToString.Trim
                        ' ToString on a date value includes the time part. Removing " 0:00:00"
                        ' drops a midnight time so only the date remains. The trim runs first and
                        ' the replace second. A culture that writes midnight differently, for
                        ' example with a two-digit hour, would leave the time in the box. A null
                        ' column gives an empty box.
                        txtByomeiDay1.Text = OledbDataRdr("傷病名1開始日").ToString.Trim.Replace(" 0:00:00", "")
                        txtByomei2.Text = OledbDataRdr("傷病名2").ToString.Trim
                        txtByomeiDay2.Text = OledbDataRdr("傷病名2開始日").ToString.Trim.Replace(" 0:00:00", "")
                        txtByomei3.Text = OledbDataRdr("傷病名3").ToString.Trim
                        txtByomeiDay3.Text = OledbDataRdr("傷病名3開始日").ToString.Trim.Replace(" 0:00:00", "")


                        ' The same midnight-suffix removal is applied to both the start and the
                        ' end of each 入院歴 period.
                        txtNDay1Start.Text = OledbDataRdr("入院歴1開始日").ToString.Trim.Replace(" 0:00:00", "")
                        txtNDay1End.Text = OledbDataRdr("入院歴1終了日").ToString.Trim.Replace(" 0:00:00", "")
                        txtNDay1Byomei.Text = OledbDataRdr("入院歴1病名").ToString.Trim

                        txtNDay2Start.Text = OledbDataRdr("入院歴2開始日").ToString.Trim.Replace(" 0:00:00", "")
                        txtNDay2End.Text = OledbDataRdr("入院歴2終了日").ToString.Trim.Replace(" 0:00:00", "")
                        txtNDay2Byomei.Text = OledbDataRdr("入院歴2病名").ToString.Trim

                        txtAntei.Text = OledbDataRdr("症状としての安定性").ToString.Trim
                        txtToyaku.Text = OledbDataRdr("障害の直接の原因").ToString.Trim

                        ' Two-way choice: "1" selects optKikiudeR and "2" selects optKikiudeL. Any
                        ' other value, including null, sets both to False, so neither is selected.
                        optKikiudeR.Checked = OledbDataRdr("利き腕").ToString.Trim = "1"
                        optKikiudeL.Checked = OledbDataRdr("利き腕").ToString.Trim = "2"

                        ' "0" is treated as not entered, so the box keeps its previous text
                        ' instead of showing 0. For example, a stored 0 leaves txtShintyo
                        ' unchanged, while a stored 158 displays "158". Only the exact text "0" is
                        ' skipped, so a value stored as "0.0" would still be shown.
                        If OledbDataRdr("身長").ToString.Trim <> "0" Then
                            txtShintyo.Text = OledbDataRdr("身長").ToString.Trim
                        End If

                        If OledbDataRdr("体重").ToString.Trim <> "0" Then
                            txtTaijyu.Text = OledbDataRdr("体重").ToString.Trim
                        End If

                        ' Three-way radio group: each option gets the result of its own
                        ' comparison. A stored "2" gives optTaijyu1 False, optTaijyu2 True and
                        ' optTaijyu3 False. An empty or unexpected value such as "0" leaves all
                        ' three unchecked. Every radio group below follows this pattern with its
                        ' own column.
                        optTaijyu1.Checked = (OledbDataRdr("身体6ヶ月").ToString.Trim = "1")
                        optTaijyu2.Checked = (OledbDataRdr("身体6ヶ月").ToString.Trim = "2")
                        optTaijyu3.Checked = (OledbDataRdr("身体6ヶ月").ToString.Trim = "3")

                        ' Each finding section pairs a presence flag with its site text and its
                        ' grade groups. These are read independently, so a grade can be shown even
                        ' when the presence flag is not "1".
                        If OledbDataRdr("四肢欠損有無").ToString.Trim = "1" Then
                            chkShishi.Checked = True
                        End If

                        txtShishiBui.Text = OledbDataRdr("四肢欠損部位").ToString.Trim

                        If OledbDataRdr("麻痺有無").ToString.Trim = "1" Then
                            chkMahi.Checked = True
                        End If

                        ' The four 麻痺 limb groups each read their own column in turn. Options 1, 2
                        ' and 3 match the stored "1", "2" and "3".
                        optMahiRU1.Checked = (OledbDataRdr("麻痺右上肢").ToString.Trim = "1")
                        optMahiRU2.Checked = (OledbDataRdr("麻痺右上肢").ToString.Trim = "2")
                        optMahiRU3.Checked = (OledbDataRdr("麻痺右上肢").ToString.Trim = "3")

                        optMahiLU1.Checked = (OledbDataRdr("麻痺左上肢").ToString.Trim = "1")
                        optMahiLU2.Checked = (OledbDataRdr("麻痺左上肢").ToString.Trim = "2")
                        optMahiLU3.Checked = (OledbDataRdr("麻痺左上肢").ToString.Trim = "3")

                        optMahiRD1.Checked = (OledbDataRdr("麻痺右下肢").ToString.Trim = "1")
                        optMahiRD2.Checked = (OledbDataRdr("麻痺右下肢").ToString.Trim = "2")
                        optMahiRD3.Checked = (OledbDataRdr("麻痺右下肢").ToString.Trim = "3")

                        optMahiLD1.Checked = (OledbDataRdr("麻痺左下肢").ToString.Trim = "1")
                        optMahiLD2.Checked = (OledbDataRdr("麻痺左下肢").ToString.Trim = "2")
                        optMahiLD3.Checked = (OledbDataRdr("麻痺左下肢").ToString.Trim = "3")

                        txtMahiBui.Text = OledbDataRdr("麻痺その他部位").ToString.Trim

                        ' 麻痺その他程度 grades the free-text site loaded into txtMahiBui just above.
                        optMahiOther1.Checked = (OledbDataRdr("麻痺その他程度").ToString.Trim = "1")
                        optMahiOther2.Checked = (OledbDataRdr("麻痺その他程度").ToString.Trim = "2")
                        optMahiOther3.Checked = (OledbDataRdr("麻痺その他程度").ToString.Trim = "3")


                        ' The 筋力の低下 section has a second radio group, 筋力の低下6ヶ月, next to the grade.
                        ' Both use the three-value pattern.
                        If OledbDataRdr("筋力の低下").ToString.Trim = "1" Then
                            chkKinryoku.Checked = True
                        End If

                        txtKinryokuBui.Text = OledbDataRdr("筋力の低下部位").ToString.Trim

                        optKinryoku1.Checked = (OledbDataRdr("筋力の低下程度").ToString.Trim = "1")
                        optKinryoku2.Checked = (OledbDataRdr("筋力の低下程度").ToString.Trim = "2")
                        optKinryoku3.Checked = (OledbDataRdr("筋力の低下程度").ToString.Trim = "3")

                        optKinryokuTeika1.Checked = (OledbDataRdr("筋力の低下6ヶ月").ToString.Trim = "1")
                        optKinryokuTeika2.Checked = (OledbDataRdr("筋力の低下6ヶ月").ToString.Trim = "2")
                        optKinryokuTeika3.Checked = (OledbDataRdr("筋力の低下6ヶ月").ToString.Trim = "3")

                        If OledbDataRdr("関節の拘縮有無").ToString.Trim = "1" Then
                            chkKansetu.Checked = True
                        End If

                        ' Six joint groups follow, one column per joint and side. Each maps to
                        ' three radio buttons whose name suffix 1, 2 or 3 matches the stored
                        ' digit.
                        optKataR1.Checked = (OledbDataRdr("肩関節右").ToString.Trim = "1")
                        optKataR2.Checked = (OledbDataRdr("肩関節右").ToString.Trim = "2")
                        optKataR3.Checked = (OledbDataRdr("肩関節右").ToString.Trim = "3")

                        optKataL1.Checked = (OledbDataRdr("肩関節左").ToString.Trim = "1")
                        optKataL2.Checked = (OledbDataRdr("肩関節左").ToString.Trim = "2")
                        optKataL3.Checked = (OledbDataRdr("肩関節左").ToString.Trim = "3")

                        optHijiR1.Checked = (OledbDataRdr("肘関節右").ToString.Trim = "1")
                        optHijiR2.Checked = (OledbDataRdr("肘関節右").ToString.Trim = "2")
                        optHijiR3.Checked = (OledbDataRdr("肘関節右").ToString.Trim = "3")

                        optHijiL1.Checked = (OledbDataRdr("肘関節左").ToString.Trim = "1")
                        optHijiL2.Checked = (OledbDataRdr("肘関節左").ToString.Trim = "2")
                        optHijiL3.Checked = (OledbDataRdr("肘関節左").ToString.Trim = "3")

                        optKokanR1.Checked = (OledbDataRdr("股関節右").ToString.Trim = "1")
                        optKokanR2.Checked = (OledbDataRdr("股関節右").ToString.Trim = "2")
                        optKokanR3.Checked = (OledbDataRdr("股関節右").ToString.Trim = "3")

                        optKokanL1.Checked = (OledbDataRdr("股関節左").ToString.Trim = "1")
                        optKokanL2.Checked = (OledbDataRdr("股関節左").ToString.Trim = "2")
                        optKokanL3.Checked = (OledbDataRdr("股関節左").ToString.Trim = "3")

                        optHizaR1.Checked = (OledbDataRdr("膝関節右").ToString.Trim = "1")
                        optHizaR2.Checked = (OledbDataRdr("膝関節右").ToString.Trim = "2")
                        optHizaR3.Checked = (OledbDataRdr("膝関節右").ToString.Trim = "3")

                        optHizaL1.Checked = (OledbDataRdr("膝関節左").ToString.Trim = "1")
                        optHizaL2.Checked = (OledbDataRdr("膝関節左").ToString.Trim = "2")
                        optHizaL3.Checked = (OledbDataRdr("膝関節左").ToString.Trim = "3")

                        ' The free-text joint site and its 関節その他 grade cover joints outside the
                        ' six fixed groups above.
                        txtKansetuBui.Text = OledbDataRdr("関節その他部位").ToString.Trim

                        optKansetuOther1.Checked = (OledbDataRdr("関節その他").ToString.Trim = "1")
                        optKansetuOther2.Checked = (OledbDataRdr("関節その他").ToString.Trim = "2")
                        optKansetuOther3.Checked = (OledbDataRdr("関節その他").ToString.Trim = "3")

                        ' 関節痛み uses the same layout as 筋力の低下: a flag, site text, a grade and a
                        ' six-month group.
                        If OledbDataRdr("関節痛み有無").ToString.Trim = "1" Then
                            chkKansetuItami.Checked = True
                        End If

                        txtKansetuItamiBui.Text = OledbDataRdr("関節痛み部位").ToString.Trim

                        optKansetuItami1.Checked = (OledbDataRdr("関節痛み程度").ToString.Trim = "1")
                        optKansetuItami2.Checked = (OledbDataRdr("関節痛み程度").ToString.Trim = "2")
                        optKansetuItami3.Checked = (OledbDataRdr("関節痛み程度").ToString.Trim = "3")

                        optKansetuItamiKeika1.Checked = (OledbDataRdr("関節痛み6ヶ月").ToString.Trim = "1")
                        optKansetuItamiKeika2.Checked = (OledbDataRdr("関節痛み6ヶ月").ToString.Trim = "2")
                        optKansetuItamiKeika3.Checked = (OledbDataRdr("関節痛み6ヶ月").ToString.Trim = "3")

                        ' The 失調 section has five groups, with 失調体幹 read between the upper and
                        ' lower limbs.
                        If OledbDataRdr("失調の有無").ToString.Trim = "1" Then
                            chkShittyo.Checked = True
                        End If

                        optShittyoRU1.Checked = (OledbDataRdr("失調上肢右").ToString.Trim = "1")
                        optShittyoRU2.Checked = (OledbDataRdr("失調上肢右").ToString.Trim = "2")
                        optShittyoRU3.Checked = (OledbDataRdr("失調上肢右").ToString.Trim = "3")

                        optShittyoLU1.Checked = (OledbDataRdr("失調上肢左").ToString.Trim = "1")
                        optShittyoLU2.Checked = (OledbDataRdr("失調上肢左").ToString.Trim = "2")
                        optShittyoLU3.Checked = (OledbDataRdr("失調上肢左").ToString.Trim = "3")

                        optShittyoTaikan1.Checked = (OledbDataRdr("失調体幹").ToString.Trim = "1")
                        optShittyoTaikan2.Checked = (OledbDataRdr("失調体幹").ToString.Trim = "2")
                        optShittyoTaikan3.Checked = (OledbDataRdr("失調体幹").ToString.Trim = "3")

                        optShittyoRD1.Checked = (OledbDataRdr("失調下肢右").ToString.Trim = "1")
                        optShittyoRD2.Checked = (OledbDataRdr("失調下肢右").ToString.Trim = "2")
                        optShittyoRD3.Checked = (OledbDataRdr("失調下肢右").ToString.Trim = "3")

                        optShittyoLD1.Checked = (OledbDataRdr("失調下肢左").ToString.Trim = "1")
                        optShittyoLD2.Checked = (OledbDataRdr("失調下肢左").ToString.Trim = "2")
                        optShittyoLD3.Checked = (OledbDataRdr("失調下肢左").ToString.Trim = "3")

                        ' 褥瘡 and the other-skin-disease section below share the layout of a flag,
                        ' site text and a three-value grade.
                        If OledbDataRdr("褥瘡の有無").ToString.Trim = "1" Then
                            chkJyokuso.Checked = True
                        End If

                        txtJyokusoBui.Text = OledbDataRdr("褥瘡部位").ToString.Trim


                        optJyokuso1.Checked = (OledbDataRdr("褥瘡程度").ToString.Trim = "1")
                        optJyokuso2.Checked = (OledbDataRdr("褥瘡程度").ToString.Trim = "2")
                        optJyokuso3.Checked = (OledbDataRdr("褥瘡程度").ToString.Trim = "3")

                        If OledbDataRdr("その他の皮膚疾患の有無").ToString.Trim = "1" Then
                            chkHifu.Checked = True
                        End If

                        txtHifuBui.Text = OledbDataRdr("その他の皮膚疾患部位").ToString.Trim

                        optHifu1.Checked = (OledbDataRdr("その他の皮膚疾患程度").ToString.Trim = "1")
                        optHifu2.Checked = (OledbDataRdr("その他の皮膚疾患程度").ToString.Trim = "2")
                        optHifu3.Checked = (OledbDataRdr("その他の皮膚疾患程度").ToString.Trim = "3")


                        ' chkKodoUmu is the overall presence flag. chkKodo1 to chkKodo11 are read
                        ' from their own columns and are set regardless of it.
                        If OledbDataRdr("行動上の障害の有無").ToString.Trim = "1" Then
                            chkKodoUmu.Checked = True
                        End If

                        If OledbDataRdr("行動上昼夜逆転").ToString.Trim = "1" Then
                            chkKodo1.Checked = True
                        End If

                        If OledbDataRdr("行動上暴言").ToString.Trim = "1" Then
                            chkKodo2.Checked = True
                        End If

                        If OledbDataRdr("行動上自傷").ToString.Trim = "1" Then
                            chkKodo3.Checked = True
                        End If

                        If OledbDataRdr("行動上他害").ToString.Trim = "1" Then
                            chkKodo4.Checked = True
                        End If

                        If OledbDataRdr("行動上支援への抵抗").ToString.Trim = "1" Then
                            chkKodo5.Checked = True
                        End If

                        If OledbDataRdr("行動上徘徊").ToString.Trim = "1" Then
                            chkKodo6.Checked = True
                        End If

                        If OledbDataRdr("行動上危険認識困難").ToString.Trim = "1" Then
                            chkKodo7.Checked = True
                        End If

                        If OledbDataRdr("行動上不潔行為").ToString.Trim = "1" Then
                            chkKodo8.Checked = True
                        End If

                        If OledbDataRdr("行動上異食").ToString.Trim = "1" Then
                            chkKodo9.Checked = True
                        End If

                        If OledbDataRdr("行動上性的").ToString.Trim = "1" Then
                            chkKodo10.Checked = True
                        End If

                        If OledbDataRdr("行動上その他").ToString.Trim = "1" Then
                            chkKodo11.Checked = True
                        End If

                        txtKodoOther.Text = OledbDataRdr("行動上その他内容").ToString.Trim

                        ' This is another date column shown as text, with the midnight time suffix
                        ' removed like the others.
                        txtSeishinHanteiJiki.Text = OledbDataRdr("精神症状判定時期").ToString.Trim.Replace(" 0:00:00", "")

                        ' Combo boxes are filled by matching. strMst holds the stored label, and
                        ' FindString returns the index of the first item whose text starts with
                        ' it, ignoring case, or -1 if none does. That index becomes SelectedIndex.
                        ' For instance, with items "2 X" and "20 Y", a stored "2" selects the
                        ' first one. A value that matches nothing gives -1, which clears the
                        ' selection. The combo boxes must already hold their items when this runs,
                        ' or every lookup yields -1.
                        strMst = OledbDataRdr("精神症状評価").ToString.Trim
                        lngMst = cmbSeishinSyojo.FindString(strMst)
                        cmbSeishinSyojo.SelectedIndex = lngMst

                        strMst = OledbDataRdr("能力障害評価").ToString.Trim
                        lngMst = cmbNoryokuSyogai.FindString(strMst)
                        cmbNoryokuSyogai.SelectedIndex = lngMst

                        txtSeikatuHanteiJiki.Text = OledbDataRdr("生活障害評価時期").ToString.Trim.Replace(" 0:00:00", "")

                        ' The seven 生活障害 combo boxes repeat the same lookup, each with its own
                        ' column. strMst and lngMst are scratch values and carry nothing from one
                        ' box to the next.
                        strMst = OledbDataRdr("生活障害食事").ToString.Trim
                        lngMst = cmbSyokuji.FindString(strMst)
                        cmbSyokuji.SelectedIndex = lngMst

                        strMst = OledbDataRdr("生活障害生活リズム").ToString.Trim
                        lngMst = cmbSeikatuRizumu.FindString(strMst)
                        cmbSeikatuRizumu.SelectedIndex = lngMst

                        strMst = OledbDataRdr("生活障害保清").ToString.Trim
                        lngMst = cmbHosei.FindString(strMst)
                        cmbHosei.SelectedIndex = lngMst

                        strMst = OledbDataRdr("生活障害金銭管理").ToString.Trim
                        lngMst = cmbKinsen.FindString(strMst)
                        cmbKinsen.SelectedIndex = lngMst

                        strMst = OledbDataRdr("生活障害服薬管理").ToString.Trim
                        lngMst = cmbFukuyaku.FindString(strMst)
                        cmbFukuyaku.SelectedIndex = lngMst

                        strMst = OledbDataRdr("生活障害対人関係").ToString.Trim
                        lngMst = cmbTaijin.FindString(strMst)
                        cmbTaijin.SelectedIndex = lngMst

                        strMst = OledbDataRdr("生活障害社会的適応").ToString.Trim
                        lngMst = cmbTekio.FindString(strMst)
                        cmbTekio.SelectedIndex = lngMst


                        ' This uses the same layout as the behaviour section: chkShinkeiUmu is the
                        ' overall flag, and chkShinkei1 to chkShinkei11 are independent items.
                        If OledbDataRdr("精神神経症状の有無").ToString.Trim = "1" Then
                            chkShinkeiUmu.Checked = True
                        End If

                        If OledbDataRdr("精神神経意識障害").ToString.Trim = "1" Then
                            chkShinkei1.Checked = True
                        End If

                        If OledbDataRdr("精神神経記憶障害").ToString.Trim = "1" Then
                            chkShinkei2.Checked = True
                        End If

                        If OledbDataRdr("精神神経注意障害").ToString.Trim = "1" Then
                            chkShinkei3.Checked = True
                        End If

                        If OledbDataRdr("精神神経遂行機能障害").ToString.Trim = "1" Then
                            chkShinkei4.Checked = True
                        End If

                        If OledbDataRdr("精神神経社会的行動障害").ToString.Trim = "1" Then
                            chkShinkei5.Checked = True
                        End If

                        If OledbDataRdr("精神神経その他の認知機能障害").ToString.Trim = "1" Then
                            chkShinkei6.Checked = True
                        End If

                        If OledbDataRdr("精神神経気分障害").ToString.Trim = "1" Then
                            chkShinkei7.Checked = True
                        End If

                        If OledbDataRdr("精神神経睡眠障害").ToString.Trim = "1" Then
                            chkShinkei8.Checked = True
                        End If

                        If OledbDataRdr("精神神経幻覚").ToString.Trim = "1" Then
                            chkShinkei9.Checked = True
                        End If

                        If OledbDataRdr("精神神経妄想").ToString.Trim = "1" Then
                            chkShinkei10.Checked = True
                        End If

                        If OledbDataRdr("精神神経その他").ToString.Trim = "1" Then
                            chkShinkei11.Checked = True
                        End If

                        txtShinkeiOther.Text = OledbDataRdr("精神神経その他内容").ToString.Trim

                        ' Two-way group: "1" selects optSenmonka1 and "2" selects optSenmonka2;
                        ' anything else leaves both clear. The detail text is loaded whatever the
                        ' choice.
                        optSenmonka1.Checked = (OledbDataRdr("専門家受診の有無").ToString.Trim = "1")
                        optSenmonka2.Checked = (OledbDataRdr("専門家受診の有無").ToString.Trim = "2")
                        txtSenmonka.Text = OledbDataRdr("専門家受診の内容").ToString.Trim

                        ' This is the only group here with a fourth option; a stored "4" selects
                        ' optTenkan4.
                        optTenkan1.Checked = (OledbDataRdr("てんかん").ToString.Trim = "1")
                        optTenkan2.Checked = (OledbDataRdr("てんかん").ToString.Trim = "2")
                        optTenkan3.Checked = (OledbDataRdr("てんかん").ToString.Trim = "3")
                        optTenkan4.Checked = (OledbDataRdr("てんかん").ToString.Trim = "4")

                        ' chkIryoUmu is the overall flag. chkIryo1 to chkIryo14 follow the column
                        ' order, with the suction count text read between chkIryo10 and chkIryo11.
                        If OledbDataRdr("特別な医療有無").ToString.Trim = "1" Then
                            chkIryoUmu.Checked = True
                        End If

                        If OledbDataRdr("特別点滴管理").ToString.Trim = "1" Then
                            chkIryo1.Checked = True
                        End If

                        If OledbDataRdr("特別中心静脈").ToString.Trim = "1" Then
                            chkIryo2.Checked = True
                        End If

                        If OledbDataRdr("特別透析").ToString.Trim = "1" Then
                            chkIryo3.Checked = True
                        End If

                        If OledbDataRdr("特別ストーマ").ToString.Trim = "1" Then
                            chkIryo4.Checked = True
                        End If

                        If OledbDataRdr("特別酸素療法").ToString.Trim = "1" Then
                            chkIryo5.Checked = True
                        End If

                        If OledbDataRdr("特別レスピレータ").ToString.Trim = "1" Then
                            chkIryo6.Checked = True
                        End If

                        If OledbDataRdr("特別気管切開").ToString.Trim = "1" Then
                            chkIryo7.Checked = True
                        End If

                        If OledbDataRdr("特別疼痛").ToString.Trim = "1" Then
                            chkIryo8.Checked = True
                        End If

                        If OledbDataRdr("特別経管栄養").ToString.Trim = "1" Then
                            chkIryo9.Checked = True
                        End If

                        If OledbDataRdr("特別喀痰吸引").ToString.Trim = "1" Then
                            chkIryo10.Checked = True
                        End If

                        ' The count is stored as text and shown as it is, or empty when null.
                        txtKakutan.Text = OledbDataRdr("特別喀痰吸引回数").ToString.Trim

                        If OledbDataRdr("特別導尿").ToString.Trim = "1" Then
                            chkIryo11.Checked = True
                        End If

                        If OledbDataRdr("特別モニター").ToString.Trim = "1" Then
                            chkIryo12.Checked = True
                        End If

                        If OledbDataRdr("特別褥瘡").ToString.Trim = "1" Then
                            chkIryo13.Checked = True
                        End If

                        If OledbDataRdr("特別失禁").ToString.Trim = "1" Then
                            chkIryo14.Checked = True
                        End If

                        ' Fourteen service flags map to chkService1 through chkService14 in column
                        ' order. Each tick depends only on its own column.
                        If OledbDataRdr("サービス尿失禁").ToString.Trim = "1" Then
                            chkService1.Checked = True
                        End If

                        If OledbDataRdr("サービス転倒骨折").ToString.Trim = "1" Then
                            chkService2.Checked = True
                        End If

                        If OledbDataRdr("サービス徘徊").ToString.Trim = "1" Then
                            chkService3.Checked = True
                        End If

                        If OledbDataRdr("サービス褥瘡").ToString.Trim = "1" Then
                            chkService4.Checked = True
                        End If

                        If OledbDataRdr("サービス嚥下").ToString.Trim = "1" Then
                            chkService5.Checked = True
                        End If

                        If OledbDataRdr("サービス腸閉塞").ToString.Trim = "1" Then
                            chkService6.Checked = True
                        End If

                        If OledbDataRdr("サービス易感染性").ToString.Trim = "1" Then
                            chkService7.Checked = True
                        End If

                        If OledbDataRdr("サービス心肺機能の低下").ToString.Trim = "1" Then
                            chkService8.Checked = True
                        End If

                        If OledbDataRdr("サービス疼痛").ToString.Trim = "1" Then
                            chkService9.Checked = True
                        End If

                        If OledbDataRdr("サービス脱水").ToString.Trim = "1" Then
                            chkService10.Checked = True
                        End If

                        If OledbDataRdr("サービス行動障害").ToString.Trim = "1" Then
                            chkService11.Checked = True
                        End If

                        If OledbDataRdr("サービス精神症状の増悪").ToString.Trim = "1" Then
                            chkService12.Checked = True
                        End If

                        If OledbDataRdr("サービスけいれん発作").ToString.Trim = "1" Then
                            chkService13.Checked = True
                        End If

                        If OledbDataRdr("サービスその他").ToString.Trim = "1" Then
                            chkService14.Checked = True
                        End If

                        ' The free-text service notes and the 障害福祉 items are copied without a
                        ' check, so null columns clear these boxes.
                        txtServiceOther.Text = OledbDataRdr("サービスその他内容").ToString.Trim
                        txtServiceTaisyo.Text = OledbDataRdr("サービス対処方針").ToString.Trim
                        txtServiceKetuatu.Text = OledbDataRdr("障害福祉血圧").ToString.Trim
                        txtServiceEnge.Text = OledbDataRdr("障害福祉嚥下").ToString.Trim
                        txtServiceSessyoku.Text = OledbDataRdr("障害福祉摂食").ToString.Trim
                        txtServiceIdo.Text = OledbDataRdr("障害福祉移動").ToString.Trim
                        txtServiceKodo.Text = OledbDataRdr("障害福祉行動障害").ToString.Trim
                        txtServiceSeishin.Text = OledbDataRdr("障害福祉精神症状").ToString.Trim
                        txtServiceOther2.Text = OledbDataRdr("障害福祉その他").ToString.Trim


                        ' Three-way group for 感染症の有無, matched the same way as the other radio
                        ' groups.
                        optKansen1.Checked = (OledbDataRdr("感染症の有無").ToString.Trim = "1")
                        optKansen2.Checked = (OledbDataRdr("感染症の有無").ToString.Trim = "2")
                        optKansen3.Checked = (OledbDataRdr("感染症の有無").ToString.Trim = "3")


                        txtKansen.Text = OledbDataRdr("感染症内容").ToString.Trim

                        ' This is the last column read; after it the loop moves on to the next
                        ' row, if there is one.
                        txtTokki.Text = OledbDataRdr("その他特記すべき事項").ToString.Trim


                    End While
                End If
            End If


        Catch ex As Exception
            ' Any failure lands here: an unreadable birthday, a query error, a column name missing
            ' from the result, or a value a control rejects. Controls filled before the failing
            ' line keep their new values, and the rest keep their old ones. The user sees the
            ' exception message and the caller gets -1.
            lngRtn = -1
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        ' The result is 0 on success or when nothing matched, and -1 after an error. The caller
        ' cannot use this value to tell a missing row from a loaded one.
        Return lngRtn

    End Function

#End Region

End Class
