Public Class frmPrint

    Private Sub frmPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------
        '【障害支援区分】
        '
        '   令和6年4月～:不要な機能(計画相談関連等)を削除して、障害支援区分医師意見書に特化
        '
        '【関数】
        '   （フォームロード）
        '
        '------------------------------------------------------------------------
        '*** [v1.3.0] upd Start 20240815
        Dim intRet As Integer = 0

        '***[v1.6.0] add Start 障害支援区分医師意見書の印刷
        ' Print_Data and GetDocument must both be given this same value, or the preview gets no
        ' document.
        Const conOutPutData = "障害支援区分医師意見書"
        Const conReportName = "障害支援区分医師意見書"
        'テンプレートファイル名
        Dim strTemplete As String = ""
        'テンプレートパス名
        Dim strTempletePath As String = ""
        strTemplete = "障害支援区分医師意見書.xls"
        '***[v1.6.0] add End

        strTempletePath = basNetKyoutu7.Get_AppPath2()
        '***[v1.6.0] upd End

        With Me
            .Icon = frmMain.Icon
            Try

                ' The viewer is cleared first so the new document replaces any earlier one.
                Me.ViewerControl1.Clear()

                ' プリンタを設定する
                ViewerControl1.SetPrinter(False, strPrinterName)

                '障害支援区分意見書の発行
                ' PDF作成処理

                intRet = Print_Data(CellReport1, strTempletePath + "\" + strTemplete, conReportName, ViewerControl1, conOutPutData)

                'テンプレート設定終了
                Me.ViewerControl1.Document = Me.CellReport1.GetDocument(conOutPutData)
                ' The PDF name is report name, hyphen, input date with slashes removed, then
                ' patient name; for example a date written as yyyy/MM/dd becomes yyyyMMdd.
                Me.ViewerControl1.SaveFileName = conReportName + "-" + basORCA_SyogaiShien.strNowInputDay.Replace("/", "") + basORCA_SyogaiShien.strNowkanjyaName + ".pdf"

                'ビューアの印刷を許可する
                Me.ViewerControl1.SaveKind = AdvanceSoftware.VBReport8.SaveKind.Save
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End With
    End Sub
End Class
