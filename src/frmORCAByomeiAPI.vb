' Lets the user pick up to three diagnosis names, each with its start date, from a patient's
' diagnosis list fetched when the dialog loads, and hands the choice back through the shared
' arrays strWByomei and strWByomeiDay. On load the grid columns are built first, then the patient
' number is set and the fetch is run. Only an "OK" result fills the grid, from strPatientByomei
' and strPatientByomeiDay. The three pick buttons copy the current grid row into text boxes. 転記
' copies those boxes into slots 1 to 3 of the shared arrays; キャンセル empties the slots instead.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms

Public Class frmORCAByomeiAPI
    ''' <summary>
    ''' Fills slot 1 from the current row: cell 0 holds the name and cell 1 the start date, in the
    ''' column order Set_Grid creates.
    ''' </summary>
    Private Sub cmdByomei1_Click(sender As Object, e As EventArgs) Handles cmdByomei1.Click

        Dim lngRow As Integer = 0

        'データが無い時は何もしない
        If (dgvData.Rows.Count = 0) Then Exit Sub

        With dgvData

            'カレントセルの設定行 
            lngRow = .CurrentCellAddress.Y

            txtByomei1.Text = .Rows(lngRow).Cells(0).Value.ToString
            txtByoumeiDay1.Text = .Rows(lngRow).Cells(1).Value.ToString

        End With

    End Sub

    ''' <summary>
    ''' Same as cmdByomei1_Click, but fills slot 2.
    ''' </summary>
    Private Sub cmdByomei2_Click(sender As Object, e As EventArgs) Handles cmdByomei2.Click

        Dim lngRow As Integer = 0

        'データが無い時は何もしない
        If (dgvData.Rows.Count = 0) Then Exit Sub

        With dgvData

            'カレントセルの設定行 
            lngRow = .CurrentCellAddress.Y

            txtByomei2.Text = .Rows(lngRow).Cells(0).Value.ToString
            txtByoumeiDay2.Text = .Rows(lngRow).Cells(1).Value.ToString

        End With

    End Sub

    ''' <summary>
    ''' Same as cmdByomei1_Click, but fills slot 3.
    ''' </summary>
    Private Sub cmdByomei3_Click(sender As Object, e As EventArgs) Handles cmdByomei3.Click

        Dim lngRow As Integer = 0

        'データが無い時は何もしない
        If (dgvData.Rows.Count = 0) Then Exit Sub

        With dgvData

            'カレントセルの設定行 
            lngRow = .CurrentCellAddress.Y

            txtByomei3.Text = .Rows(lngRow).Cells(0).Value.ToString
            txtByoumeiDay3.Text = .Rows(lngRow).Cells(1).Value.ToString

        End With

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        Dim i As Integer = 0

        ' Only slots 1 to 3 are used; index 0 is never touched.
        For i = 1 To 3
            strWByomei(i) = ""
            strWByomeiDay(i) = ""
        Next

        Me.Close()

    End Sub

    Private Sub cmdTenki_Click(sender As Object, e As EventArgs) Handles cmdTenki.Click

        ' The text boxes are copied as they stand, so a slot that was never picked hands on
        ' whatever its box holds.
        strWByomei(1) = txtByomei1.Text
        strWByomeiDay(1) = txtByoumeiDay1.Text
        strWByomei(2) = txtByomei2.Text
        strWByomeiDay(2) = txtByoumeiDay2.Text
        strWByomei(3) = txtByomei3.Text
        strWByomeiDay(3) = txtByoumeiDay3.Text

        Me.Close()

    End Sub

    Private Sub frmORCAByomeiAPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim intRtn As Integer = 0
        Dim strResultCode As String = ""
        Dim i As Integer = 0

        ' Cleared as キャンセル clears them, so that closing the dialog any other way hands nothing on.
        For i = 1 To 3
            strWByomei(i) = ""
            strWByomeiDay(i) = ""
        Next

        Me.Icon = frmMain.Icon

        ' The columns must exist before Set_Data writes to cells 0 and 1.
        intRtn = Set_Grid()

        '-----------------------------------------
        '　　　　ＯＲＣＡＡＰＩ病名取得
        '-----------------------------------------
        strAPI_Byomei_ORCA_Ptnum = strNowkanjyaCode
        ' The mode is cleared for this fetch.
        strAPI_Byomei_Mode = ""

        '-----------------------------------------
        '　　　　　　ＣＬＯＵＤ版対応
        '-----------------------------------------
        If strORCA_HOST = "ap-proxy.orca-ng.org" OrElse strORCA_HOST = "sms.orca-ng.org" OrElse strORCA_HOST = "sms.orca.orcamo.jp/rpc/" OrElse strORCA_HOST = "ap-proxy.glorca.orcamo.jp" Then
            strResultCode = ORCA_API_GetPatient_Byomei_Cloud()
        Else
            strResultCode = ORCA_API_GetPatient_Byomei()
        End If
        '-----------------------------------------

        If strResultCode = "OK" Then
            intRtn = Set_Data()
        End If

    End Sub

    Private Function Set_Data() As Integer

        Dim lngRec As Integer = 0
        Dim lngCntOk As Integer = 0
        Dim lngGCnt As Integer = 0

        Try

            '---------------------------------- 
            Cursor.Current = Cursors.WaitCursor
            With dgvData
                .Visible = False

                ' Rows.Count is read once when the loop starts, and each pass removes the current
                ' first row, so a grid of n rows is emptied in n passes.
                If .Rows.Count > 0 Then
                    For lngGCnt = 1 To .Rows.Count
                        .Rows.RemoveAt(0)
                    Next
                End If

                .Visible = True

            End With

            ' lngRec starts at -1 and is raised before each Add, so it always equals the index of
            ' the row just added.
            lngRec = -1
            lngCntOk = 0

            With dgvData

                '表示
                For lngGCnt = 1 To intPatientByomeiCount

                    lngRec = lngRec + 1
                    .Rows.Add()

                    '傷病名 
                    .Rows(lngRec).Cells(0).Value = strPatientByomei(lngGCnt)
                    .Rows(lngRec).Cells(1).Value = strPatientByomeiDay(lngGCnt)

                    lngCntOk = lngCntOk + 1
                    ' Lets the form repaint and respond while a long list loads.
                    Application.DoEvents()
                Next

            End With

            'グリッドタイトルに表示件数を設定 
            GroupBox1.Text = "患者傷病名  " & lngCntOk.ToString & "件"

            Set_Data = 0

            '------------------------------------------------------- 
        Catch ex As Exception
            dgvData.Visible = True
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' Runs after both the success and the error path, so the wait cursor is always reset.
        Cursor.Current = Cursors.Default

    End Function

    Private Function Set_Grid() As Integer

        Cursor.Current = Cursors.WaitCursor

        Try

            With dgvData
                .Visible = False
                .RowTemplate.Height = 30
                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ' Column 0 holds the name and column 1 the start date; the pick buttons and
                ' Set_Data rely on this order.
                .Columns.Add("column1", "病名")
                .Columns(0).HeaderText = "病名"
                .Columns(0).Width = 500
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns.Add("column2", "開始日")
                .Columns(1).HeaderText = "開始日"
                .Columns(1).Width = 120
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            ' Sorting is turned off, so the rows stay in the order Set_Data adds them.
            For Each c As DataGridViewColumn In dgvData.Columns
                c.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dgvData.Visible = True

            Set_Grid = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Set_Grid = -1
        End Try

    End Function

End Class
