Option Strict Off
Option Explicit On
Imports System
Imports System.Data.OleDb
Imports System.Text
Imports AdvanceSoftware.VBReport8

''' <summary>
''' Shared state for the opinion form: the current patient, the entry date, printer and check-mark
''' settings, plus INI load and save. Other forms fill these fields before Print_Data runs.
''' </summary>
Module basORCA_SyogaiShien

    ''' <summary>
    ''' Print_Data reads these fields directly. They must hold the current patient's data before it
    ''' is called.
    ''' </summary>
    Public strNowkanjyaCode As String = ""
    ''' <summary>
    ''' The kanji name goes to E6 on the first sheet and, prefixed with "氏名：", to F3 on the second
    ''' sheet, so this one field feeds both pages.
    ''' </summary>
    Public strNowkanjyaName As String = ""
    ''' <summary>
    ''' Written unchanged to N5 on the first sheet; no trimming or conversion is applied.
    ''' </summary>
    Public strNowKanjyaKana As String = ""
    ''' <summary>
    ''' Only the exact text "男" ticks the male box. Any other value, including empty, ticks the
    ''' female box.
    ''' </summary>
    Public strNowKanjyaSex As String = ""
    ''' <summary>
    ''' Parsed with DateTime.Parse for the era boxes and the age. An unparseable value throws inside
    ''' Print_Data, which shows the error and leaves the preview unchanged.
    ''' </summary>
    Public strNowKanjyaBirthday As String = ""
    ''' <summary>
    ''' The postal code, address and phone number below are copied as plain text to AH5, AG6 and AK9
    ''' on the first sheet, with no formatting applied.
    ''' </summary>
    Public strNowKanjyaZip As String = ""
    Public strNowKanjyaAddress As String = ""
    Public strNowKanjyaTel As String = ""
    ''' <summary>
    ''' Read by position in Print_Data: year at offsets 0-3, month at 5-6, day at 8-9 (e.g.
    ''' "2024/03/15"). Any other layout makes Integer.Parse throw.
    ''' </summary>
    Public strNowInputDay As String = ""
    Public intNewData As Integer = 0

    ''' <summary>
    ''' Declared with upper bound 3, so each array holds four entries, indices 0 to 3.
    ''' </summary>
    Public strWByomei(3) As String
    Public strWByomeiDay(3) As String

    'システム変数
    Public strSearchInputData_sql As String = ""
    Public strResultInputData As String = ""

    ''' <summary>
    ''' Filled by Get_Sys from the PrinterName key and written back by Put_Sys; Print_Data does not
    ''' read it.
    ''' </summary>
    Public strPrinterName As String = ""
    ''' <summary>
    ''' Every tick box in Print_Data receives this text rather than a fixed mark, so Get_Sys has to
    ''' run before Print_Data. Until then the field is empty and each tick is written as empty text.
    ''' </summary>
    Public strCheckChar As String = ""

    '******************************************************************************
    '機能：システム環境情報取得
    '
    '返り値：なし
    '
    '機能説明：
    '
    '備考：
    '******************************************************************************
    Public Function Get_Sys() As Integer
        ' Receives each read's return value in turn. Every call overwrites the previous one, so
        ' only the last read's result is held when the function returns.
        Dim intRet As Integer

        ' One buffer is reused for every key. Each read replaces its contents, so ToString is
        ' taken right after each call, before the next key is read.
        Dim strValue As New StringBuilder
        ' The capacity is passed as the size argument of every read below, so it sets how much
        ' room each value is given in the buffer.
        strValue.Capacity = 256
        Dim strFileName As String

        ' The INI file sits next to the executable and is named after it. A trailing backslash is
        ' added only when missing, so "C:\App" and "C:\App\" give the same path.
        strFileName = System.Windows.Forms.Application.StartupPath
        If strFileName.EndsWith("\") Then
        Else
            strFileName = strFileName & "\"
        End If
        ' With a startup path "C:\App" and an executable name "Foo" returned by Get_AppExeName2,
        ' the path becomes "C:\App\Foo.ini". Put_Sys builds the path by the same steps.
        strFileName = strFileName & basNetKyoutu7.Get_AppExeName2() & ".ini"

        ' All keys live in the [Option] section. A missing key yields the empty default, so the
        ' form prints blank clinic details rather than failing.
        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "HospitalAddress", "", strValue, strValue.Capacity, strFileName)
        ' The clinic values are stored in fields of basORCA_API7_Get_Hospital_Infomation, not in
        ' this module. Print_Data later reads the name, address, phone and fax from there for M18,
        ' M21, AO18 and AO21.
        basORCA_API7_Get_Hospital_Infomation.strHospitalAddress = strValue.ToString

        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "HospitalName", "", strValue, strValue.Capacity, strFileName)
        basORCA_API7_Get_Hospital_Infomation.strHospitalName = strValue.ToString

        ' Both doctor keys are loaded here and saved by Put_Sys, but Print_Data fills the doctor
        ' cell M16 from the record's 医師名 column, not from these fields.
        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "HospitalDoctor1", "", strValue, strValue.Capacity, strFileName)
        basORCA_API7_Get_Hospital_Infomation.strHospitalDoctor1 = strValue.ToString

        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "HospitalDoctor2", "", strValue, strValue.Capacity, strFileName)
        basORCA_API7_Get_Hospital_Infomation.strHospitalDoctor2 = strValue.ToString

        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "HospitalTel", "", strValue, strValue.Capacity, strFileName)
        basORCA_API7_Get_Hospital_Infomation.strHospitalTel = strValue.ToString

        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "HospitalFax", "", strValue, strValue.Capacity, strFileName)
        basORCA_API7_Get_Hospital_Infomation.strHospitalFax = strValue.ToString

        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "PrinterName", "", strValue, strValue.Capacity, strFileName)
        ' Uses the same buffer as the other keys. ToString is called right after the read, so this
        ' value is captured before the CheckChar read replaces the contents.
        strPrinterName = strValue.ToString

        ' This mark is written into every tick box on both sheets. It defaults to "レ" when the key
        ' is absent.
        intRet = basNetKyoutu7.GetPrivateProfileString("Option", "CheckChar", "レ", strValue, strValue.Capacity, strFileName)
        strCheckChar = strValue.ToString


        ' Always returns 0; the read results in intRet are not checked.
        Return 0

    End Function

    ''' <summary>
    ''' Maps a group of three option buttons to "1", "2" or "3". The first checked button wins, in
    ''' argument order. "0" is returned when none is checked or when reading any button throws.
    ''' </summary>
    Public Function Get_Values_OptButton(ByVal objWork1 As System.Windows.Forms.RadioButton, ByVal objWork2 As System.Windows.Forms.RadioButton, ByVal objWork3 As System.Windows.Forms.RadioButton) As String
        ' Because the result starts at "0", a group with no checked button falls through all three
        ' tests and returns "0" with no further assignment.
        Dim strRtn As String = "0"

        ' Reading Checked on an argument that is Nothing throws a NullReferenceException, which
        ' the Catch below turns into "0".
        Try
            ' The tests run in argument order. If objWork1 and objWork3 are both checked, "1" is
            ' returned and objWork3 is never read.
            If objWork1.Checked = True Then
                strRtn = "1"
            ElseIf objWork2.Checked = True Then
                strRtn = "2"
            ElseIf objWork3.Checked = True Then
                strRtn = "3"
            End If
        Catch ex As System.Exception
            ' Falls back to "0", the same value as "nothing selected", so callers see no
            ' difference between the two cases.
            strRtn = "0"
        End Try

        ' The result is always one of the four strings "0" to "3", never Nothing.
        Return strRtn

    End Function

    ''' <summary>
    ''' Builds the two-sheet opinion form for strNowkanjyaCode and strNowInputDay and hands the
    ''' result to the preview control. Returns 1 when no record matches. Otherwise it returns the
    ''' Integer default 0; an exception raised while filling shows its message and returns -1
    ''' without updating the preview.
    ''' </summary>
    Public Function Print_Data(ByVal objVB8Rep As CellReport, ByVal strWFile As String, ByVal strWSName As String, ByVal objPreview As ViewerControl, ByVal strWDoc As String) As Integer

        ' Scratch text reused for the recipient number, each converted era date and each scale
        ' value. Every use assigns it before reading, so no value carries over from one section to
        ' the next.
        Dim strWork As String = ""
        ' Holds the era initial taken from offset 0 of the most recently converted date. It is
        ' reassigned before each era test.
        Dim strWg As String = ""

        ' Loop counter and scratch integers, reused for the year, month and day of each date. Each
        ' section sets them before it writes.
        Dim wW1 As Integer = 0
        Dim wW2 As Integer = 0
        Dim wW3 As Integer = 0

        ' The query's return value is stored but not tested. Success is judged by the state of the
        ' shared reader instead.
        Dim intRtn As Integer
        Dim strSql As String = ""

        ' Every step below runs inside this Try: the query, each Integer.Parse and DateTime.Parse,
        ' and every report call. Any failure therefore ends in the Catch at the bottom.
        Try
            ' Single quotes in the patient number are doubled so the value stays inside its string
            ' literal. Any '#' is stripped from the date because Access date literals are
            ' delimited by '#'. strNowInputDay must therefore be a date text Access can read.
            strSql = "SELECT * FROM 発行情報 WHERE 患者番号='" & strNowkanjyaCode.Replace("'", "''") & "' AND 記入日=#" & strNowInputDay.Replace("#", "") & "#"

            ' The query result is left in the shared basAdodotnet_Access.OledbDataRdr. The checks
            ' below and every column read in this method use that reader.
            intRtn = basAdodotnet_Access.Execute_Query_OleDB(strSql, 1)

            ' Guards both a missing reader and an empty result; either case returns 1 before any
            ' report is started.
            If basAdodotnet_Access.OledbDataRdr Is Nothing = False AndAlso basAdodotnet_Access.OledbDataRdr.HasRows = True Then
                ' Read moves to the first row. HasRows was checked just above, so this call
                ' returns True at least once.
                Do While basAdodotnet_Access.OledbDataRdr.Read()
                    ' Every Cell, Pos, Page and Report call below acts on the CellReport passed in
                    ' by the caller. This method neither creates nor disposes it.
                    With objVB8Rep
                        ' FileName must be set before Report.Start so the template is known when
                        ' the report begins.
                        .FileName = strWFile

                        '帳票の定義
                        .Report.Start(strWDoc)

                        '定義
                        .Report.File()

                        'シートの指定（用紙パターンと用紙の向き）初期値は横'
                        .Page.Start(strWSName, "1")

                        '受給者番号
                        strWork = basAdodotnet_Access.OledbDataRdr("受給者番号").ToString.Trim
                        ' The recipient number is spread one character per cell. Character n goes
                        ' to Pos(n + 41, 2), so a 10-character number fills Pos(42, 2) through
                        ' Pos(51, 2). An empty or blank number writes nothing.
                        If strWork.Length > 0 Then
                            ' The loop bound is the length after trimming, so leading or trailing
                            ' spaces in the stored number do not shift the digits.
                            wW2 = strWork.Length
                            For wW1 = 1 To wW2
                                ' Substring is zero-based while the counter starts at 1, hence wW1
                                ' - 1. For "12345", "1" lands at Pos(42, 2) and "5" at Pos(46, 2).
                                .Pos(wW1 + 41, 2).Value = strWork.Substring(wW1 - 1, 1)
                            Next
                        End If

                        '記入日---
                        wW1 = Integer.Parse(strNowInputDay.Substring(0, 4)) - 2018
                        ' Offsets 0-3 give the year, and 2018 is subtracted from it: "2024/03/15"
                        ' yields 2024 - 2018 = 6 in J3. No era check is made, so a year of 2018
                        ' gives 0.
                        .Cell("J3").Value = wW1

                        ' Offsets 5-6 give the month. "03" parses to 3, so O3 shows the month
                        ' without a leading zero.
                        wW1 = Integer.Parse(strNowInputDay.Substring(5, 2))
                        .Cell("O3").Value = wW1

                        ' Offsets 8-9 give the day, so "2024/03/15" puts 15 in S3.
                        wW1 = Integer.Parse(strNowInputDay.Substring(8, 2))
                        .Cell("S3").Value = wW1

                        '氏名　カナ
                        .Cell("N5").Value = strNowKanjyaKana
                        '漢字 
                        .Cell("E6").Value = strNowkanjyaName

                        '性別
                        If strNowKanjyaSex = "男" Then
                            ' The male and female ticks exclude each other: exactly one of AE6 and
                            ' AE8 is written for every record.
                            .Cell("AE6").Value = strCheckChar
                        Else
                            ' Reached for any value other than the exact text "男". This includes a
                            ' value with surrounding spaces, because the comparison is not
                            ' trimmed.
                            .Cell("AE8").Value = strCheckChar
                        End If

                        '生年月日　
                        strWork = basNetKyoutu7.Convert_Date_Wareki(DateTime.Parse(strNowKanjyaBirthday), 3)
                        ' Era initials M, T, S, H and R each tick one box. An unknown letter ticks
                        ' none, but year, month and day are still written.
                        If strWork.Substring(0, 1) = "M" Then
                            ' Throughout this method the text from Convert_Date_Wareki with format
                            ' 3 is read by position: the era letter at offset 0, a two-digit year
                            ' at 1-2, the month at 4-5 and the day at 7-8. The birth-era boxes all
                            ' sit in row 11.
                            .Cell("F11").Value = strCheckChar
                        ElseIf strWork.Substring(0, 1) = "T" Then
                            .Cell("I11").Value = strCheckChar
                        ElseIf strWork.Substring(0, 1) = "S" Then
                            .Cell("K11").Value = strCheckChar
                        ElseIf strWork.Substring(0, 1) = "H" Then
                            .Cell("M11").Value = strCheckChar
                        ElseIf strWork.Substring(0, 1) = "R" Then
                            .Cell("O11").Value = strCheckChar
                        End If
                        ' Under Option Strict Off the two-character text is converted to Integer
                        ' implicitly. "05" becomes 5, and non-numeric text throws.
                        wW1 = strWork.Substring(1, 2)
                        ' P9 receives the era year. A converted birthday with "05" at offsets 1-2
                        ' puts 5 in P9.
                        .Cell("P9").Value = wW1

                        wW1 = strWork.Substring(4, 2)
                        ' The birth month, taken from offsets 4-5, goes to S9.
                        .Cell("S9").Value = wW1

                        wW1 = strWork.Substring(7, 2)
                        ' The birth day, taken from offsets 7-8, goes to U9.
                        .Cell("U9").Value = wW1

                        '年齢
                        wW1 = basNetKyoutu7.Age(DateTime.Parse(strNowKanjyaBirthday), DateTime.Today)
                        ' The age is measured against DateTime.Today, not against strNowInputDay
                        ' or the record's entry date. Printing the same record on a later day can
                        ' therefore show a higher age than on the day it was entered.
                        .Cell("Z9").Value = wW1

                        '住所　郵便番号  住所 
                        .Cell("AH5").Value = strNowKanjyaZip

                        ' The address is written as a single text value; it is not split across
                        ' cells.
                        .Cell("AG6").Value = strNowKanjyaAddress
                        '電話
                        .Cell("AK9").Value = strNowKanjyaTel

                        '7 主治医意見書作成にあたっての説明
                        '医師の説明 1:している2:していない

                        If basAdodotnet_Access.OledbDataRdr("サービス計画同意").ToString = "1" Then
                            ' Only "1" ticks AJ14. Any other stored value, including null, ticks
                            ' AS14, so one of the two boxes is always marked.
                            .Cell("AJ14").Value = strCheckChar
                        Else
                            .Cell("AS14").Value = strCheckChar
                        End If

                        '主治医氏名 0
                        .Cell("M16").Value = basAdodotnet_Access.OledbDataRdr("医師名").ToString

                        '医療機関名　
                        .Cell("M18").Value = basORCA_API7_Get_Hospital_Infomation.strHospitalName
                        '医療機関の所在地
                        .Cell("M21").Value = basORCA_API7_Get_Hospital_Infomation.strHospitalAddress
                        '医療機関の電話番号
                        .Cell("AO18").Value = basORCA_API7_Get_Hospital_Infomation.strHospitalTel
                        'ＦＡＸ
                        .Cell("AO21").Value = basORCA_API7_Get_Hospital_Infomation.strHospitalFax
                        '作成日   

                        strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("記入日"), 3)
                        ' The creation date comes from the record's 記入日 column, not from
                        ' strNowInputDay. The query filters on that column, so both refer to the
                        ' same day.
                        strWg = strWork.Substring(0, 1)
                        ' The year at offsets 1-2 and the month at 4-5 are parsed before the era
                        ' test, so they are ready for U23 and X23 whichever ellipse is drawn.
                        wW1 = Integer.Parse(strWork.Substring(1, 2))
                        wW2 = Integer.Parse(strWork.Substring(4, 2))

                        ' A Reiwa date is marked with an ellipse at S23, and any other era with
                        ' one at O23. The two shapes differ only in their first offset.
                        If strWg = "R" Then
                            ' The ellipse is attached to S23 itself. ShapeNoFill is set on that
                            ' cell's Drawing before the shape is added.
                            .Cell("S23").Drawing.ShapeNoFill = True

                            .Cell("S23").Drawing.AddShape(AdvanceSoftware.VBReport8.ShapeType.ShapeEllipse, 0, 2, 0, 0, 8, 4)
                        Else
                            ' Every era other than "R" takes this branch, including an
                            ' unrecognised letter, so exactly one ellipse is drawn for the
                            ' creation date.
                            .Cell("O23").Drawing.ShapeNoFill = True

                            .Cell("O23").Drawing.AddShape(AdvanceSoftware.VBReport8.ShapeType.ShapeEllipse, 3, 2, 0, 0, 8, 4)

                        End If
                        ' U23 takes the year. A converted date with "05" at offsets 1-2 puts 5
                        ' here.
                        .Cell("U23").Value = wW1

                        ' X23 takes the month parsed above.
                        .Cell("X23").Value = wW2

                        ' The day is parsed only now, after the shapes are drawn, and goes to
                        ' AB23.
                        wW1 = Integer.Parse(strWork.Substring(7, 2))
                        .Cell("AB23").Value = wW1

                        '初回理由'
                        If basAdodotnet_Access.OledbDataRdr("意見書作成初回").ToString = "1" Then
                            ' Same two-way rule as the consent boxes: "1" ticks Q25, and any other
                            ' value ticks Y25.
                            .Cell("Q25").Value = strCheckChar
                        Else
                            .Cell("Y25").Value = strCheckChar
                        End If

                        '他科受診 1:なし
                        If basAdodotnet_Access.OledbDataRdr("他科受診無").ToString = "1" Then
                            ' There is no else branch here, unlike the two-way items above. Any
                            ' value other than "1" leaves F31 blank.
                            .Cell("F31").Value = strCheckChar
                        End If


                        '他科　
                        If basAdodotnet_Access.OledbDataRdr("他科内科").ToString = "1" Then
                            ' Each department flag below is tested on its own, so any number of
                            ' the boxes in rows 28 and 31 can be ticked together. None of them
                            ' depends on the 他科受診無 flag above.
                            .Cell("Q28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科精神科").ToString = "1" Then
                            .Cell("T28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科外科").ToString = "1" Then
                            .Cell("Y28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科整形外科").ToString = "1" Then
                            .Cell("AE28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科脳神経外科").ToString = "1" Then
                            .Cell("AK28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科皮膚科").ToString = "1" Then
                            .Cell("AQ28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科泌尿器科").ToString = "1" Then
                            .Cell("AU28").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科婦人科").ToString = "1" Then
                            .Cell("Q31").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科眼科").ToString = "1" Then
                            .Cell("T31").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科耳鼻咽喉科").ToString = "1" Then
                            .Cell("Y31").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科リハ").ToString = "1" Then
                            .Cell("AF31").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科歯科").ToString = "1" Then
                            .Cell("AM31").Value = strCheckChar
                        End If

                        If basAdodotnet_Access.OledbDataRdr("他科その他").ToString = "1" Then
                            .Cell("AQ31").Value = strCheckChar
                        End If
                        ' The free text for the other department is written whether or not its
                        ' tick box was marked.
                        .Cell("AU30").Value = basAdodotnet_Access.OledbDataRdr("他科その他内容").ToString

                        '（１）傷病
                        .Cell("F36").Value = basAdodotnet_Access.OledbDataRdr("傷病名1").ToString
                        '発症の年・月    
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("傷病名1開始日")) = False Then
                            ' The date is converted only when the column is not null. A null start
                            ' date leaves the era boxes and AP36 to AV36 empty, while the disease
                            ' name above is still printed.
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("傷病名1開始日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            ' Only the letters S, H and R have boxes on this row. Any other era
                            ' letter ticks nothing, but the year, month and day below are still
                            ' written.
                            If strWg = "S" Then
                                .Cell("AF36").Value = strCheckChar
                            ElseIf strWg = "H" Then
                                .Cell("AI36").Value = strCheckChar
                            ElseIf strWg = "R" Then
                                .Cell("AL36").Value = strCheckChar
                            End If
                            .Cell("AP36").Value = wW1
                            .Cell("AS36").Value = wW2
                            ' wW3 is set from offsets 7-8 by implicit conversion, so the day
                            ' appears in AV36 next to the year in AP36 and the month in AS36.
                            .Cell("AV36").Value = wW3

                        End If

                        ' The second disease name is written even when it is empty. Its date block
                        ' below follows the same rules as the first, on row 38.
                        .Cell("F38").Value = basAdodotnet_Access.OledbDataRdr("傷病名2").ToString
                        '発症の年・月    
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("傷病名2開始日")) = False Then
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("傷病名2開始日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            If strWg = "S" Then
                                .Cell("AF38").Value = strCheckChar
                            ElseIf strWg = "H" Then
                                .Cell("AI38").Value = strCheckChar
                            ElseIf strWg = "R" Then
                                .Cell("AL38").Value = strCheckChar
                            End If
                            .Cell("AP38").Value = wW1
                            .Cell("AS38").Value = wW2
                            .Cell("AV38").Value = wW3
                        End If

                        ' The third disease uses row 40. The null check on its start date is
                        ' separate from the checks for the first two.
                        .Cell("F40").Value = basAdodotnet_Access.OledbDataRdr("傷病名3").ToString
                        '発症の年・月    
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("傷病名3開始日")) = False Then
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("傷病名3開始日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            If strWg = "S" Then
                                .Cell("AF40").Value = strCheckChar
                            ElseIf strWg = "H" Then
                                .Cell("AI40").Value = strCheckChar
                            ElseIf strWg = "R" Then
                                .Cell("AL40").Value = strCheckChar
                            End If
                            .Cell("AP40").Value = wW1
                            .Cell("AS40").Value = wW2
                            .Cell("AV40").Value = wW3
                        End If

                        '（２）現在の治療

                        '現在の治療　入院歴１ 開始日
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("入院歴1開始日")) = False Then
                            ' For a hospital stay only the year and month are written, to S43 and
                            ' U43. A null start date skips the block and leaves them blank.
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("入院歴1開始日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            ' The start-era boxes for S, H and R are E43, K43 and O43; any other
                            ' letter ticks none.
                            If strWg = "S" Then
                                .Cell("E43").Value = strCheckChar
                            ElseIf strWg = "H" Then
                                .Cell("K43").Value = strCheckChar
                            ElseIf strWg = "R" Then
                                .Cell("O43").Value = strCheckChar
                            End If
                            .Cell("S43").Value = wW1
                            .Cell("U43").Value = wW2

                        End If
                        '現在の治療　入院歴１ 終了日
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("入院歴1終了日")) = False Then
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("入院歴1終了日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            
                            ' The era letter and the year share one cell here, and Integer.Parse
                            ' drops the leading zero. For example, era "R" with year "05" is
                            ' written as "R5".
                            .Cell("Z43").Value = strWg & wW1.ToString
                            ' The end month goes to AC43. The end date has no separate era boxes,
                            ' because its era letter is part of the Z43 text.
                            .Cell("AC43").Value = wW2
                        End If

                        ' The diagnosis for this stay is written whether or not either date is
                        ' present.
                        .Cell("AJ43").Value = basAdodotnet_Access.OledbDataRdr("入院歴1病名").ToString

                        '（２）現在の治療　入院歴２ 開始日

                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("入院歴2開始日")) = False Then
                            ' The second stay uses the same layout on row 45: start-era boxes E45,
                            ' K45 and O45, start year in S45 and start month in U45.
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("入院歴2開始日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            If strWg = "S" Then
                                .Cell("E45").Value = strCheckChar
                            ElseIf strWg = "H" Then
                                .Cell("K45").Value = strCheckChar
                            ElseIf strWg = "R" Then
                                .Cell("O45").Value = strCheckChar
                            End If
                            .Cell("S45").Value = wW1
                            .Cell("U45").Value = wW2
                        End If
                        '現在の治療　入院歴２ 終了日
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("入院歴2終了日")) = False Then
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("入院歴2終了日"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)

                            ' Same combined era-and-year text as on row 43: era "H" with year "30"
                            ' is written as "H30".
                            .Cell("Z45").Value = strWg & wW1.ToString
                            .Cell("AC45").Value = wW2
                        End If
                        ' The second stay's diagnosis is written even when both of its dates are
                        ' null.
                        .Cell("AJ45").Value = basAdodotnet_Access.OledbDataRdr("入院歴2病名").ToString

                        '（３）症状としての安定性

                        .Cell("B49").Value = basAdodotnet_Access.OledbDataRdr("症状としての安定性").ToString

                        '（４）生活機能　麻痺 拘縮の有無       
                        '（４）生活機能　失禁 障害の直接の原因
                        .Cell("B54").Value = basAdodotnet_Access.OledbDataRdr("障害の直接の原因").ToString

                        '（５）利き腕
                        If basAdodotnet_Access.OledbDataRdr("利き腕").ToString.Trim() = "1" Then
                            ' The value is trimmed before comparing, so " 1" ticks Q60. Only "1"
                            ' and "2" have boxes; any other value leaves both empty.
                            .Cell("Q60").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("利き腕").ToString.Trim() = "2" Then
                            .Cell("T60").Value = strCheckChar
                        End If

                        '他科　
                        If basAdodotnet_Access.OledbDataRdr("他科その他").ToString = "1" Then
                            .Cell("AQ31").Value = strCheckChar
                        End If

                        '（６）　身長
                        If basAdodotnet_Access.OledbDataRdr("身長").ToString <> "0" Then
                            ' A stored "0" counts as no measurement and leaves the cell untouched.
                            ' A null becomes empty text, which differs from "0", so empty text is
                            ' written to P62.
                            .Cell("P62").Value = basAdodotnet_Access.OledbDataRdr("身長").ToString
                        End If

                        '（６）　体重
                        If basAdodotnet_Access.OledbDataRdr("体重").ToString <> "0" Then
                            ' The weight follows the same rule as the height: "0" leaves X62
                            ' untouched.
                            .Cell("X62").Value = basAdodotnet_Access.OledbDataRdr("体重").ToString
                        End If

                        '（６） ６ヶ月
                        If basAdodotnet_Access.OledbDataRdr("身体6ヶ月").ToString = "1" Then
                            ' The three choices map to AM62, AP62 and AS62. Here the value is
                            ' compared without trimming, unlike most of the later items.
                            .Cell("AM62").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("身体6ヶ月").ToString = "2" Then
                            .Cell("AP62").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("身体6ヶ月").ToString = "3" Then
                            .Cell("AS62").Value = strCheckChar
                        End If

                        '（７）　四肢欠損
                        '(7)欠損有無
                        If basAdodotnet_Access.OledbDataRdr("四肢欠損有無").ToString.Trim() = "1" Then
                            ' Only "1" ticks O64; no box is written for any other value.
                            .Cell("O64").Value = strCheckChar
                        End If
                        'U64 部位
                        .Cell("U64").Value = basAdodotnet_Access.OledbDataRdr("四肢欠損部位").ToString

                        '（８）　麻痺
                        '(8)麻痺有無
                        If basAdodotnet_Access.OledbDataRdr("麻痺有無").ToString.Trim() = "1" Then
                            ' Ticks the paralysis presence box. The limb grades below are tested
                            ' separately and are written even when this flag is not "1".
                            .Cell("O66").Value = strCheckChar
                        End If

                        '(8)麻痺右上肢  
                        If basAdodotnet_Access.OledbDataRdr("麻痺右上肢").ToString.Trim() = "1" Then
                            ' Each limb takes a grade from 1 to 3. Right-side grades go to columns
                            ' Y, AB and AF, left-side grades to AQ, AT and AW, with the upper
                            ' limbs on row 66 and the lower limbs on row 68.
                            .Cell("Y66").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺右上肢").ToString.Trim() = "2" Then
                            .Cell("AB66").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺右上肢").ToString.Trim() = "3" Then
                            .Cell("AF66").Value = strCheckChar
                        End If

                        '(8)麻痺左上肢  
                        If basAdodotnet_Access.OledbDataRdr("麻痺左上肢").ToString.Trim() = "1" Then
                            .Cell("AQ66").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺左上肢").ToString.Trim() = "2" Then
                            .Cell("AT66").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺左上肢").ToString.Trim() = "3" Then
                            .Cell("AW66").Value = strCheckChar
                        End If
                        '(8)麻痺右下肢  
                        If basAdodotnet_Access.OledbDataRdr("麻痺右下肢").ToString.Trim() = "1" Then
                            .Cell("Y68").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺右下肢").ToString.Trim() = "2" Then
                            .Cell("AB68").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺右下肢").ToString.Trim() = "3" Then
                            .Cell("AF68").Value = strCheckChar
                        End If

                        '(8)麻痺左下肢  
                        If basAdodotnet_Access.OledbDataRdr("麻痺左下肢").ToString.Trim() = "1" Then
                            .Cell("AQ68").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺左下肢").ToString.Trim() = "2" Then
                            .Cell("AT68").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺左下肢").ToString.Trim() = "3" Then
                            .Cell("AW68").Value = strCheckChar
                        End If

                        '(8)麻痺その他部位
                        .Cell("Y70").Value = basAdodotnet_Access.OledbDataRdr("麻痺その他部位").ToString
                        ' The part name in Y70 is free text. The grade for that part uses columns
                        ' AR, AU and AX, each three columns further right than the left-limb
                        ' columns.
                        If basAdodotnet_Access.OledbDataRdr("麻痺その他程度").ToString.Trim() = "1" Then
                            .Cell("AR70").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺その他程度").ToString.Trim() = "2" Then
                            .Cell("AU70").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("麻痺その他程度").ToString.Trim() = "3" Then
                            .Cell("AX70").Value = strCheckChar
                        End If

                        '（９）　筋力の低下

                        '(9)低下
                        If basAdodotnet_Access.OledbDataRdr("筋力の低下").ToString.Trim() = "1" Then
                            ' The presence tick goes to O72. The part text and grade that follow
                            ' are written whether or not it is set.
                            .Cell("O72").Value = strCheckChar
                        End If

                        '(9)筋力の低下部位
                        .Cell("U72").Value = basAdodotnet_Access.OledbDataRdr("筋力の低下部位").ToString

                        '(9)筋力の低下程度
                        If basAdodotnet_Access.OledbDataRdr("筋力の低下程度").ToString.Trim() = "1" Then
                            ' Grades 1 to 3 tick AN72, AQ72 or AT72; any other value ticks
                            ' nothing.
                            .Cell("AN72").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("筋力の低下程度").ToString.Trim() = "2" Then
                            .Cell("AQ72").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("筋力の低下程度").ToString.Trim() = "3" Then
                            .Cell("AT72").Value = strCheckChar
                        End If
                        '(9)低下 1:６か月以内   
                        If basAdodotnet_Access.OledbDataRdr("筋力の低下6ヶ月").ToString.Trim() = "1" Then
                            ' The six-month trend, 1 to 3, ticks AB74, AG74 or AK74. The
                            ' joint-pain trend later uses the same columns on row 88.
                            .Cell("AB74").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("筋力の低下6ヶ月").ToString.Trim() = "2" Then
                            .Cell("AG74").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("筋力の低下6ヶ月").ToString.Trim() = "3" Then
                            .Cell("AK74").Value = strCheckChar
                        End If

                        '（１０）　関節の拘縮有無
                        If basAdodotnet_Access.OledbDataRdr("関節の拘縮有無").ToString.Trim() = "1" Then
                            ' The contracture presence tick goes to O76. Each joint below takes a
                            ' grade from 1 to 3: right joints use columns Z, AC and AG, left
                            ' joints AP, AS and AV, with shoulder, elbow, hip and knee on rows 76,
                            ' 78, 80 and 82.
                            .Cell("O76").Value = strCheckChar
                        End If
                        '(10)肩関節（右）
                        If basAdodotnet_Access.OledbDataRdr("肩関節右").ToString.Trim() = "1" Then
                            .Cell("Z76").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肩関節右").ToString.Trim() = "2" Then
                            .Cell("AC76").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肩関節右").ToString.Trim() = "3" Then
                            .Cell("AG76").Value = strCheckChar
                        End If

                        '(10)肩関節(左)
                        If basAdodotnet_Access.OledbDataRdr("肩関節左").ToString.Trim() = "1" Then
                            .Cell("AP76").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肩関節左").ToString.Trim() = "2" Then
                            .Cell("AS76").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肩関節左").ToString.Trim() = "3" Then
                            .Cell("AV76").Value = strCheckChar
                        End If

                        '(10)肘関節（右）
                        If basAdodotnet_Access.OledbDataRdr("肘関節右").ToString.Trim() = "1" Then
                            .Cell("Z78").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肘関節右").ToString.Trim() = "2" Then
                            .Cell("AC78").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肘関節右").ToString.Trim() = "3" Then
                            .Cell("AG78").Value = strCheckChar
                        End If
                        '(10)肘関節(左)
                        If basAdodotnet_Access.OledbDataRdr("肘関節左").ToString.Trim() = "1" Then
                            .Cell("AP78").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肘関節左").ToString.Trim() = "2" Then
                            .Cell("AS78").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("肘関節左").ToString.Trim() = "3" Then
                            .Cell("AV78").Value = strCheckChar
                        End If
                        '(10)股関節（右）
                        If basAdodotnet_Access.OledbDataRdr("股関節右").ToString.Trim() = "1" Then
                            .Cell("Z80").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("股関節右").ToString.Trim() = "2" Then
                            .Cell("AC80").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("股関節右").ToString.Trim() = "3" Then
                            .Cell("AG80").Value = strCheckChar
                        End If

                        '(10)股関節(左)
                        If basAdodotnet_Access.OledbDataRdr("股関節左").ToString.Trim() = "1" Then
                            .Cell("AP80").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("股関節左").ToString.Trim() = "2" Then
                            .Cell("AS80").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("股関節左").ToString.Trim() = "3" Then
                            .Cell("AV80").Value = strCheckChar
                        End If

                        '(10)膝関節（右）
                        If basAdodotnet_Access.OledbDataRdr("膝関節右").ToString.Trim() = "1" Then
                            .Cell("Z82").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("膝関節右").ToString.Trim() = "2" Then
                            .Cell("AC82").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("膝関節右").ToString.Trim() = "3" Then
                            .Cell("AG82").Value = strCheckChar
                        End If

                        '(10)膝関節(左)
                        If basAdodotnet_Access.OledbDataRdr("膝関節左").ToString.Trim() = "1" Then
                            .Cell("AP82").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("膝関節左").ToString.Trim() = "2" Then
                            .Cell("AS82").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("膝関節左").ToString.Trim() = "3" Then
                            .Cell("AV82").Value = strCheckChar
                        End If
                        '(10)その他
                        .Cell("X84").Value = basAdodotnet_Access.OledbDataRdr("関節その他部位").ToString
                        ' The grade for the other joint uses AR, AU and AX on row 84, the same
                        ' columns as the other-part grade in the paralysis block.
                        If basAdodotnet_Access.OledbDataRdr("関節その他").ToString.Trim() = "1" Then
                            .Cell("AR84").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("関節その他").ToString.Trim() = "2" Then
                            .Cell("AU84").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("関節その他").ToString.Trim() = "3" Then
                            .Cell("AX84").Value = strCheckChar
                        End If

                        '（１１）　関節の痛み
                        '(11)関節痛み有無
                        If basAdodotnet_Access.OledbDataRdr("関節痛み有無").ToString.Trim() = "1" Then
                            ' The pain presence tick goes to O86. The part text in U86 is written
                            ' regardless of it.
                            .Cell("O86").Value = strCheckChar
                        End If

                        .Cell("U86").Value = basAdodotnet_Access.OledbDataRdr("関節痛み部位").ToString

                        '(11)関節痛み程度
                        If basAdodotnet_Access.OledbDataRdr("関節痛み程度").ToString.Trim() = "1" Then
                            ' Pain grades 1 to 3 tick AO86, AR86 or AU86. The pressure-sore and
                            ' skin-disease rows reuse these three columns on rows 96 and 98.
                            .Cell("AO86").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("関節痛み程度").ToString.Trim() = "2" Then
                            .Cell("AR86").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("関節痛み程度").ToString.Trim() = "3" Then
                            .Cell("AU86").Value = strCheckChar
                        End If
                        '(11)関節痛み６ヶ月
                        If basAdodotnet_Access.OledbDataRdr("関節痛み6ヶ月").ToString.Trim() = "1" Then
                            ' The pain trend uses AB, AG and AK, matching the muscle-weakness
                            ' trend on row 74.
                            .Cell("AB88").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("関節痛み6ヶ月").ToString.Trim() = "2" Then
                            .Cell("AG88").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("関節痛み6ヶ月").ToString.Trim() = "3" Then
                            .Cell("AK88").Value = strCheckChar
                        End If

                        '（１２）　失調の有無
                        '(12)失調の有無
                        If basAdodotnet_Access.OledbDataRdr("失調の有無").ToString.Trim() = "1" Then
                            ' The ataxia presence tick goes to O90. Grades for the right limbs and
                            ' the trunk use Y, AB and AF, and for the left limbs AP, AS and AV,
                            ' across rows 90 to 94.
                            .Cell("O90").Value = strCheckChar
                        End If
                        '(12)失調上肢（右）
                        If basAdodotnet_Access.OledbDataRdr("失調上肢右").ToString.Trim() = "1" Then
                            .Cell("Y90").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調上肢右").ToString.Trim() = "2" Then
                            .Cell("AB90").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調上肢右").ToString.Trim() = "3" Then
                            .Cell("AF90").Value = strCheckChar
                        End If

                        '(12)失調上肢(左)
                        If basAdodotnet_Access.OledbDataRdr("失調上肢左").ToString.Trim() = "1" Then
                            .Cell("AP90").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調上肢左").ToString.Trim() = "2" Then
                            .Cell("AS90").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調上肢左").ToString.Trim() = "3" Then
                            .Cell("AV90").Value = strCheckChar
                        End If
                        '(12)失調体幹 
                        If basAdodotnet_Access.OledbDataRdr("失調体幹").ToString.Trim() = "1" Then
                            .Cell("Y92").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調体幹").ToString.Trim() = "2" Then
                            .Cell("AB92").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調体幹").ToString.Trim() = "3" Then
                            .Cell("AF92").Value = strCheckChar
                        End If

                        '(12)失調下肢（右）
                        If basAdodotnet_Access.OledbDataRdr("失調下肢右").ToString.Trim() = "1" Then
                            .Cell("Y94").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調下肢右").ToString.Trim() = "2" Then
                            .Cell("AB94").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調下肢右").ToString.Trim() = "3" Then
                            .Cell("AF94").Value = strCheckChar
                        End If

                        '(12)失調下肢(左)
                        If basAdodotnet_Access.OledbDataRdr("失調下肢左").ToString.Trim() = "1" Then
                            .Cell("AP94").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調下肢左").ToString.Trim() = "2" Then
                            .Cell("AS94").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("失調下肢左").ToString.Trim() = "3" Then
                            .Cell("AV94").Value = strCheckChar
                        End If


                        '（１３）　褥瘡の有無
                        If basAdodotnet_Access.OledbDataRdr("褥瘡の有無").ToString.Trim() = "1" Then
                            ' The presence tick only sets O96. The part text and the grade below
                            ' are written even when it is not "1".
                            .Cell("O96").Value = strCheckChar

                        End If
                        'U96 部位
                        .Cell("U96").Value = basAdodotnet_Access.OledbDataRdr("褥瘡部位").ToString

                        '(13)程度
                        If basAdodotnet_Access.OledbDataRdr("褥瘡程度").ToString.Trim() = "1" Then
                            ' Grades 1 to 3 tick AO96, AR96 or AU96; other values tick nothing.
                            .Cell("AO96").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("褥瘡程度").ToString.Trim() = "2" Then
                            .Cell("AR96").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("褥瘡程度").ToString.Trim() = "3" Then
                            .Cell("AU96").Value = strCheckChar
                        End If
                        '（１４）　皮膚疾患の有無
                        If basAdodotnet_Access.OledbDataRdr("その他の皮膚疾患の有無").ToString.Trim() = "1" Then
                            ' Same layout as the pressure-sore row, one block lower on row 98.
                            .Cell("O98").Value = strCheckChar
                        End If

                        'U98 部位
                        .Cell("U98").Value = basAdodotnet_Access.OledbDataRdr("その他の皮膚疾患部位").ToString
                        '(14)程度
                        If basAdodotnet_Access.OledbDataRdr("その他の皮膚疾患程度").ToString.Trim() = "1" Then
                            ' Grades 1 to 3 tick AO98, AR98 or AU98.
                            .Cell("AO98").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("その他の皮膚疾患程度").ToString.Trim() = "2" Then
                            .Cell("AR98").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("その他の皮膚疾患程度").ToString.Trim() = "3" Then
                            .Cell("AU98").Value = strCheckChar
                        End If

                        'シートの終了
                        .Page.End()
                        '***************************************************************************************************
                        '２枚目
                        .Page.Start(strWSName & "2", "1")
                        '氏名
                        .Cell("F3").Value = "氏名：" & strNowkanjyaName
                        '受給者番号
                        strWork = basAdodotnet_Access.OledbDataRdr("受給者番号").ToString.Trim
                        ' The recipient number is laid out again with the same Pos offsets, this
                        ' time on the second sheet opened above, so both pages carry it.
                        If strWork.Length > 0 Then
                            wW2 = strWork.Length
                            For wW1 = 1 To wW2
                                .Pos(wW1 + 41, 2).Value = strWork.Substring(wW1 - 1, 1)
                            Next
                        End If

                        '（１５）　行動上の障害の有無
                        If basAdodotnet_Access.OledbDataRdr("行動上の障害の有無").ToString.Trim() = "1" Then
                            ' Only "1" ticks O6. The individual behaviours below are tested
                            ' whatever this flag holds.
                            .Cell("O6").Value = strCheckChar
                        End If

                        '（１６）　行動上の障害
                        '昼夜逆転
                        If basAdodotnet_Access.OledbDataRdr("行動上昼夜逆転").ToString.Trim() = "1" Then
                            ' Each behaviour flag below stands alone and ticks its own box in row
                            ' 9 or 11 when its trimmed value is exactly "1".
                            .Cell("C9").Value = strCheckChar
                        End If
                        '暴言暴力
                        If basAdodotnet_Access.OledbDataRdr("行動上暴言").ToString.Trim() = "1" Then
                            .Cell("R9").Value = strCheckChar
                        End If

                        '自傷行為
                        If basAdodotnet_Access.OledbDataRdr("行動上自傷").ToString.Trim() = "1" Then
                            .Cell("X9").Value = strCheckChar
                        End If

                        '他害行為
                        If basAdodotnet_Access.OledbDataRdr("行動上他害").ToString.Trim() = "1" Then
                            .Cell("AC9").Value = strCheckChar
                        End If

                        '支援への抵抗
                        If basAdodotnet_Access.OledbDataRdr("行動上支援への抵抗").ToString.Trim() = "1" Then
                            .Cell("AL9").Value = strCheckChar
                        End If

                        '徘徊
                        If basAdodotnet_Access.OledbDataRdr("行動上徘徊").ToString.Trim() = "1" Then
                            .Cell("AT9").Value = strCheckChar
                        End If

                        '危険の認識が困難
                        If basAdodotnet_Access.OledbDataRdr("行動上危険認識困難").ToString.Trim() = "1" Then
                            .Cell("C11").Value = strCheckChar
                        End If

                        '不潔行為
                        If basAdodotnet_Access.OledbDataRdr("行動上不潔行為").ToString.Trim() = "1" Then
                            .Cell("R11").Value = strCheckChar
                        End If

                        '異食行動 
                        If basAdodotnet_Access.OledbDataRdr("行動上異食").ToString.Trim() = "1" Then
                            .Cell("X11").Value = strCheckChar
                        End If
                        '性的問題行動
                        If basAdodotnet_Access.OledbDataRdr("行動上性的").ToString.Trim() = "1" Then
                            .Cell("AC11").Value = strCheckChar
                        End If
                        'その他
                        If basAdodotnet_Access.OledbDataRdr("行動上その他").ToString.Trim() = "1" Then
                            .Cell("AL11").Value = strCheckChar
                        End If
                        ' The free text for other behaviour is written whether or not AL11 is
                        ' ticked.
                        .Cell("AP11").Value = basAdodotnet_Access.OledbDataRdr("行動上その他内容").ToString


                        '（１７）　精神症状判定時期
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("精神症状判定時期")) = False Then
                            ' A null date skips the whole block and leaves the ellipses, AB13 and
                            ' AF13 empty.
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("精神症状判定時期"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            ' Only "H" and "R" draw an ellipse here, at V13 or Y13. Any other era
                            ' draws none, but the year and month are still written.
                            If strWg = "H" Then
                                .Cell("V13").Drawing.ShapeNoFill = True
                                .Cell("V13").Drawing.AddShape(AdvanceSoftware.VBReport8.ShapeType.ShapeEllipse, 0, 0, 0, 0, 10, 4)
                            ElseIf strWg = "R" Then
                                .Cell("Y13").Drawing.ShapeNoFill = True
                                .Cell("Y13").Drawing.AddShape(AdvanceSoftware.VBReport8.ShapeType.ShapeEllipse, 0, 0, 0, 0, 10, 4)
                            End If
                            ' The year goes to AB13 and the month to AF13. The day of this date is
                            ' not written anywhere.
                            .Cell("AB13").Value = wW1

                            .Cell("AF13").Value = wW2

                        End If

                        '（１８）　精神症状評価
                        strWork = basAdodotnet_Access.OledbDataRdr("精神症状評価").ToString.Trim()
                        ' Six levels, 1 to 6, map left to right from O15 to AE15. Other values
                        ' tick nothing.
                        If strWork = "1" Then
                            .Cell("O15").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("R15").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("U15").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("X15").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AA15").Value = strCheckChar
                        ElseIf strWork = "6" Then
                            .Cell("AE15").Value = strCheckChar
                        End If
                        '（１９）　能力障害評価
                        strWork = basAdodotnet_Access.OledbDataRdr("能力障害評価").ToString.Trim()
                        ' This scale has five levels, 1 to 5, one fewer than the symptom scale
                        ' above.
                        If strWork = "1" Then
                            .Cell("O17").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("R17").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("U17").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("X17").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AA17").Value = strCheckChar
                        End If

                        '（２０）　生活障害の評価時期
                        If Information.IsDBNull(basAdodotnet_Access.OledbDataRdr("生活障害評価時期")) = False Then
                            ' The daily-life assessment date follows the same rules as the symptom
                            ' date above, on row 19.
                            strWork = basNetKyoutu7.Convert_Date_Wareki(basAdodotnet_Access.OledbDataRdr("生活障害評価時期"), 3)
                            strWg = strWork.Substring(0, 1)
                            wW1 = Integer.Parse(strWork.Substring(1, 2))
                            wW2 = Integer.Parse(strWork.Substring(4, 2))
                            wW3 = strWork.Substring(7, 2)
                            If strWg = "H" Then
                                .Cell("V19").Drawing.ShapeNoFill = True
                                .Cell("V19").Drawing.AddShape(AdvanceSoftware.VBReport8.ShapeType.ShapeEllipse, 0, 0, 0, 0, 10, 4)
                            ElseIf strWg = "R" Then
                                .Cell("Y19").Drawing.ShapeNoFill = True
                                .Cell("Y19").Drawing.AddShape(AdvanceSoftware.VBReport8.ShapeType.ShapeEllipse, 0, 0, 0, 0, 10, 4)
                            End If
                            ' Year to AB19 and month to AF19, as on row 13.
                            .Cell("AB19").Value = wW1

                            .Cell("AF19").Value = wW2
                        End If
                        '（２１）　生活障害 食事
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害食事").ToString.Trim()
                        ' Daily-life items use five levels. The left column starts at O and the
                        ' right column at AK.
                        If strWork = "1" Then
                            .Cell("O21").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("R21").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("U21").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("X21").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AA21").Value = strCheckChar
                        End If
                        '               生活リズム
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害生活リズム").ToString.Trim()
                        If strWork = "1" Then
                            ' The right-hand item uses AK, AN, AQ, AT and AW for levels 1 to 5,
                            ' three columns apart.
                            .Cell("AK21").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("AN21").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("AQ21").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("AT21").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AW21").Value = strCheckChar
                        End If
                        '（２２）　生活障害 保清
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害保清").ToString.Trim()
                        If strWork = "1" Then
                            ' Cell addresses apply to the page opened by the last Page.Start. O23,
                            ' U23 and X23 here are on the second sheet and do not touch the
                            ' creation-date cells of the first.
                            .Cell("O23").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("R23").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("U23").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("X23").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AA23").Value = strCheckChar
                        End If
                        '               金銭管理
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害金銭管理").ToString.Trim()
                        If strWork = "1" Then
                            ' Money management uses the right-hand columns on row 23; other values
                            ' tick nothing.
                            .Cell("AK23").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("AN23").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("AQ23").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("AT23").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AW23").Value = strCheckChar
                        End If
                        '（２３）　生活障害 服薬管理
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害服薬管理").ToString.Trim()
                        ' Medication management uses the left-hand columns O to AA on row 25.
                        If strWork = "1" Then
                            .Cell("O25").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("R25").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("U25").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("X25").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AA25").Value = strCheckChar
                        End If
                        '               対人関係
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害対人関係").ToString.Trim()
                        ' Interpersonal relations use the right-hand columns AK to AW on row 25.
                        If strWork = "1" Then
                            .Cell("AK25").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("AN25").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("AQ25").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("AT25").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AW25").Value = strCheckChar
                        End If

                        '（２４）　生活障害 社会的適応
                        strWork = basAdodotnet_Access.OledbDataRdr("生活障害社会的適応").ToString.Trim()
                        ' This row starts one box further right, at R27 instead of O27.
                        If strWork = "1" Then
                            .Cell("R27").Value = strCheckChar
                        ElseIf strWork = "2" Then
                            .Cell("U27").Value = strCheckChar
                        ElseIf strWork = "3" Then
                            .Cell("X27").Value = strCheckChar
                        ElseIf strWork = "4" Then
                            .Cell("AA27").Value = strCheckChar
                        ElseIf strWork = "5" Then
                            .Cell("AE27").Value = strCheckChar
                        End If

                        '（２５）　精神神経症状の有無

                        If basAdodotnet_Access.OledbDataRdr("精神神経症状の有無").ToString.Trim() = "1" Then
                            ' Only "1" ticks Q30. The individual symptoms below are tested
                            ' separately and do not consult this flag.
                            .Cell("Q30").Value = strCheckChar
                        End If

                        '（２６）　精神神経症状
                        '意識障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経意識障害").ToString.Trim() = "1" Then
                            ' Each symptom flag ticks only its own box, spread over rows 33, 35
                            ' and 37.
                            .Cell("C33").Value = strCheckChar
                        End If
                        '記憶障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経記憶障害").ToString.Trim() = "1" Then
                            .Cell("R33").Value = strCheckChar
                        End If
                        '注意障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経注意障害").ToString.Trim() = "1" Then
                            .Cell("AB33").Value = strCheckChar
                        End If
                        '遂行機能障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経遂行機能障害").ToString.Trim() = "1" Then
                            .Cell("AK33").Value = strCheckChar
                        End If
                        '社会的行動障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経社会的行動障害").ToString.Trim() = "1" Then
                            .Cell("C35").Value = strCheckChar
                        End If
                        'その他の認知機能障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経その他の認知機能障害").ToString.Trim() = "1" Then
                            .Cell("R35").Value = strCheckChar
                        End If
                        '気分障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経気分障害").ToString.Trim() = "1" Then
                            .Cell("AB35").Value = strCheckChar
                        End If
                        '睡眠障害
                        If basAdodotnet_Access.OledbDataRdr("精神神経睡眠障害").ToString.Trim() = "1" Then
                            .Cell("C37").Value = strCheckChar
                        End If
                        '幻覚
                        If basAdodotnet_Access.OledbDataRdr("精神神経幻覚").ToString.Trim() = "1" Then
                            .Cell("R37").Value = strCheckChar
                        End If
                        '妄想    
                        If basAdodotnet_Access.OledbDataRdr("精神神経妄想").ToString.Trim() = "1" Then
                            .Cell("AB37").Value = strCheckChar
                        End If
                        'その他
                        If basAdodotnet_Access.OledbDataRdr("精神神経その他").ToString.Trim() = "1" Then
                            .Cell("AK37").Value = strCheckChar
                        End If
                        ' The free text for other symptoms is written whether or not AK37 is
                        ' ticked.
                        .Cell("AO37").Value = basAdodotnet_Access.OledbDataRdr("精神神経その他内容").ToString

                        '（２７）　専門家受診の有無
                        If basAdodotnet_Access.OledbDataRdr("専門家受診の有無").ToString.Trim() = "1" Then
                            ' "1" ticks X39 and "2" ticks AN39; any other value ticks neither. The
                            ' visit details at AA39 are written in every case.
                            .Cell("X39").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("専門家受診の有無").ToString.Trim() = "2" Then
                            .Cell("AN39").Value = strCheckChar
                        End If

                        '（２８）　専門家受診の内容
                        .Cell("AA39").Value = basAdodotnet_Access.OledbDataRdr("専門家受診の内容").ToString
                        '（２９）　てんかん
                        If basAdodotnet_Access.OledbDataRdr("てんかん").ToString.Trim() = "1" Then
                            ' The four states map to F43, N43, U43 and AC43 on this sheet; any
                            ' other value ticks nothing.
                            .Cell("F43").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("てんかん").ToString.Trim() = "2" Then
                            .Cell("N43").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("てんかん").ToString.Trim() = "3" Then
                            .Cell("U43").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("てんかん").ToString.Trim() = "4" Then
                            .Cell("AC43").Value = strCheckChar
                        End If
                        '（３０）　特別な医療
                        '1 有
                        If basAdodotnet_Access.OledbDataRdr("特別な医療有無").ToString.Trim() = "1" Then
                            ' B49 on this sheet is separate from the B49 text cell written on the
                            ' first sheet.
                            .Cell("B49").Value = strCheckChar
                        End If

                        '(30)点滴管理 1:有
                        If basAdodotnet_Access.OledbDataRdr("特別点滴管理").ToString.Trim() = "1" Then
                            ' Each treatment flag ticks its own box on rows 52 to 60, independent
                            ' of the presence flag at B49.
                            .Cell("N52").Value = strCheckChar
                        End If
                        '中心静脈栄養
                        If basAdodotnet_Access.OledbDataRdr("特別中心静脈").ToString.Trim() = "1" Then
                            .Cell("W52").Value = strCheckChar
                        End If
                        '透析
                        If basAdodotnet_Access.OledbDataRdr("特別透析").ToString.Trim() = "1" Then
                            .Cell("AG52").Value = strCheckChar
                        End If
                        'ストーマ
                        If basAdodotnet_Access.OledbDataRdr("特別ストーマ").ToString.Trim() = "1" Then
                            .Cell("AQ52").Value = strCheckChar
                        End If
                        '酸素療法
                        If basAdodotnet_Access.OledbDataRdr("特別酸素療法").ToString.Trim() = "1" Then
                            .Cell("N54").Value = strCheckChar
                        End If
                        'レスピレーター
                        If basAdodotnet_Access.OledbDataRdr("特別レスピレータ").ToString.Trim() = "1" Then
                            .Cell("W54").Value = strCheckChar
                        End If
                        '気管切開の処置
                        If basAdodotnet_Access.OledbDataRdr("特別気管切開").ToString.Trim() = "1" Then
                            .Cell("AG54").Value = strCheckChar
                        End If
                        '疼痛の看護
                        If basAdodotnet_Access.OledbDataRdr("特別疼痛").ToString.Trim() = "1" Then
                            .Cell("AQ54").Value = strCheckChar
                        End If
                        '経管栄養 
                        If basAdodotnet_Access.OledbDataRdr("特別経管栄養").ToString.Trim() = "1" Then
                            .Cell("N56").Value = strCheckChar
                        End If
                        '喀痰吸引
                        If basAdodotnet_Access.OledbDataRdr("特別喀痰吸引").ToString.Trim() = "1" Then
                            .Cell("W56").Value = strCheckChar
                        End If
                        ' The count is written as stored, even when the suction box above is not
                        ' ticked.
                        .Cell("AF56").Value = basAdodotnet_Access.OledbDataRdr("特別喀痰吸引回数").ToString.Trim()
                        '導尿
                        If basAdodotnet_Access.OledbDataRdr("特別導尿").ToString.Trim() = "1" Then
                            .Cell("AQ56").Value = strCheckChar
                        End If
                        'モニター測定
                        If basAdodotnet_Access.OledbDataRdr("特別モニター").ToString.Trim() = "1" Then
                            .Cell("N58").Value = strCheckChar
                        End If
                        'じょくそう
                        If basAdodotnet_Access.OledbDataRdr("特別褥瘡").ToString.Trim() = "1" Then
                            .Cell("AG58").Value = strCheckChar
                        End If
                        '失禁への対応
                        If basAdodotnet_Access.OledbDataRdr("特別失禁").ToString.Trim() = "1" Then
                            .Cell("N60").Value = strCheckChar
                        End If

                        '（３１）　サービス提供に際しての注意事項 
                        '(31)可能性のある状態又は対処
                        '1 尿失禁      
                        If basAdodotnet_Access.OledbDataRdr("サービス尿失禁").ToString.Trim() = "1" Then
                            ' Each risk flag below ticks one box on rows 66 to 70 when its trimmed
                            ' value is "1".
                            .Cell("F66").Value = strCheckChar
                        End If
                        '転倒骨折  
                        If basAdodotnet_Access.OledbDataRdr("サービス転倒骨折").ToString.Trim() = "1" Then
                            .Cell("R66").Value = strCheckChar
                        End If
                        '徘徊
                        If basAdodotnet_Access.OledbDataRdr("サービス徘徊").ToString.Trim() = "1" Then
                            .Cell("Z66").Value = strCheckChar
                        End If
                        '褥瘡
                        If basAdodotnet_Access.OledbDataRdr("サービス褥瘡").ToString.Trim() = "1" Then
                            .Cell("AF66").Value = strCheckChar
                        End If
                        '嚥下性肺炎
                        If basAdodotnet_Access.OledbDataRdr("サービス嚥下").ToString.Trim() = "1" Then
                            .Cell("AK66").Value = strCheckChar
                        End If
                        '腸閉塞
                        If basAdodotnet_Access.OledbDataRdr("サービス腸閉塞").ToString.Trim() = "1" Then
                            .Cell("AQ66").Value = strCheckChar
                        End If

                        '易感染性 
                        If basAdodotnet_Access.OledbDataRdr("サービス易感染性").ToString.Trim() = "1" Then
                            .Cell("F68").Value = strCheckChar
                        End If
                        '心肺機能の低下
                        If basAdodotnet_Access.OledbDataRdr("サービス心肺機能の低下").ToString.Trim() = "1" Then
                            .Cell("R68").Value = strCheckChar
                        End If
                        '疼痛
                        If basAdodotnet_Access.OledbDataRdr("サービス疼痛").ToString.Trim() = "1" Then
                            .Cell("Z68").Value = strCheckChar
                        End If
                        '脱水
                        If basAdodotnet_Access.OledbDataRdr("サービス脱水").ToString.Trim() = "1" Then
                            .Cell("AF68").Value = strCheckChar
                        End If
                        '行動障害
                        If basAdodotnet_Access.OledbDataRdr("サービス行動障害").ToString.Trim() = "1" Then
                            .Cell("AK68").Value = strCheckChar
                        End If
                        '精神症状の増悪
                        If basAdodotnet_Access.OledbDataRdr("サービス精神症状の増悪").ToString.Trim() = "1" Then
                            .Cell("AQ68").Value = strCheckChar
                        End If
                        'けいれん発作 
                        If basAdodotnet_Access.OledbDataRdr("サービスけいれん発作").ToString.Trim() = "1" Then
                            .Cell("F70").Value = strCheckChar
                        End If
                        'その他
                        If basAdodotnet_Access.OledbDataRdr("サービスその他").ToString.Trim() = "1" Then
                            .Cell("R70").Value = strCheckChar
                        End If

                        ' Free-text fields are trimmed. A null becomes empty text and leaves the
                        ' cell blank.
                        .Cell("V70").Value = basAdodotnet_Access.OledbDataRdr("サービスその他内容").ToString.Trim()
                        '（３２）　サービス提供に際しての留意事項
                        .Cell("O72").Value = basAdodotnet_Access.OledbDataRdr("サービス対処方針").ToString.Trim()
                        '（３３）　障害福祉 血圧
                        .Cell("S75").Value = basAdodotnet_Access.OledbDataRdr("障害福祉血圧").ToString.Trim()
                        '嚥下の状態の評価
                        .Cell("S77").Value = basAdodotnet_Access.OledbDataRdr("障害福祉嚥下").ToString.Trim()
                        '摂食の状態の評価 
                        .Cell("S79").Value = basAdodotnet_Access.OledbDataRdr("障害福祉摂食").ToString.Trim()
                        '移動の状態の評価   
                        .Cell("S81").Value = basAdodotnet_Access.OledbDataRdr("障害福祉移動").ToString.Trim()
                        '行動障害の状態の評価
                        .Cell("S83").Value = basAdodotnet_Access.OledbDataRdr("障害福祉行動障害").ToString.Trim()
                        '精神症状の状態の評価
                        .Cell("S85").Value = basAdodotnet_Access.OledbDataRdr("障害福祉精神症状").ToString.Trim()
                        'その他 
                        .Cell("S87").Value = basAdodotnet_Access.OledbDataRdr("障害福祉その他").ToString.Trim()

                        '（３４）　感染症 有無
                        If basAdodotnet_Access.OledbDataRdr("感染症の有無").ToString.Trim() = "1" Then
                            ' Three states: "1" ticks F90, "2" Z90 and "3" AE90. The infection
                            ' details in M90 are written whatever the state.
                            .Cell("F90").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("感染症の有無").ToString.Trim() = "2" Then
                            .Cell("Z90").Value = strCheckChar
                        ElseIf basAdodotnet_Access.OledbDataRdr("感染症の有無").ToString.Trim() = "3" Then
                            .Cell("AE90").Value = strCheckChar
                        End If
                        .Cell("M90").Value = basAdodotnet_Access.OledbDataRdr("感染症内容").ToString.Trim()

                        '（３５）　その他特記すべき事項
                        .Cell("A96").Value = basAdodotnet_Access.OledbDataRdr("その他特記すべき事項").ToString.Trim()


                        'シートの終了
                        .Page.End()


                        '帳票終了
                        .Report.End()


                        ' The document is fetched only after Report.End, once both pages are
                        ' closed. It is fetched by the same name passed to Report.Start.
                        objPreview.Document = .GetDocument(strWDoc)
                    End With


                    ' Only the first matching row is rendered. If several records share the same
                    ' patient and date, the rest are never read.
                    Exit Do
                Loop
            Else
                ' Reached both when the shared reader is Nothing and when it has no rows. No
                ' report is started, so objPreview keeps the document it already had.
                Return 1
            End If

        Catch ex As Exception
            ' The error is shown to the user here rather than rethrown, so the caller learns of it
            ' only through the -1 result.
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' -1 marks a failure and sets it apart from 1 (no record) and the default 0 (printed).
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Writes back the same eight [Option] keys that Get_Sys reads. Key names must match in both
    ''' methods for settings to round-trip.
    ''' </summary>
    Public Function Put_Sys() As Integer
        ' As in Get_Sys, each write's return value is collected but never checked.
        Dim intRet As Integer

        Dim strFileName As String

        ' The path is assembled by the same steps as in Get_Sys: the startup folder, a trailing
        ' backslash added only when it is absent, then the executable name with ".ini".
        strFileName = System.Windows.Forms.Application.StartupPath
        If strFileName.EndsWith("\") Then
        Else
            strFileName = strFileName & "\"
        End If
        ' Builds the same path as Get_Sys, so settings are saved to the file they were loaded
        ' from.
        strFileName = strFileName & basNetKyoutu7.Get_AppExeName2() & ".ini"

        ' Each key is written from the field's current value, so anything another form has put in
        ' these fields since Get_Sys ran is what gets saved.
        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "HospitalAddress", basORCA_API7_Get_Hospital_Infomation.strHospitalAddress, strFileName)

        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "HospitalName", basORCA_API7_Get_Hospital_Infomation.strHospitalName, strFileName)

        ' Both doctor fields are saved, although Print_Data does not read them.
        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "HospitalDoctor1", basORCA_API7_Get_Hospital_Infomation.strHospitalDoctor1, strFileName)

        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "HospitalDoctor2", basORCA_API7_Get_Hospital_Infomation.strHospitalDoctor2, strFileName)

        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "HospitalTel", basORCA_API7_Get_Hospital_Infomation.strHospitalTel, strFileName)

        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "HospitalFax", basORCA_API7_Get_Hospital_Infomation.strHospitalFax, strFileName)

        ' The printer name is saved exactly as held, with no check that such a printer exists.
        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "PrinterName", strPrinterName, strFileName)

        ' The tick mark is saved as currently set. If it holds "レ", the next Get_Sys reads the
        ' same text back.
        intRet = basNetKyoutu7.WritePrivateProfileString("Option", "CheckChar", strCheckChar, strFileName)


        ' Always returns 0, whatever the write calls returned.
        Return 0

    End Function

End Module
