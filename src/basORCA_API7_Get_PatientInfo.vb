Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography.X509Certificates

Module basORCA_API7_Get_PatientInfo
	''' <summary>
	''' Sends a GET to patientgetv2 with strWCode appended to the URL as is, without URL encoding.
	''' It returns the raw response text, or an empty string after showing a message box when any
	''' step throws.
	''' </summary>
	Public Function ORCA_API_Get_PatientInfo(ByVal strWCode As String) As String
		Dim strRes As String = ""
		Dim intRet As Integer = 0

		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		Try
			Dim strWUrl = "http://" & strORCA_HOST & ":" & strORCA_PORT & "/api01rv2/patientgetv2?id=" & strWCode
			Dim htmlRequest As HttpWebRequest = DirectCast(WebRequest.Create(strWUrl), HttpWebRequest)

			htmlRequest.Method = "GET"
			htmlRequest.Credentials = New NetworkCredential(strORCA_USER, strORCA_PASSWD)

			' データを送信しリソースを取得
			Dim htmlResponse As HttpWebResponse = DirectCast(htmlRequest.GetResponse(), HttpWebResponse)
			' Logging happens only after a response arrives, so a failed request leaves no entry
			' from this function.
			intRet = Write_LogData("API送信（患者取得）:" & strWCode, strWUrl)

			Dim resStream As Stream = htmlResponse.GetResponseStream()
			' The body is decoded as UTF-8 whatever the response headers declare.
			Dim resReader As New StreamReader(resStream, System.Text.Encoding.UTF8)

			Thread.Sleep(10)

			strRes = resReader.ReadToEnd()
			resReader.Close()
			intRet = Write_LogData("API送信結果（患者取得）:" & strWCode, strRes)

		Catch ex As Exception
			MessageBox.Show(ex.Message, "エラー発生",
							MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try

		Return strRes


	End Function
	''' <summary>
	''' HTTPS variant of ORCA_API_Get_PatientInfo. It changes the same process-wide TLS and
	''' certificate-validation settings as the hospital call and loads the client certificate from
	''' the file on each call. It waits one second before reading the body, where the plain variant
	''' waits 10 ms.
	''' </summary>
	Public Function ORCA_API_Get_PatientInfo_Cloud(ByVal strWCode As String) As String
		Dim strRes As String = ""
		Dim intRet As Integer = 0

		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		Try

			Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
			Net.ServicePointManager.ServerCertificateValidationCallback =
								New Net.Security.RemoteCertificateValidationCallback(AddressOf OnRemoteCertificateValidationCallback)
			Dim strWUrl = "https://" & strORCA_HOST & ":" & strORCA_PORT & "/api01rv2/patientgetv2?id=" & strWCode
			Dim htmlRequest As HttpWebRequest = DirectCast(WebRequest.Create(strWUrl), HttpWebRequest)

			htmlRequest.Method = "GET"
			Dim obj_X509 As New System.Security.Cryptography.X509Certificates.X509Certificate2(basNetKyoutu7.ReadFileAsBytes(strP12FileName),
																						  strP12Password,
																						  X509KeyStorageFlags.MachineKeySet Or X509KeyStorageFlags.PersistKeySet)
			htmlRequest.ClientCertificates.Add(obj_X509)

			htmlRequest.ContentType = strORCA_CONTENT_TYPE
			htmlRequest.Credentials = New NetworkCredential(strORCA_USER, strORCA_PASSWD)

			' データを送信しリソースを取得
			Dim htmlResponse As HttpWebResponse = DirectCast(htmlRequest.GetResponse(), HttpWebResponse)
			intRet = Write_LogData("API送信（患者取得）:" & strWCode, strWUrl)

			Dim resStream As Stream = htmlResponse.GetResponseStream()
			Dim resReader As New StreamReader(resStream, System.Text.Encoding.UTF8)

			' ORCA 負荷軽減
			Threading.Thread.Sleep(1000)

			strRes = resReader.ReadToEnd()
			resReader.Close()
			intRet = Write_LogData("API送信結果（患者取得）:" & strWCode, strRes)

		Catch ex As Exception
			MessageBox.Show(ex.Message, "エラー発生",
							MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try

		Return strRes


	End Function
End Module
