Imports System.Text
Imports System.Security
Module basORCA_API7
	''' <summary>
	''' Connection settings shared by the request modules. Get_Sys_ORCAAPI fills them from the ini
	''' file and Put_Sys_ORCAAPI writes them back. Host and port form each request URL, and user and
	''' password become the NetworkCredential of every call.
	''' </summary>
	Public strORCA_HOST As String
	Public strORCA_PORT As String
	Public strORCA_USER As String
	Public strORCA_PASSWD As String
	''' <summary>
	''' Set as ContentType on the hospital-information POST requests and on the HTTPS patient GET.
	''' </summary>
	Public strORCA_CONTENT_TYPE As String = "application/xml"

	Public intORCA_Send_Complete As Integer = 0
	''' <summary>
	''' Starts at 1, but Get_Sys_ORCAAPI replaces it with the ini value, whose default is 10.
	''' </summary>
	Public intORCA_API_Interval As Integer = 1
	''' <summary>
	''' Filled by Get_Sys_ORCAAPI_Cloud. The HTTPS request functions read this file's bytes and open
	''' them as a client certificate with strP12Password.
	''' </summary>
	Public strP12FileName As String
	Public strP12Password As String

	Public WithEvents sslCreator As New SslStreamCreator7

	''' <summary>
	''' Reads five keys from the [Option] section of an ini file named after the executable in the
	''' application folder. Each absent key falls back to its default, for example localhost and
	''' 8000. The return value is 0 whatever the reads return.
	''' </summary>
	Public Function Get_Sys_ORCAAPI() As System.Int32

		Dim pSec As New System.Text.StringBuilder
		Dim RetInt As Integer
		Dim strSectionName1 As String
		Dim strKeyName1 As String
		Dim strDefault1 As String

		Dim strIniFile As String

		' This capacity is passed as the buffer size, so GetPrivateProfileString cuts any value
		' longer than the buffer.
		pSec.Capacity = 256

		' Adds a backslash only when the folder lacks one, so the path never gets a doubled
		' separator before the executable name and ".ini".
		strIniFile = Get_AppPath2()
		If strIniFile.EndsWith("\") = False Then
			strIniFile &= "\"       ' 最後に \が無ければ追加
		End If
		strIniFile &= Get_AppExeName2() & ".ini"
		strSectionName1 = "Option"
		strKeyName1 = "API_HOST"
		strDefault1 = "localhost"
		' One StringBuilder is reused for every key and each call overwrites it, so ToString must
		' be taken right after each read.
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		strORCA_HOST = pSec.ToString       ' iniファイルの値をセットする
		strKeyName1 = "API_PORT"
		strDefault1 = "8000"
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		strORCA_PORT = pSec.ToString       ' iniファイルの値をセットする
		strKeyName1 = "API_USER"
		strDefault1 = ""
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		strORCA_USER = pSec.ToString       ' iniファイルの値をセットする
		strKeyName1 = "API_PASSWD"
		strDefault1 = ""
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		strORCA_PASSWD = pSec.ToString       ' iniファイルの値をセットする

		strSectionName1 = "Option"
		strKeyName1 = "Interval"
		strDefault1 = "10"
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		' Integer.Parse throws on non-numeric text. There is no Try here, so the exception reaches
		' the caller.
		intORCA_API_Interval = Integer.Parse(pSec.ToString)       ' iniファイルの値をセットする

		Return (0)

	End Function
	''' <summary>
	''' Loads the certificate file path and its password for the HTTPS variants. Both default to
	''' empty.
	''' </summary>
	Public Function Get_Sys_ORCAAPI_Cloud() As System.Int32

		Dim pSec As New System.Text.StringBuilder
		Dim RetInt As Integer
		Dim strSectionName1 As String
		Dim strKeyName1 As String
		Dim strDefault1 As String

		Dim strIniFile As String

		pSec.Capacity = 256

		strIniFile = Get_AppPath2()
		If strIniFile.EndsWith("\") = False Then
			strIniFile &= "\"       ' 最後に \が無ければ追加
		End If
		strIniFile &= Get_AppExeName2() & ".ini"
		strSectionName1 = "Option"
		strKeyName1 = "API_Cloud_P12FileName"
		strDefault1 = ""
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		strP12FileName = pSec.ToString       ' iniファイルの値をセットする
		strSectionName1 = "Option"
		strKeyName1 = "API_Cloud_P12Password"
		strDefault1 = ""
		RetInt = GetPrivateProfileString(strSectionName1, strKeyName1, strDefault1, pSec, pSec.Capacity, strIniFile)
		strP12Password = pSec.ToString       ' iniファイルの値をセットする

		Return (0)

	End Function
	''' <summary>
	''' Writes the current module values to the same keys Get_Sys_ORCAAPI reads, so a load, edit and
	''' save round trip keeps them. The API return values are ignored and 0 is returned.
	''' </summary>
	Public Function Put_Sys_ORCAAPI() As System.Int32

		Dim RetInt As Integer
		Dim strSectionName1 As String
		Dim strKeyName1 As String
		Dim strIniFile As String

		strIniFile = Get_AppPath2()
		If strIniFile.EndsWith("\") = False Then
			strIniFile &= "\"       ' 最後に \が無ければ追加
		End If
		strIniFile &= Get_AppExeName2() & ".ini"
		strSectionName1 = "Option"
		strKeyName1 = "API_HOST"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, strORCA_HOST, strIniFile)
		strKeyName1 = "API_PORT"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, strORCA_PORT, strIniFile)

		strSectionName1 = "Option"
		strKeyName1 = "API_USER"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, strORCA_USER, strIniFile)
		strKeyName1 = "API_PASSWD"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, strORCA_PASSWD, strIniFile)

		strSectionName1 = "Option"
		strKeyName1 = "Interval"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, intORCA_API_Interval.ToString.Trim, strIniFile)

		Return 0
	End Function
	''' <summary>
	''' Counterpart of Get_Sys_ORCAAPI_Cloud, writing the certificate path and password to the same
	''' keys.
	''' </summary>
	Public Function Put_Sys_ORCAAPI_Cloud() As System.Int32

		Dim RetInt As Integer
		Dim strSectionName1 As String
		Dim strKeyName1 As String
		Dim strIniFile As String

		strIniFile = Get_AppPath2()
		If strIniFile.EndsWith("\") = False Then
			strIniFile &= "\"       ' 最後に \が無ければ追加
		End If
		strIniFile &= Get_AppExeName2() & ".ini"

		strSectionName1 = "Option"
		strKeyName1 = "API_Cloud_P12FileName"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, strP12FileName, strIniFile)
		strSectionName1 = "Option"
		strKeyName1 = "API_Cloud_P12Password"
		' iniファイルの値をセットする
		RetInt = WritePrivateProfileString(strSectionName1, strKeyName1, strP12Password, strIniFile)

		Return 0
	End Function
End Module
