Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Imports System.Net
Imports System.Text
Module basORCA_API7_Get_Hospital_Infomation

	''' <summary>
	''' Request body template read from resources. Each call copies it and replaces GARROLIO_DATE
	''' with today's date in yyyy-MM-dd form, so the template itself is never changed.
	''' </summary>
	Dim strHospital_Base As String = My.Resources.Hospital_Infomation_Get_Base

	''' <summary>
	''' Outputs of Set_ORCA_HospitalData. They are cleared before each parse, so a failed or partial
	''' parse leaves empty strings rather than an earlier call's values.
	''' </summary>
	Public strHospitalAddress As String = ""
	Public strHospitalName As String = ""
	Public strHospitalDoctor1 As String = ""
	Public strHospitalDoctor2 As String = ""
	Public strHospitalTel As String = ""
	Public strHospitalFax As String = ""

	''' <summary>
	''' Sends a plain-HTTP POST to system01lstv2?class=04 and parses the reply. It returns "OK" when
	''' the result code is "00" and the fields were extracted, "NG" for any other code or no
	''' response, "ERROR1" when sending fails (after showing a message box) and "ERROR2" when
	''' reading the reply throws.
	''' </summary>
	Public Function ORCA_API_Get_Hospital_Infomation() As String
		Dim strWResponse As String = ""
		Dim strWUrl As String = ""
		Dim intRet As Integer = 0
		Dim strWBody As String = ""
		Dim intPose As Integer = 0
		Dim strWKey1 As String = ""
		Dim strWKey2 As String = ""
		Dim WResp As HttpWebResponse = Nothing

		Dim Hospital_Response_Stream As Stream = Nothing

		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		Try
			strWBody = strHospital_Base
			strWBody = strWBody.Replace("GARROLIO_DATE", DateTime.Today.ToString("yyyy-MM-dd"))

			strWUrl = "http://" & strORCA_HOST & ":" & strORCA_PORT & "/api01rv2/system01lstv2?class=04"
			Dim WData_Byte As Byte() = System.Text.Encoding.UTF8.GetBytes(strWBody)
			Dim WReq As HttpWebRequest = DirectCast(WebRequest.Create(strWUrl), HttpWebRequest)
			WReq.Method = "POST"
			WReq.ContentType = strORCA_CONTENT_TYPE
			' ContentLength counts UTF-8 bytes, not characters. Multi-byte characters in the body
			' make the byte count larger than strWBody.Length.
			WReq.ContentLength = WData_Byte.Length()
			WReq.Credentials = New NetworkCredential(strORCA_USER, strORCA_PASSWD)
			Dim WStream As Stream = WReq.GetRequestStream()
			WStream.Write(WData_Byte, 0, WData_Byte.Length)
			WStream.Close()

			intRet = Write_LogData("API送信（医療機関情報取得）:", strWUrl)

			' ORCA 負荷軽減
			Threading.Thread.Sleep(1000)

			' GetResponse throws a WebException for non-success HTTP statuses such as 401. That is
			' caught below and returns "ERROR1".
			WResp = DirectCast(WReq.GetResponse(), HttpWebResponse)

		Catch ex As Exception
			MessageBox.Show(ex.Message, "エラー発生",
							MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Return "ERROR1"
		End Try

		Try
			If WResp IsNot Nothing Then
				'XMLファイルの読み込み
				Hospital_Response_Stream = WResp.GetResponseStream()
				Dim sr As New StreamReader(Hospital_Response_Stream)

				Dim strSrBufferAll As String = sr.ReadToEnd
				sr.Close()
				intRet = Write_LogData("API送信結果（医療機関取得）:", strSrBufferAll)

				strHospitalAddress = ""
				strHospitalName = ""
				strHospitalDoctor1 = ""
				strHospitalDoctor2 = ""
				strHospitalTel = ""
				strHospitalFax = ""

				strWKey2 = "<Api_Result type="
				intPose = strSrBufferAll.IndexOf(strWKey2)
				' The result code is the two characters starting 9 characters past the end of the
				' marker. This depends on the attribute text that follows the marker always having
				' the same length.
				strWKey1 = strSrBufferAll.Substring(intPose + strWKey2.Length + 9, 2)
				If strWKey1 = "00" Then
					intRet = Set_ORCA_HospitalData(strSrBufferAll)
					strWResponse = "OK"
				Else
					strWResponse = "NG"
				End If
			Else
				strWResponse = "NG"
			End If
		Catch ex As Exception
			strWResponse = "ERROR2"
			Return strWResponse
		End Try

		Return strWResponse

	End Function
	''' <summary>
	''' Same exchange as ORCA_API_Get_Hospital_Infomation, but over HTTPS with a client certificate.
	''' A send failure returns "ERROR" silently instead of showing a message box.
	''' </summary>
	Public Function ORCA_API_Get_Hospital_Infomation_Cloud() As String
		Dim strWResponse As String = ""
		Dim strWUrl As String = ""
		Dim intRet As Integer = 0
		Dim strWBody As String = ""
		Dim WResp As HttpWebResponse = Nothing
		Dim intPose As Integer = 0
		Dim strWKey1 As String = ""
		Dim strWKey2 As String = ""

		Dim Hospital_Response_Stream As Stream = Nothing

		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		Try
			strWBody = strHospital_Base
			strWBody = strWBody.Replace("GARROLIO_DATE", DateTime.Today.ToString("yyyy-MM-dd"))

			' These ServicePointManager settings are process-wide, so they stay in force for every
			' later HttpWebRequest in the application, not only this one.
			Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
			Net.ServicePointManager.ServerCertificateValidationCallback =
								New Net.Security.RemoteCertificateValidationCallback(AddressOf OnRemoteCertificateValidationCallback)
			strWUrl = "https://" & strORCA_HOST & ":" & strORCA_PORT & "/api01rv2/system01lstv2?class=04"
			Dim WData_Byte As Byte() = System.Text.Encoding.UTF8.GetBytes(strWBody)
			Dim WReq As HttpWebRequest = DirectCast(WebRequest.Create(strWUrl), HttpWebRequest)
			WReq.Method = "POST"
			' The certificate is reloaded from the file on every call. MachineKeySet and
			' PersistKeySet place its private key in the machine key store and keep it there. A
			' missing file or wrong password throws, and the call returns "ERROR".
			Dim obj_X509 As New System.Security.Cryptography.X509Certificates.X509Certificate2(basNetKyoutu7.ReadFileAsBytes(strP12FileName),
																						  strP12Password,
																						  X509KeyStorageFlags.MachineKeySet Or X509KeyStorageFlags.PersistKeySet)
			WReq.ClientCertificates.Add(obj_X509)
			WReq.ContentType = strORCA_CONTENT_TYPE
			WReq.ContentLength = WData_Byte.Length()
			WReq.Credentials = New NetworkCredential(strORCA_USER, strORCA_PASSWD)

			intRet = Write_LogData("API送信結果（医療機関取得）:", strWUrl)

			Dim WStream As Stream = WReq.GetRequestStream()

			WStream.Write(WData_Byte, 0, WData_Byte.Length)
			WStream.Close()

			' ORCA 負荷軽減
			Threading.Thread.Sleep(1000)

			WResp = DirectCast(WReq.GetResponse(), HttpWebResponse)

		Catch ex As Exception
			strWResponse = "ERROR"
			Return strWResponse
		End Try

		Try
			If WResp IsNot Nothing Then
				'XMLファイルの読み込み
				Hospital_Response_Stream = WResp.GetResponseStream()
				Dim sr As New StreamReader(Hospital_Response_Stream)

				Dim strSrBufferAll As String = sr.ReadToEnd
				sr.Close()
				intRet = Write_LogData("API送信結果（医療機関取得）:", strSrBufferAll)

				strHospitalAddress = ""
				strHospitalName = ""
				strHospitalDoctor1 = ""
				strHospitalDoctor2 = ""
				strHospitalTel = ""
				strHospitalFax = ""

				strWKey2 = "<Api_Result type="
				intPose = strSrBufferAll.IndexOf(strWKey2)
				strWKey1 = strSrBufferAll.Substring(intPose + strWKey2.Length + 9, 2)
				If strWKey1 = "00" Then
					intRet = Set_ORCA_HospitalData(strSrBufferAll)
					strWResponse = "OK"
				Else
					strWResponse = "NG"
				End If
			Else
				strWResponse = "NG"
			End If
		Catch ex As Exception
			strWResponse = "ERROR2"
			Return strWResponse
		End Try

		Return strWResponse

	End Function

	''' <summary>
	''' Extracts five values by plain string search. Each value is the text between the end of its
	''' opening tag, taken as marker length plus 9, and its closing tag. For example, with
	''' "&lt;Institution_WholeName type=" (28 characters) found at index 100 and the closing tag at
	''' 150, the value starts at 137 and is 13 characters long. An exception stops extraction and is
	''' swallowed: fields already read keep their values, later ones stay empty, and 0 is returned
	''' either way.
	''' </summary>
	Public Function Set_ORCA_HospitalData(ByVal strWData As String) As Integer

		Dim intRet As Integer = 0
		Dim intPose As Integer = 0
		Dim intLast As Integer = 0
		Dim strWKey As String = ""

		Try
			strHospitalAddress = ""
			strHospitalName = ""
			strHospitalDoctor1 = ""
			strHospitalDoctor2 = ""
			strHospitalTel = ""
			strHospitalFax = ""

			' 医療機関名
			strWKey = "<Institution_WholeName type="
			intPose = strWData.IndexOf(strWKey)
			intLast = strWData.IndexOf("</Institution_WholeName>")
			' IndexOf finds only the first occurrence, so if a tag repeats, the first one wins.
			strHospitalName = strWData.Substring(intPose + strWKey.Length + 9, intLast - intPose - (strWKey.Length + 9))


			' 院長名
			strWKey = "<Administrator_WholeName type="
			intPose = strWData.IndexOf(strWKey)
			intLast = strWData.IndexOf("</Administrator_WholeName")
			strHospitalDoctor1 = strWData.Substring(intPose + strWKey.Length + 9, intLast - intPose - (strWKey.Length + 9))

			' 住所
			strWKey = "<WholeAddress type="
			intPose = strWData.IndexOf(strWKey)
			intLast = strWData.IndexOf("</WholeAddress")
			strHospitalAddress = strWData.Substring(intPose + strWKey.Length + 9, intLast - intPose - (strWKey.Length + 9))

			' TEL
			strWKey = "<PhoneNumber type="
			intPose = strWData.IndexOf(strWKey)
			' The closing search uses a prefix of the tag and still matches "</PhoneNumber".
			intLast = strWData.IndexOf("</PhoneNumbe")
			strHospitalTel = strWData.Substring(intPose + strWKey.Length + 9, intLast - intPose - (strWKey.Length + 9))

			' Fax
			strWKey = "<FaxNumber type="
			intPose = strWData.IndexOf(strWKey)
			intLast = strWData.IndexOf("</FaxNumber")
			strHospitalFax = strWData.Substring(intPose + strWKey.Length + 9, intLast - intPose - (strWKey.Length + 9))

		Catch ex As Exception

		End Try


		Return intRet

	End Function
End Module
