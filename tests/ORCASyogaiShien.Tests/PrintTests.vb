Imports AdvanceSoftware.VBReport8

' Printing an opinion: Print_Data fills the form through the VB-Report stand-in.
Public Class PrintTests

    ''' <summary>
    ''' The tick character and hospital details are saved through Put_Sys before each test, and the
    ''' expected cells reuse these same values.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        strCheckChar = "レ"
        strHospitalName = "みどり内科クリニック"
        strHospitalAddress = "東京都千代田区神田1-2-3"
        strHospitalTel = "03-1111-2222"
        strHospitalFax = "03-1111-3333"
        Put_Sys()
    End Sub

    ' The cells of a page of the document (the first by default) by address.
    Private Shared Function Cells(ByVal doc As ReportDocument, Optional ByVal intPage As Integer = 0) As Dictionary(Of String, ReportCell)
        ' ToDictionary throws on a repeated address. An absent key means nothing was written to
        ' that cell.
        Return doc.Pages(intPage).Cells.ToDictionary(Function(c) c.Address)
    End Function

    ''' <summary>
    ''' The result is Print_Data's: 0 after printing, 1 with no matching opinion and -1 for a
    ''' birthday that is no date, as the tests below expect. doc is Nothing when nothing was
    ''' printed.
    ''' </summary>
    Private Shared Function Print(ByVal strSex As String, ByVal strBirth As String, ByRef doc As ReportDocument) As Integer
        SelectOpinion("101", "山田 太郎", strSex, strBirth, "2026/12/15", "ヤマダ タロウ")
        Dim report As New CellReport
        Print = Print_Data(report, "障害支援区分医師意見書.xls", "障害支援区分医師意見書", New ViewerControl, "doc")
        doc = report.GetDocument("doc")
    End Function

    <Fact>
    Public Sub Print_shows_the_selected_opinion_filled_in()
        AddOpinion("101", "山田 太郎", "男", "1950/04/01", "2026/12/15", "ヤマダ タロウ",
                   "受給者番号='12345',医師名='緑川 一郎',傷病名1='高血圧症',傷病名1開始日='2015/04/01',他科内科=1,利き腕=2,行動上その他=1,行動上その他内容='収集癖'")
        AddOpinion("102", "佐藤 花子", "女", "1992/08/15", "2026/12/15", "サトウ ハナコ", "傷病名1='不眠症'")
        Dim docs As New List(Of ReportDocument)
        Using f As frmMain = StartMain()
            f.chkJyogai.Checked = True
            Dim view As Action(Of Form) = Sub(d)
                                              docs.Add(CType(d, frmPrint).ViewerControl1.Document)
                                              d.Close()
                                          End Sub
            ' view is given twice, one answer per print; each copies the viewer's document before
            ' closing.
            Using New DialogAnswerer(view, view)
                For Each strCode As String In {"101", "102"}
                    f.txtSCode.Text = strCode
                    Raise(f, "cmdSearch_Click")
                    Raise(f, "cmdPrint_Click")
                Next
            End Using
        End Using
        Dim first = Cells(docs(0))
        ' J3, O3 and S3 hold the entry date 2026/12/15 as Reiwa 8, 12, 15. P9, S9 and U9 hold the
        ' birthday S25/04/01. AP36, AS36 and AV36 hold the disease start 2015/04/01 as Heisei 27,
        ' 4, 1. Z9 follows today's date.
        Dim expected As New Dictionary(Of String, Object) From {
            {"AQ3", "1"}, {"AU3", "5"}, {"J3", 8}, {"O3", 12}, {"S3", 15}, {"N5", "ヤマダ タロウ"}, {"E6", "山田 太郎"},
            {"AE6", "レ"}, {"K11", "レ"}, {"P9", 25}, {"S9", 4}, {"U9", 1}, {"Z9", Age(#4/1/1950#, Date.Today)},
            {"M16", "緑川 一郎"}, {"M18", "みどり内科クリニック"}, {"M21", "東京都千代田区神田1-2-3"}, {"AO18", "03-1111-2222"}, {"AO21", "03-1111-3333"},
            {"F36", "高血圧症"}, {"AI36", "レ"}, {"AP36", 27}, {"AS36", 4}, {"AV36", 1}, {"Q28", "レ"}, {"T60", "レ"}}
        For Each pair In expected
            Assert.Equal(pair.Key & "=" & pair.Value.ToString, pair.Key & "=" & first(pair.Key).Value.ToString)
        Next
        ' S23 carries a single ellipse shape instead of text.
        Assert.Equal(ShapeType.ShapeEllipse, first("S23").Drawing.Shapes.Single)
        ' AE6 is ticked for 男 and AE8 for 女, so only one of the two appears on each form.
        Assert.False(first.ContainsKey("AE8"))
        ' The second page holds the rest of the opinion, here the other behaviour item and its
        ' text.
        Assert.Equal(2, docs(0).Pages.Count)
        Dim back = Cells(docs(0), 1)
        Assert.Equal({"レ", "収集癖"}, {back("AL11").Value, back("AP11").Value})   ' the text beside its tick

        Dim second = Cells(docs(1))
        Assert.Equal({"佐藤 花子", "レ", "不眠症"}, {second("E6").Value, second("AE8").Value, second("F36").Value})
        Assert.False(second.ContainsKey("AE6") OrElse second.ContainsKey("AQ3") OrElse second.ContainsKey("AP36"))
    End Sub

    <Theory>
    <InlineData("M45/07/29", "F11", 45)>
    <InlineData("T05/01/01", "I11", 5)>
    <InlineData("H02/03/04", "M11", 2)>
    <InlineData("R02/03/04", "O11", 2)>
    Public Sub Birth_era_ticks_its_own_box(ByVal strBirth As String, ByVal strTick As String, ByVal intYear As Integer)
        AddOpinion("101", "山田 太郎", "女", strBirth, "2026/12/15", "ヤマダ タロウ")
        Dim doc As ReportDocument = Nothing
        Assert.Equal(0, Print("女", strBirth, doc))
        Dim page = Cells(doc)
        Assert.Equal({"レ", intYear}, {page(strTick).Value, page("P9").Value})
        ' Exactly one of the five era boxes may be ticked. For example, M45/07/29 ticks F11 and
        ' puts 45 in P9.
        Assert.Equal(1, {"F11", "I11", "K11", "M11", "O11"}.Count(Function(a) page.ContainsKey(a)))
    End Sub

    <Fact>
    Public Sub No_matching_opinion_prints_nothing_and_a_birthday_that_is_no_date_shows_the_error()
        Dim doc As ReportDocument = Nothing
        ' Before any opinion is stored, Print_Data returns 1 and no document is made.
        Assert.Equal(1, Print("男", "S25/04/01", doc))
        Assert.Null(doc)
        AddOpinion("101", "山田 太郎", "男", "1950/04/01", "2026/12/15", "ヤマダ タロウ")
        Using answerer As New DialogAnswerer(DialogAnswerer.OK)
            ' An empty birthday with a stored opinion gives -1 and one message box, which is
            ' answered OK.
            Assert.Equal(-1, Print("男", "", doc))
            Assert.Single(answerer.Messages)
        End Using
    End Sub

End Class
