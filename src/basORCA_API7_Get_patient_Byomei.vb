Imports System.IO
Imports System.Net

''' <summary>
''' Fetches a patient's disease names and start dates from the ORCA diseasegetv2 API and keeps them
''' in module-level arrays for other code to read. A caller sets the patient number and mode fields,
''' then calls either the plain HTTP function or the HTTPS function that also sends a client
''' certificate. Both fill an XML template, POST it, log the request and the response, and pass the
''' response text to Set_ORCA_Byomei when the result code is "00". That parser scans the text with
''' string searches, not an XML parser, and writes records at indexes 1 to 50, updating
''' intPatientByomeiCount as it goes.
''' </summary>
Module basORCA_API7_Get_patient_Byomei
    ''' <summary>
    ''' Request body template. Replace returns a new string on each call, so the three GARROLIO_
    ''' placeholders are still present in the template for the next request.
    ''' </summary>
    Dim strPatientByomei_Base As String = My.Resources.Patient_Byomei_Get_Base
    ''' <summary>
    ''' Inputs for the next request. They are read only while the body is built, so they must be set
    ''' before either fetch function is called.
    ''' </summary>
    Public strAPI_Byomei_ORCA_Ptnum As String = ""
    Public strAPI_Byomei_Mode As String = ""
    ''' <summary>
    ''' Results are indexed 1 to 50, and index 0 is never written. strPatientByomeiDay(i) holds the
    ''' start date text for strPatientByomei(i).
    ''' </summary>
    Public strPatientByomei(50) As String
    Public strPatientByomeiDay(50) As String

    ''' <summary>
    ''' Number of records parsed. Once a response has been read, every entry above this index is an
    ''' empty string.
    ''' </summary>
    Public intPatientByomeiCount As Integer = 0

    '===== ORCA APIで患者病名情報取得
    Public Function ORCA_API_GetPatient_Byomei() As String
        ' Returns "ERROR1" when building, sending or awaiting the request throws. It returns "NG"
        ' when there is no response object and "ERROR2" when reading the response throws.
        ' Otherwise it returns "OK", even when the API's own result code is not "00".
        Dim strAPIResult As String = ""
        Dim iAPIStatus As Integer
        Dim strURL As String
        Dim strSendData As String = ""
        Dim objWeb As HttpWebResponse = Nothing
        Dim intRecNum As Integer

        Dim intStart As Integer
        Dim strTagStart As String = ""
        Dim strWResult As String = ""

        Cursor.Current = Cursors.WaitCursor

        Try
            strSendData = strPatientByomei_Base
            strSendData = strSendData.Replace("GARROLIO_PTNUM", strAPI_Byomei_ORCA_Ptnum)
            ' The month sent is always the current month, formatted as a four-digit year, a hyphen
            ' and a two-digit month.
            strSendData = strSendData.Replace("GARROLIO_MONTH", Date.Today.ToString("yyyy-MM"))
            strSendData = strSendData.Replace("GARROLIO_MODE", strAPI_Byomei_Mode)

            strURL = "http://" & strORCA_HOST & ":" & strORCA_PORT & "/api01rv2/diseasegetv2?class=01"
            Dim dataBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(strSendData)

            '***** ブラウザからのアクセスをAPIからのアクセスに変更
            Dim objReq As System.Net.HttpWebRequest = CType(HttpWebRequest.Create(strURL), HttpWebRequest)
            objReq.Method = "POST"
            objReq.ContentType = strORCA_CONTENT_TYPE
            objReq.ContentLength = dataBytes.Length

            '***** BASIC認証
            objReq.Credentials = New NetworkCredential(strORCA_USER, strORCA_PASSWD)

            '***** リクエストの書き込み
            Dim stream As Stream = objReq.GetRequestStream
            stream.Write(dataBytes, 0, dataBytes.Length)
            stream.Close()
            iAPIStatus = Write_LogData("API送信（患者病名情報取得）:", strURL)
            ' Waits one second before asking for the response, so every call takes at least that
            ' long.
            System.Threading.Thread.Sleep(1000)
            objWeb = CType(objReq.GetResponse, HttpWebResponse)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return "ERROR1"
        End Try

        Try
            If Not objWeb Is Nothing Then
                'レスポンスのデータ（XML）を読み込む
                Dim resStream As Stream = objWeb.GetResponseStream
                Dim sr As StreamReader = New StreamReader(resStream)
                Dim strWResult1 As String = sr.ReadToEnd
                sr.Close()
                iAPIStatus = Write_LogData("API送信結果（患者病名情報取得）:", strWResult1)
                Debug.Print(strWResult1)
                ' The results are cleared before the status check. A reply whose code is not "00"
                ' therefore leaves empty arrays and a count of 0.
                intPatientByomeiCount = 0
                For intRecNum = 1 To 50
                    strPatientByomei(intRecNum) = ""
                    strPatientByomeiDay(intRecNum) = ""
                Next

                strTagStart = "<Api_Result type="
                intStart = strWResult1.IndexOf(strTagStart)
                ' Skips the 17-character tag text plus 9 characters for "string">. For <Api_Result
                ' type="string">00</Api_Result> this reads the two characters 00. An exception
                ' here is caught below and gives "ERROR2".
                strWResult = strWResult1.Substring(intStart + strTagStart.Length + 9, 2)
                If strWResult = "00" Then
                    ' A -1 from the parser is kept only in iAPIStatus and does not change the "OK"
                    ' that is returned.
                    iAPIStatus = Set_ORCA_Byomei(strWResult1)
                End If

                strAPIResult = "OK"
            Else
                strAPIResult = "NG"
            End If
        Catch ex As Exception
            strAPIResult = "ERROR2"
        End Try

        Return strAPIResult
    End Function

    '===== ORCA APIで患者病名情報取得
    Public Function ORCA_API_GetPatient_Byomei_Cloud() As String
        ' Follows the same flow as the plain HTTP function, but over HTTPS with a client
        ' certificate. Unlike that function, an exception while sending is shown and then falls
        ' through with no response object, so this one returns "NG" where the other returns
        ' "ERROR1".
        Dim strAPIResult As String = ""
        Dim iAPIStatus As Integer
        Dim strURL As String
        Dim strSendData As String = ""
        Dim objWeb As HttpWebResponse = Nothing
        Dim intRecNum As Integer

        Dim intStart As Integer
        Dim strTagStart As String = ""
        Dim strWResult As String = ""

        Cursor.Current = Cursors.WaitCursor

        Try
            strSendData = strPatientByomei_Base
            strSendData = strSendData.Replace("GARROLIO_PTNUM", strAPI_Byomei_ORCA_Ptnum)
            strSendData = strSendData.Replace("GARROLIO_MONTH", Date.Today.ToString("yyyy-MM"))
            strSendData = strSendData.Replace("GARROLIO_MODE", strAPI_Byomei_Mode)

            '***** 独自認証SSL処理
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
            ' These two settings apply to the whole process, so later HttpWebRequests also use TLS
            ' 1.1 or 1.2 and this callback. The callback accepts a server certificate only when
            ' there are no policy errors.
            System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf OnRemoteCertificateValidationCallback

            strURL = "https://" & strORCA_HOST & ":" & strORCA_PORT & "/api01rv2/diseasegetv2?class=01"
            Dim dataBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(strSendData)
            Dim objReq As System.Net.HttpWebRequest = CType(HttpWebRequest.Create(strURL), HttpWebRequest)
            objReq.Method = "POST"

            '***** クライアントSSL認証
            Dim p12Cert As New System.Security.Cryptography.X509Certificates.X509Certificate2(
                        ReadFileAsBytes(strP12FileName),
                        strP12Password,
                        System.Security.Cryptography.X509Certificates.X509KeyStorageFlags.MachineKeySet Or System.Security.Cryptography.X509Certificates.X509KeyStorageFlags.PersistKeySet
                            )
            ' The certificate is loaded from the PKCS#12 file named by strP12FileName, using
            ' strP12Password. The key flags put the private key in the machine key store and keep
            ' it after the certificate object is released.
            objReq.ClientCertificates.Add(p12Cert)

            objReq.ContentType = strORCA_CONTENT_TYPE
            objReq.ContentLength = dataBytes.Length

            '***** BASIC認証
            objReq.Credentials = New NetworkCredential(strORCA_USER, strORCA_PASSWD)

            iAPIStatus = Write_LogData("API送信（患者取得）:", strURL)
            Dim stream As Stream = objReq.GetRequestStream
            stream.Write(dataBytes, 0, dataBytes.Length)
            stream.Close()
            System.Threading.Thread.Sleep(1000)
            objWeb = CType(objReq.GetResponse, HttpWebResponse)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Try
            If Not objWeb Is Nothing Then
                'レスポンスのデータ（XML）を読み込む
                Dim resStream As Stream = objWeb.GetResponseStream
                Dim sr As StreamReader = New StreamReader(resStream)
                Dim strWResult1 As String = sr.ReadToEnd
                sr.Close()
                iAPIStatus = Write_LogData("API送信結果（患者取得）:", strWResult1)
                intPatientByomeiCount = 0
                For intRecNum = 1 To 50
                    strPatientByomei(intRecNum) = ""
                    strPatientByomeiDay(intRecNum) = ""
                Next

                strTagStart = "<Api_Result type="
                intStart = strWResult1.IndexOf(strTagStart)
                strWResult = strWResult1.Substring(intStart + strTagStart.Length + 9, 2)
                If strWResult = "00" Then
                    iAPIStatus = Set_ORCA_Byomei(strWResult1)
                End If

                strAPIResult = "OK"
            Else
                strAPIResult = "NG"
            End If
        Catch ex As Exception
            strAPIResult = "ERROR2"
        End Try

        Return strAPIResult
    End Function

    ''' <summary>
    ''' Parses raw response text into the module arrays. It returns 0 when the scan ends normally
    ''' and -1 when any step throws. Each pass takes the next Disease_Name and Disease_StartDate
    ''' pair found at or after iSearchStart, and the other Disease_ tags are ignored.
    ''' </summary>
    Public Function Set_ORCA_Byomei(strWData As String) As Integer

        Dim intRecNum As Integer
        Dim intStart As Integer
        Dim intEnd As Integer
        Dim strTagStart As String = ""

        Dim iSearchStart As Integer

        Try
            ' Clears the results again, so a direct call starts from the same empty state as a
            ' call from the fetch functions.
            intPatientByomeiCount = 0

            For intRecNum = 1 To 50
                strPatientByomei(intRecNum) = ""
                strPatientByomeiDay(intRecNum) = ""
            Next

            intRecNum = 0

            '<?xml version="1.0" encoding="SJIS" standalone="no" ?>
            '   <000012345_20180701_123456><HIS_Base_data_Nyushuin_Byomei type="array">
            '   <data0>
            '   <Disease_Name type="string">*******************</Disease_Name>
            '   <Disease_StartDate type="string">202007201500</Disease_StartDate>
            '   <Disease_Cording type="string">非開示</Disease_Cording>
            '   <Disease_Insurance type="string">非開示</Disease_Insurance>
            '   <Disease_Main type="string"> </Disease_Main></data0>
            '   <data0>
            '   <Disease_Name type="string">*******************</Disease_Name>
            '   <Disease_StartDate type="string">202007121500</Disease_StartDate>
            '   <Disease_Cording type="string">非開示</Disease_Cording>
            '   <Disease_Insurance type="string">非開示</Disease_Insurance>
            '   <Disease_Main type="string"> </Disease_Main></data0>
            '   </HIS_Base_data_Nyushuin_Byomei></000012345_20180701_123456>

            Do While True
                strTagStart = "<Disease_Name type="
                ' iSearchStart starts at 0 because Integer locals default to zero.
                intStart = strWData.IndexOf(strTagStart, iSearchStart)
                If intStart = -1 Then
                    Exit Do
                End If

                intEnd = strWData.IndexOf("</Disease_Name>", iSearchStart)

                intRecNum = intRecNum + 1
                ' The value starts 26 characters after the tag (17 for the tag text, 9 for
                ' "string">) and runs up to the closing tag. A 51st record goes past the array
                ' bound, so the function returns -1 and keeps the first 50 records with a count of
                ' 50.
                strPatientByomei(intRecNum) = strWData.Substring(intStart + strTagStart.Length + 9, intEnd - intStart - (strTagStart.Length + 9))

                strTagStart = "<Disease_StartDate type="
                intStart = strWData.IndexOf(strTagStart, iSearchStart)
                intEnd = strWData.IndexOf("</Disease_StartDate>", iSearchStart)
                ' For the sample above this gives the 12 characters 202007201500. They are stored
                ' as text, with no date conversion.
                strPatientByomeiDay(intRecNum) = strWData.Substring(intStart + strTagStart.Length + 9, intEnd - intStart - (strTagStart.Length + 9))

                ' Resumes 5 characters into the closing StartDate tag. This is past the current
                ' record, so the next search finds the following data0 block.
                iSearchStart = intEnd + 5

                ' The count is updated on every pass, so it stays correct even if a later record
                ' throws.
                intPatientByomeiCount = intRecNum

                ' Lets the form handle pending messages between records.
                System.Windows.Forms.Application.DoEvents()
            Loop

            Return (0)
        Catch ex As Exception
            Return (-1)
        End Try

    End Function
End Module
