' Collects a patient's clinical details on a form that opens for either a new record or an
' existing one, with the shared intNewData deciding which. Loading copies the current patient's
' identity strings into labels, fills the doctor list and, for existing records, calls Set_Data to
' fill the controls. Many text boxes open a keyword picker on double-click: each writes a category
' key to strSearchInputData_sql, clears strResultInputData, shows frmInputSearch modally and
' copies back any non-empty pick. A diagnosis button does the same with frmORCAByomeiAPI through
' the strWByomei and strWByomeiDay arrays. Saving runs Check_Data, then Add_Data for new records
' and Update_Data, and closes on success.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Save closes the form by clicking this button, so anything added here also runs after every
    ''' successful save.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
#Enable Warning IDE1006 ' 命名スタイル
        '取消
        Close()

    End Sub

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' The picked diagnoses come back only through shared arrays, which are read after the dialog
    ''' has been disposed, so their contents must outlive the dialog instance.
    ''' </summary>
    Private Sub cmdORCAByomei_Click(sender As Object, e As EventArgs) Handles cmdORCAByomei.Click
#Enable Warning IDE1006 ' 命名スタイル

        Dim frmORCAByomeiAPI As New frmORCAByomeiAPI

        frmORCAByomeiAPI.ShowInTaskbar = False
        ' ShowDialog blocks here until the picker closes, and passing Me makes this form its
        ' owner.
        frmORCAByomeiAPI.ShowDialog(Me)
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here explicitly.
        frmORCAByomeiAPI.Dispose()

        ' The diagnosis dialog returns up to three entries in slots 1 to 3 of the shared arrays. A
        ' slot with an empty name leaves that box and its date unchanged, so an import never
        ' blanks an earlier entry. Each array slot holds a string, since the dialog clears them
        ' when it opens.
        If strWByomei(1).Length > 0 Then
            txtByomei1.Text = strWByomei(1)
            txtByomeiDay1.Text = strWByomeiDay(1)
        End If
        If strWByomei(2).Length > 0 Then
            txtByomei2.Text = strWByomei(2)
            txtByomeiDay2.Text = strWByomeiDay(2)
        End If
        If strWByomei(3).Length > 0 Then
            txtByomei3.Text = strWByomei(3)
            txtByomeiDay3.Text = strWByomeiDay(3)
        End If

    End Sub

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' The order is validation first, then the insert step only for a new record, then the update
    ''' step in every case.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
#Enable Warning IDE1006 ' 命名スタイル

        Dim i As Integer = 0

        ' Any nonzero result from Check_Data ends the save before either data routine runs.
        i = Check_Data()
        ' A malformed date has shown its warning: nothing is stored and the form stays open.
        If i <> 0 Then Exit Sub

        ' intNewData of 1 marks a new record here and 0 an existing one on load; any other value
        ' skips both Add_Data here and Set_Data in frmInput_Load.
        If intNewData = 1 Then
            i = Add_Data()
        End If

        ' Runs for new and existing records alike; the value Add_Data returned is overwritten
        ' here, so only this result decides whether the form closes.
        i = Update_Data()

        ' Closing goes through the cancel button's handler; a nonzero result leaves the form open
        ' with the user's entries intact.
        If i = 0 Then cmdCancel.PerformClick()

    End Sub

    ''' <summary>
    ''' The patient labels are filled from shared strNow values, so they show whichever patient was
    ''' current when this form loaded.
    ''' </summary>
    Private Sub frmInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Integer = 0

        ' Reuses the main form's icon so this window matches it.
        Icon = frmMain.Icon

        lbCode.Text = strNowkanjyaCode
        lbName.Text = strNowkanjyaName
        lbSex.Text = strNowKanjyaSex
        lbBirth.Text = strNowKanjyaBirthday
        lbKana.Text = strNowKanjyaKana


        '先生
        cmbDoctor.Items.Add(strHospitalDoctor1)
        ' Only these two names are appended, in this order, so the doctor choice is limited to the
        ' two configured hospital doctors plus any designer items.
        cmbDoctor.Items.Add(strHospitalDoctor2)

        ' Only existing records are filled from storage; a new record opens with the controls as
        ' designed, and Set_Data's return value is not checked.
        If intNewData = 0 Then

            i = Set_Data()

        End If


    End Sub

    ''' <summary>
    ''' Every double-click picker below repeats this pattern, differing only in the category key and
    ''' the text box it fills.
    ''' </summary>
    Private Sub txtAntei_DoubleClick(sender As Object, e As EventArgs) Handles txtAntei.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "症状としての安定性"
        ' Clearing first means a picker closed without a choice leaves the box unchanged, instead
        ' of writing a pick left over from an earlier search.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        ' An empty result means no selection, so the existing text stays; a pick replaces the
        ' whole text rather than appending to it.
        If strResultInputData.Length > 0 Then
            txtAntei.Text = strResultInputData
        End If


    End Sub

    Private Sub txtHifuBui_DoubleClick(sender As Object, e As EventArgs) Handles txtHifuBui.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "その他の皮膚疾患部位"
        ' Reset before the picker opens, for the same reason as in txtAntei_DoubleClick.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        ' A pick overwrites whatever site text was typed by hand.
        If strResultInputData.Length > 0 Then
            txtHifuBui.Text = strResultInputData
        End If


    End Sub

    Private Sub txtJyokusoBui_DoubleClick(sender As Object, e As EventArgs) Handles txtJyokusoBui.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "褥瘡部位"
        ' The key must match a category the picker knows, or nothing can be chosen for
        ' txtJyokusoBui.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtJyokusoBui.Text = strResultInputData
        End If


    End Sub

    Private Sub txtKansen_DoubleClick(sender As Object, e As EventArgs) Handles txtKansen.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "感染症内容"
        ' Cleared so an abandoned search cannot copy a stale pick into txtKansen.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtKansen.Text = strResultInputData
        End If


    End Sub

    Private Sub txtKansetuBui_DoubleClick(sender As Object, e As EventArgs) Handles txtKansetuBui.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "関節その他部位"
        ' The joint boxes use two different keys, so their lists are kept apart.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtKansetuBui.Text = strResultInputData
        End If


    End Sub

    Private Sub txtKansetuItamiBui_DoubleClick(sender As Object, e As EventArgs) Handles txtKansetuItamiBui.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "関節痛み部位"
        ' The pain-site key is separate from the other joint-site key set in
        ' txtKansetuBui_DoubleClick.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtKansetuItamiBui.Text = strResultInputData
        End If


    End Sub

    ''' <summary>
    ''' Although named for txtKaOther, this handler is wired to txtTakaOther and fills that box.
    ''' </summary>
    Private Sub txtKaOther_DoubleClick(sender As Object, e As EventArgs) Handles txtTakaOther.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "他科その他内容"
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtTakaOther.Text = strResultInputData
        End If


    End Sub

    Private Sub txtKinryokuBui_DoubleClick(sender As Object, e As EventArgs) Handles txtKinryokuBui.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "筋力の低下部位"
        ' Same reset-then-show sequence, here filling txtKinryokuBui.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtKinryokuBui.Text = strResultInputData
        End If


    End Sub

    Private Sub txtKodoOther_DoubleClick(sender As Object, e As EventArgs) Handles txtKodoOther.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "行動上その他内容"
        ' Result cleared before the modal picker, as in the other handlers.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtKodoOther.Text = strResultInputData
        End If


    End Sub

    Private Sub txtMahiBui_DoubleClick(sender As Object, e As EventArgs) Handles txtMahiBui.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "麻痺その他部位"
        ' Keyed to the paralysis-site category; a pick replaces txtMahiBui entirely.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtMahiBui.Text = strResultInputData
        End If


    End Sub

    Private Sub txtNDay1Byomei_DoubleClick(sender As Object, e As EventArgs) Handles txtNDay1Byomei.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "入院歴1病名"
        ' Each of the two admission-history boxes passes its own category key, so the history 1
        ' and history 2 lists stay separate.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtNDay1Byomei.Text = strResultInputData
        End If


    End Sub

    Private Sub txtNDay2Byomei_DoubleClick(sender As Object, e As EventArgs) Handles txtNDay2Byomei.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "入院歴2病名"
        ' Mirrors txtNDay1Byomei_DoubleClick with the second history key.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtNDay2Byomei.Text = strResultInputData
        End If


    End Sub

    Private Sub txtSenmonka_DoubleClick(sender As Object, e As EventArgs) Handles txtSenmonka.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "専門家受診の内容"
        ' Reset so that closing the picker without choosing keeps txtSenmonka as it was.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtSenmonka.Text = strResultInputData
        End If


    End Sub

    Private Sub txtServiceEnge_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceEnge.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "障害福祉嚥下"
        ' The four welfare-service boxes each pass their own category key; this one fills
        ' txtServiceEnge.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceEnge.Text = strResultInputData
        End If


    End Sub

    Private Sub txtServiceIdo_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceIdo.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "障害福祉移動"
        ' Welfare-service movement key; empty results leave txtServiceIdo untouched.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceIdo.Text = strResultInputData
        End If


    End Sub

    Private Sub txtServiceKetuatu_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceKetuatu.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "障害福祉血圧"
        ' Welfare-service blood pressure key, same pattern.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceKetuatu.Text = strResultInputData
        End If


    End Sub

    Private Sub txtServiceKodo_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceKodo.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "障害福祉行動障害"
        ' Welfare-service behaviour key, same pattern.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceKodo.Text = strResultInputData
        End If


    End Sub

    Private Sub txtServiceOther_DoubleClick(sender As Object, e As EventArgs) Handles txtServiceOther.DoubleClick

        'キーワード　選択画面
        strSearchInputData_sql = "サービスその他内容"
        ' The last picker follows the same reset, modal show, dispose and copy sequence.
        strResultInputData = ""

        Dim frmInputSearch As New frmInputSearch

        frmInputSearch.ShowInTaskbar = False
        frmInputSearch.ShowDialog(Me)
        frmInputSearch.Dispose()

        If strResultInputData.Length > 0 Then
            txtServiceOther.Text = strResultInputData
        End If


    End Sub

End Class
