Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs that the program opens, in order, as a user would, and keeps the text of
''' each message box. A dialog with no answer left is closed.
''' </summary>
Friend Class DialogAnswerer
    Implements IDisposable

    Private ReadOnly timer As New Timer With {.Interval = 50}
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Dialogs As New List(Of String)

    Public Sub New(ParamArray answerList() As Action(Of Form))
        For Each a In answerList
            answers.Enqueue(a)
        Next
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        ' A tick inside Application.DoEvents comes while a dialog is still loading its rows.
        If New Diagnostics.StackTrace().GetFrames().Any(Function(frame) frame.GetMethod.Name = "DoEvents") Then Return
        Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
        If dialog Is Nothing Then Return
        answered.Add(dialog)
        Dialogs.Add(dialog.GetType.Name)
        Dim text As FieldInfo = dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(dialog)))
        Dim reply As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Sub(f) f.Close())
        ' Answered outside the tick, so that a dialog the answer opens is answered in turn. A dialog
        ' that stays open after its answer (a refused password) takes the next answer.
        dialog.BeginInvoke(Sub()
                               reply(dialog)
                               If dialog.DialogResult = DialogResult.None AndAlso dialog.Visible Then answered.Remove(dialog)
                           End Sub)
    End Sub

    ' Answers for a message box.
    Public Shared ReadOnly Yes As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Public Shared ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Public Shared ReadOnly OK As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

Friend Module TestSupport

    ' Runs a form's private event handler, as its button or the form itself would.
    Public Sub Raise(ByVal target As Object, ByVal handler As String)
        target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, {target, EventArgs.Empty})
    End Sub

    ' The main window, started as the program starts it: 試用 in the trial dialog.
    Public Function StartMain() As frmMain
        Dim f As New frmMain
        Using New DialogAnswerer(Sub(d) CType(d, frmKariPass7).cmdTrial.PerformClick())
            f.Show()
        End Using
        Return f
    End Function

    Public ReadOnly Property IniFile As String
        Get
            Return Path.Combine(Get_AppPath2(), Get_AppExeName2() & ".ini")
        End Get
    End Property

    ' A new database beside the exe, made from the shipped schema, opened as the program opens it.
    Public Sub NewDatabase()
        Dim strFile As String = Path.Combine(Get_AppPath2(), "ORCA_SyogaiShien.accdb")
        DB_Close_ACCESS2010()
        File.WriteAllBytes(strFile, {})
        strConnectionStringAccess2010 = Create_Connection_Access2010(strFile, "")
        Assert.Equal(0, DB_Open_ACCESS2010())
        Assert.Equal(0, Execute_Query_OleDB(File.ReadAllText(Path.Combine(Get_AppPath2(), "ORCA_SyogaiShien.sql")), 0))
        DB_Close_ACCESS2010()
        Assert.Equal(0, DB_Open_ACCESS2010())
    End Sub

    ' An opinion stored through Add_Data's and Update_Data's SQL.
    Public Sub AddOpinion(ByVal strCode As String, ByVal strName As String, ByVal strSex As String, ByVal strBirth As String,
                          ByVal strInputDay As String, ByVal strKana As String, Optional ByVal strSet As String = "")
        Assert.Equal(0, Execute_Query_OleDB("INSERT into 発行情報(患者番号,氏名,性別,生年月日,記入日,カナ氏名,郵便番号,住所,電話番号) values('" &
                                            strCode & "','" & strName & "','" & strSex & "',#" & strBirth & "#,#" & strInputDay & "#,'" & strKana & "',NULL,NULL,NULL)", 0))
        If strSet.Length > 0 Then
            Assert.Equal(0, Execute_Query_OleDB("UPDATE 発行情報 SET " & strSet & " WHERE 患者番号='" & strCode & "' AND 記入日=#" & strInputDay & "#", 0))
        End If
    End Sub

    ' The current patient and entry date, as frmMain sets them from a grid row.
    Public Sub SelectOpinion(ByVal strCode As String, ByVal strName As String, ByVal strSex As String, ByVal strBirth As String, ByVal strInputDay As String, ByVal strKana As String)
        strNowkanjyaCode = strCode
        strNowkanjyaName = strName
        strNowKanjyaSex = strSex
        strNowKanjyaBirthday = strBirth
        strNowInputDay = strInputDay
        strNowKanjyaKana = strKana
        strNowKanjyaZip = ""
        strNowKanjyaAddress = ""
        strNowKanjyaTel = ""
    End Sub

End Module
