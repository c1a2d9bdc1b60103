' Stand-in for the ORCA API server that the program asks for patients, their diseases and the
' clinic's data. It serves on loopback (default port 8000) and builds each answer from the request
' and from orca_data.xml beside it:
'   GET  /api01rv2/patientgetv2?id=N        the patient (Api_Result 10 when there is none)
'   POST /api01rv2/diseasegetv2?class=01    the diseases of the Patient_ID in the posted body
'   POST /api01rv2/system01lstv2?class=04   the clinic
' Usage: ORCAServer.exe [port] [data file]
Imports System.IO
Imports System.Net
Imports System.Text

Public Module ORCAServer

    Public Sub Main(ByVal args As String())
        Dim listener As HttpListener = Start(If(args.Length > 0, Integer.Parse(args(0)), 8000),
                                             If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "orca_data.xml")))
        Console.WriteLine("ORCA API stand-in listening on " & String.Join(" ", listener.Prefixes))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Starts serving in the background; Stop the listener to end.
    Public Function Start(ByVal intPort As Integer, ByVal strDataFile As String) As HttpListener
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://localhost:" & intPort & "/")
        listener.Prefixes.Add("http://127.0.0.1:" & intPort & "/")
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener, strDataFile))
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal listener As HttpListener, ByVal strDataFile As String)
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Dim strBody As String = New StreamReader(context.Request.InputStream, Encoding.UTF8).ReadToEnd()
            Dim strAnswer As String = Answer(context.Request.Url.AbsolutePath, context.Request.QueryString("id"), strBody, XDocument.Load(strDataFile).Root)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(strAnswer)
            context.Response.StatusCode = If(strAnswer Is Nothing, 404, 200)
            context.Response.ContentType = "application/xml; charset=UTF-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End While
    End Sub

    ''' <summary>
    ''' The HTTP method, the class query argument and any credentials are never read, and the answer
    ''' is chosen by path alone. The ORCA API, by contrast, requires a user name and password on
    ''' each request.
    ''' </summary>
    Private Function Answer(ByVal strPath As String, ByVal strId As String, ByVal strBody As String, ByVal data As XElement) As String
        Select Case strPath
            Case "/api01rv2/patientgetv2"
                Dim patient As XElement = Find_Patient(data, strId)
                If patient Is Nothing Then Return Reply("patientinfores", Item("Api_Result", "10"), Item("Api_Result_Message", "該当患者なし"))
                Return Reply("patientinfores", Item("Api_Result", "00"), Item("Api_Result_Message", "処理終了"),
                             New XElement("Patient_Information", New XAttribute("type", "record"),
                                Item("Patient_ID", patient.@id), Item("WholeName", patient.@name), Item("WholeName_inKana", patient.@kana),
                                Item("BirthDate", patient.@birth), Item("Sex", patient.@sex),
                                New XElement("Home_Address_Information", New XAttribute("type", "record"),
                                    Item("Address_ZipCode", patient.@zip), Item("WholeAddress1", patient.@address1),
                                    Item("WholeAddress2", patient.@address2), Item("PhoneNumber1", patient.@phone))))
            Case "/api01rv2/diseasegetv2"
                Dim request As XElement = XElement.Parse(strBody)
                Dim patient As XElement = Find_Patient(data, request...<Patient_ID>.Value)
                If patient Is Nothing Then Return Reply("disease_infores", Item("Api_Result", "10"), Item("Api_Result_Message", "該当患者なし"))
                Return Reply("disease_infores", Item("Api_Result", "00"), Item("Api_Result_Message", "処理終了"), Item("Patient_ID", patient.@id),
                             New XElement("Disease_Information", New XAttribute("type", "array"),
                                From d In patient.<disease> Select New XElement("Disease_Information_child", New XAttribute("type", "record"),
                                    Item("Disease_Name", d.@name), Item("Disease_StartDate", d.@start))))
            Case "/api01rv2/system01lstv2"
                Dim hospital As XElement = data.<hospital>.First()
                Return Reply("system01_manageres", Item("Api_Result", "00"), Item("Api_Result_Message", "処理終了"),
                             New XElement("Medical_Information", New XAttribute("type", "record"),
                                Item("Institution_WholeName", hospital.@name), Item("Administrator_WholeName", hospital.@administrator),
                                Item("WholeAddress", hospital.@address), Item("PhoneNumber", hospital.@phone), Item("FaxNumber", hospital.@fax)))
        End Select
        Return Nothing
    End Function

    ' Patient numbers are compared as numbers, so "00001" and "1" are the same patient.
    Private Function Find_Patient(ByVal data As XElement, ByVal strId As String) As XElement
        Dim lngId As Long
        If Not Long.TryParse(strId, lngId) Then Return Nothing
        Return data.<patient>.FirstOrDefault(Function(p) Long.Parse(p.@id) = lngId)
    End Function

    ' <Name type="string">value</Name>; an empty value leaves the element out, as for a patient with no zip or phone.
    Private Function Item(ByVal strName As String, ByVal strValue As String) As XElement
        If String.IsNullOrEmpty(strValue) Then Return Nothing
        Return New XElement(strName, New XAttribute("type", "string"), strValue)
    End Function

    Private Function Reply(ByVal strName As String, ByVal ParamArray items() As Object) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8"" ?>" & vbLf &
            New XElement("xmlio2", New XElement(strName, New XAttribute("type", "record"), items)).ToString()
    End Function

End Module
