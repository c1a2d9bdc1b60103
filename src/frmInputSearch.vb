''' <summary>
''' Lets the user pick one value from the distinct non-blank values stored in the 発行情報 column named
''' by strSearchInputData_sql, listed most frequent first. On load, Set_Grid builds a one-column
''' grid and then Set_Data fills it from the query, reading rows through OledbDataRdr after
''' Execute_Query_OleDB. cmdTenki puts the current row's text in strResultInputData, and cmdCancel
''' empties it; both then close the form. strSearchInputData_sql must be set before the form loads,
''' and strResultInputData is read after it closes.
''' </summary>
Public Class frmInputSearch
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' An empty result marks that nothing was chosen.
        strResultInputData = ""
        Me.Close()
    End Sub

    Private Sub cmdTenki_Click(sender As Object, e As EventArgs) Handles cmdTenki.Click
        Dim RowNo As Integer = 0

        ' With no rows the click does nothing and the form stays open.
        If dgvData.Rows.Count = 0 Then Exit Sub

        With dgvData
            ' Y is the current cell's row index, and column 0 is the only column.
            RowNo = .CurrentCellAddress.Y

            strResultInputData = .Rows(RowNo).Cells(0).Value.ToString
        End With

        Me.Close()
    End Sub

    Private Sub frmInputSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim intRtn As Integer
        ' The query returns one row per distinct value, ordered by how often it occurs: A, A, B
        ' yields A, then B.
        Dim strSQL As String = ""

        Me.Icon = frmMain.Icon

        ' The column must exist before Set_Data writes into Cells(0).
        intRtn = Set_Grid()

        'SQL文文字列生成
        strSQL = "SELECT " & strSearchInputData_sql & " FROM 発行情報" &
            " GROUP BY " & strSearchInputData_sql &
            " ORDER BY Count(" & strSearchInputData_sql & ") DESC"

        'データセット実行関数コール
        intRtn = Set_Data(strSQL)
    End Sub

    ''' <summary>
    ''' データセット実行関数
    ''' </summary>
    ''' <param name="strWWSQL">抽出用SQL文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Set_Data(ByVal strWWSQL As String) As Integer
        ' Starts at -1 so that the first added row gets index 0.
        Dim IntCPMAX_ As Integer = 0
        Dim lngCnt As Integer = 0
        Dim intRowCnt As Integer = 0

        Try
            Cursor.Current = Cursors.WaitCursor

            'DataGridView初期化
            With dgvData
                ' The grid is hidden while rows are removed one by one.
                .Visible = False
                If .Rows.Count > 0 Then
                    ' The loop bound is read once, so removing index 0 that many times empties the
                    ' grid.
                    For lngCnt = 1 To .Rows.Count
                        .Rows.RemoveAt(0)
                    Next
                End If
                .Visible = True
            End With

            'レコードセット
            Set_Data = Execute_Query_OleDB(strWWSQL, CommandBehavior.SingleResult)
            If OledbDataRdr IsNot Nothing Then
                If OledbDataRdr.HasRows = True Then
                    IntCPMAX_ = -1
                    intRowCnt = 0
                    With dgvData
                        .Visible = False
                        While OledbDataRdr.Read()
                            ' Blank values are skipped: "A", " ", "B" gives two rows and a label
                            ' of 2件.
                            If (OledbDataRdr(strSearchInputData_sql).ToString.Trim.Length > 0) Then
                                IntCPMAX_ = IntCPMAX_ + 1
                                .Rows.Add()
                                ' The grid was emptied first, so IntCPMAX_ is the index of the row
                                ' just added.
                                .Rows.Item(IntCPMAX_).Cells(0).Value = OledbDataRdr(strSearchInputData_sql).ToString.Trim
                                intRowCnt = intRowCnt + 1
                            End If
                            ' Lets the form repaint and respond while many rows are read.
                            Application.DoEvents()
                        End While
                        .Visible = True
                    End With
                    OledbDataRdr.Close()
                End If
            End If

            GroupBox1.Text = "検索結果  " & intRowCnt.ToString & "件"

            Set_Data = 0

        Catch ex As Exception
            ' Restores the grid and the cursor if filling failed while the grid was hidden.
            dgvData.Visible = True
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' dgvdata初期設定関数
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Set_Grid() As Integer
        Cursor.Current = Cursors.WaitCursor
        Try
            With dgvData
                .Visible = False

                'データグリッド初期設定
                .RowTemplate.Height = 30
                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns.Add("column1", "入力内容")
                .Columns(0).HeaderText = "入力内容"
                .Columns(0).Width = 400
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            ' With sorting turned off, the query's frequency order stays as shown.
            For Each dc As DataGridViewColumn In dgvData.Columns
                dc.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            dgvData.Visible = True
            Set_Grid = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' -1 signals that the grid setup failed.
            Set_Grid = -1
        End Try
    End Function
End Class
