' New opinion from an ORCA patient, disease import and clinic data (the options' ORCA button)
' against the ORCA API stand-in started here, and their error paths.
Public Class OrcaApiTests
    Implements IClassFixture(Of OrcaServerFixture)

    ''' <summary>
    ''' Each test starts from a fresh database and points the ORCA host and port at the local server
    ''' that OrcaServerFixture runs on port 18000. Put_Sys_ORCAAPI writes these settings before any
    ''' test shows frmMain.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        strORCA_HOST = "localhost"
        strORCA_PORT = "18000"
        Put_Sys_ORCAAPI()   ' the main window reads the server from the ini when it starts
    End Sub

    <Fact>
    Public Sub New_opinion_opens_the_patient_and_is_found_after_save()
        ' header stays Nothing unless the dialog answer runs, so if frmInput never opens, the
        ' comparison below fails.
        Dim header As String() = Nothing
        Using f As frmMain = StartMain()
            f.txtSCode.Text = "102"
            ' The answer runs once cmdNew_Click has opened frmInput modally. It reads the header
            ' labels before saving, and the save stores the opinion that the later search must
            ' find.
            Using New DialogAnswerer(Sub(d)
                                         Dim input As frmInput = CType(d, frmInput)
                                         header = {input.lbCode.Text, input.lbName.Text, input.lbSex.Text, input.lbBirth.Text, input.lbKana.Text}
                                         ' A fixed entry date keeps the stored record the same
                                         ' whatever today's date is.
                                         input.txtInputDay.Value = #12/15/2026#
                                         Raise(input, "cmdSave_Click")
                                     End Sub)
                Raise(f, "cmdNew_Click")
            End Using
            ' The birthday is expected in era form: 1992 is Heisei 4, so it reads H04/08/15.
            Assert.Equal({"102", "佐藤 花子", "女", "H04/08/15", "サトウ ハナコ"}, header)
            f.chkJyogai.Checked = True
            Raise(f, "cmdSearch_Click")
            ' Grid columns 6 to 8 of the first row are expected to hold the zip, address and phone
            ' from the ORCA answer, which shows that the save kept them.
            Assert.Equal({"1500001", "東京都渋谷区神宮前2-2", "090-1234-5678"}, {6, 7, 8}.Select(Function(c) f.dgvData.Rows(0).Cells(c).Value.ToString))
        End Using
    End Sub

    <Fact>
    Public Sub New_opinion_without_number_unknown_patient_or_server_opens_nothing()
        ' Three failing attempts share one answerer: an empty number, the unknown patient 999, and
        ' a port with nothing listening. None of them may open frmInput.
        Using f As frmMain = StartMain()
            Using answerer As New DialogAnswerer
                f.txtSCode.Text = ""
                Raise(f, "cmdNew_Click")
                f.txtSCode.Text = "999"
                Raise(f, "cmdNew_Click")
                strORCA_PORT = "18001"   ' no server there
                f.txtSCode.Text = "101"
                Raise(f, "cmdNew_Click")
                Assert.Equal({"患者番号を指定してください。", "患者が未登録です。"}, answerer.Messages.Take(2))
                ' Only the first two message texts are fixed; the third check counts the message
                ' shown for the unreachable server without fixing its wording.
                Assert.Equal(3, answerer.Messages.Count)
                Assert.DoesNotContain("frmInput", answerer.Dialogs)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Patient_fields_are_cut_from_the_answer_with_missing_zip_and_phone()
        ' Calling the API directly first shows that patient 103's answer succeeds (result 00) but
        ' has no zip element. So the empty strings expected later come from absent fields, not
        ' from a failed call.
        Dim strAnswer As String = ORCA_API_Get_PatientInfo("103")
        Assert.Contains("<Api_Result type=""string"">00</Api_Result>", strAnswer)
        Assert.DoesNotContain("<Address_ZipCode", strAnswer)
        Using f As frmMain = StartMain()
            f.txtSCode.Text = "103"
            ' Closing frmInput without saving is enough, since the current-patient fields read
            ' below are set before the dialog opens.
            Using New DialogAnswerer(Sub(d) d.Close())
                Raise(f, "cmdNew_Click")
            End Using
        End Using
        ' H13 is 2001. Zip and phone are expected as empty strings when their elements are absent.
        Assert.Equal({"103", "男", "H13/01/08", "", "神奈川県横浜市中区本町3-3", ""}, {strNowkanjyaCode, strNowKanjyaSex, strNowKanjyaBirthday, strNowKanjyaZip, strNowKanjyaAddress, strNowKanjyaTel})
    End Sub

    <Fact>
    Public Sub ORCA_diseases_are_listed_and_picked_into_the_form()
        ' frmInput is opened directly, without frmMain, so the current patient is set by hand
        ' through SelectOpinion.
        SelectOpinion("101", "山田 太郎", "男", "S25/04/01", "2026/12/15", "ヤマダ タロウ")
        intNewData = 1
        Dim strTitle As String = ""
        Using f As New frmInput
            f.Show()
            ' The answer selects the second grid row (index 1), takes it with cmdByomei1_Click and
            ' transfers it with cmdTenki_Click. Only the first disease fields should receive that
            ' row's name and start date.
            Using New DialogAnswerer(Sub(d)
                                         Dim byomei As frmORCAByomeiAPI = CType(d, frmORCAByomeiAPI)
                                         strTitle = byomei.GroupBox1.Text
                                         byomei.dgvData.CurrentCell = byomei.dgvData.Rows(1).Cells(0)
                                         Raise(byomei, "cmdByomei1_Click")
                                         Raise(byomei, "cmdTenki_Click")
                                     End Sub)
                Raise(f, "cmdORCAByomei_Click")
            End Using
            Assert.Equal("患者傷病名  3件", strTitle)
            Assert.Equal({"脳梗塞後遺症", "2019-06-10", ""}, {f.txtByomei1.Text, f.txtByomeiDay1.Text, f.txtByomei2.Text})

            ' A hand-typed name must survive both ways of leaving the list without a pick: the
            ' close button, then cmdCancel_Click.
            f.txtByomei1.Text = "高血圧症"
            Using New DialogAnswerer(Sub(d) d.Close())   ' the title bar's close button
                Raise(f, "cmdORCAByomei_Click")
            End Using
            Assert.Equal("高血圧症", f.txtByomei1.Text)
            Using New DialogAnswerer(Sub(d) Raise(d, "cmdCancel_Click"))
                Raise(f, "cmdORCAByomei_Click")
            End Using
            Assert.Equal("高血圧症", f.txtByomei1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Patient_with_no_disease_lists_none()
        ' The list function is called directly with the patient number in
        ' strAPI_Byomei_ORCA_Ptnum. A patient with no diseases still returns "OK", with a count of
        ' 0.
        strAPI_Byomei_ORCA_Ptnum = "103"
        Assert.Equal("OK", ORCA_API_GetPatient_Byomei())
        Assert.Equal(0, intPatientByomeiCount)
        strAPI_Byomei_ORCA_Ptnum = "102"
        ORCA_API_GetPatient_Byomei()
        Assert.Equal(2, intPatientByomeiCount)
        ' With a count of 2, index 2 holds the last disease, so the entries are expected to start
        ' at index 1.
        Assert.Equal({"不眠症", "2021-09-30"}, {strPatientByomei(2), strPatientByomeiDay(2)})
    End Sub

    <Fact>
    Public Sub Clinic_data_fills_the_options_and_a_stopped_server_leaves_them()
        Using f As New frmOption
            f.Show()
            ' The form is shown without frmMain. cmdORCA_Click is expected to fill name, address,
            ' doctor, phone and fax from the clinic data.
            Raise(f, "cmdORCA_Click")
            Assert.Equal({"みどり内科クリニック", "東京都千代田区神田1-2-3", "緑川 一郎", "03-1111-2222", "03-1111-3333"},
                         {f.txtName.Text, f.txtAddress.Text, f.txtDoctor1.Text, f.txtTel.Text, f.txtFax.Text})
            strORCA_PORT = "18001"   ' no server there
            ' The name is typed over before the failing call, so the last assertion shows that a
            ' failed fetch keeps the typed value instead of clearing it.
            f.txtName.Text = "手入力"
            Using answerer As New DialogAnswerer
                Raise(f, "cmdORCA_Click")
                Assert.Equal("取得できませんでした。ERROR1", answerer.Messages.Last)
            End Using
            Assert.Equal("手入力", f.txtName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Failed_TLS_handshake_closes_the_connection()
        ' The listener takes loopback port 443, where CreateStream("localhost") is expected to
        ' connect. Start throws if that port is already in use.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 443)
        listener.Start()
        ' A peer that answers the client's hello with no TLS, then waits for the client to close.
        Dim closed = Threading.Tasks.Task.Run(Function()
                                                  Using peer = listener.AcceptTcpClient(), stream = peer.GetStream()
                                                      Dim buffer(4095) As Byte
                                                      stream.Read(buffer, 0, buffer.Length)
                                                      ' 12 is the ASCII byte length of "HTTP/1.0 400",
                                                      ' which is plain text where a TLS server hello is
                                                      ' expected.
                                                      stream.Write(Text.Encoding.ASCII.GetBytes("HTTP/1.0 400"), 0, 12)
                                                      stream.ReadTimeout = 5000
                                                      Dim watch = Diagnostics.Stopwatch.StartNew()
                                                      Try
                                                          ' Read returns 0 once the client closes. The
                                                          ' IOException covers a reset or the 5000 ms read
                                                          ' timeout.
                                                          Do While stream.Read(buffer, 0, buffer.Length) > 0
                                                          Loop
                                                      Catch ex As IOException
                                                      End Try
                                                      ' 4000 is below the 5000 ms timeout, so this is true
                                                      ' only if the client ended the connection itself. A
                                                      ' close after a few milliseconds gives true; waiting
                                                      ' out the timeout at about 5000 gives false.
                                                      Return watch.ElapsedMilliseconds < 4000
                                                  End Using
                                              End Function)
        Try
            Assert.ThrowsAny(Of Exception)(Function() New SslStreamCreator7().CreateStream("localhost"))
            Assert.True(closed.Result)
        Finally
            ' The listener is stopped even when an assertion fails, so port 443 is free for later
            ' runs.
            listener.Stop()
        End Try
    End Sub

End Class

' The ORCA API stand-in on port 18000 for the tests of one class.
Public Class OrcaServerFixture
    Implements IDisposable

    ''' <summary>
    ''' Through IClassFixture, one server per test class is started from orca_data.xml beside the
    ''' exe and closed in Dispose after the class finishes.
    ''' </summary>
    Private ReadOnly server As Net.HttpListener = ORCAServer.Start(18000, Path.Combine(Get_AppPath2(), "orca_data.xml"))

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Close()
    End Sub
End Class
