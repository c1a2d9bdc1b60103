' Manages a shared Access database connection through module-wide OleDb objects that any caller
' can use. Set strConnectionStringAccess2010, usually from Create_Connection_Access2010, then call
' DB_Open_ACCESS2010 before Execute_Query_OleDB, and DB_Close_ACCESS2010 at the end. Query results
' are left in OledbDataRdr for the caller to read, and error text is left in OledbDataErrorMsg. A
' second set of objects serves Execute_Query_OleDB2, but DB_Open_ACCESS2010 only creates OledbConn
' and OledbCmd, so OledbConn2 and OledbCmd2 must be assigned before that second method is used.
Option Explicit On

Imports System.Data.OleDb

Module basAdodotnet_Access

    Public OledbConn As OleDbConnection  'ﾃﾞｰﾀﾍﾞｰｽ接続オブジェクト
    Public OledbConn2 As OleDbConnection  'ﾃﾞｰﾀﾍﾞｰｽ接続オブジェクト
    Public OledbCmd As OleDbCommand        'コマンドオブジェクト
    Public OledbCmd2 As OleDbCommand        'コマンドオブジェクト
    Public OledbDataRdr As OleDbDataReader '参照クエリ結果格納オブジェクト
    Public OledbDataRdr2 As OleDbDataReader '参照クエリ結果格納オブジェクト
    Public OledbDataAdapter As OleDbDataAdapter '更新クエリ結果格納オブジェクト
    Public OledbDataErrorMsg As String

    Public strConnectionStringAccess2010 As String = ""  '接続文字列

    ''' <summary>
    ''' True between a successful open and a close, so repeated open or close calls do nothing.
    ''' </summary>
    Public blndbOpenoleDB As Boolean '接続状況フラグ


    ''' <summary>
    ''' The file path is wrapped in double quotes. For C:\a.accdb and an empty password the result
    ''' is Provider=Microsoft.ACE.OLEDB.12.0; Data Source="C:\a.accdb";Persist Security Info=False.
    ''' </summary>
    Public Function Create_Connection_Access2010(ByVal strWDBFile As String, ByVal strWDBPass As String) As String

        Dim strWConnectionString As String
        Dim strWdq As String = """"

        ' A non-empty password is added as the Jet OLEDB:Database Password property.
        If strWDBPass.Length = 0 Then
            strWConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & strWdq & strWDBFile & strWdq & _
                                                                                        ";Persist Security Info=False"
        Else
            strWConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & strWdq & strWDBFile & strWdq & _
                                                                                        ";Jet OLEDB:Database Password=" & strWDBPass
        End If


        Return strWConnectionString

    End Function


    ''' <summary>
    ''' Returns 0 on success, or when nothing was open, and 1 if Close throws.
    ''' </summary>
    Public Function DB_Close_ACCESS2010() As Integer

        Dim wRet As Integer = 0

        Try

            If blndbOpenoleDB Then

                OledbConn.Close()

                blndbOpenoleDB = False

            End If

            wRet = 0

        Catch ex As Exception

            wRet = 1

        Finally

        End Try

        Return wRet

    End Function

    ''' <summary>
    ''' Returns 0 if the connection is open or already was, and 1 on failure.
    ''' </summary>
    Public Function DB_Open_ACCESS2010() As Integer

        Dim wRet As Integer = 0

        Try

            ' If Open throws, the flag stays False, so the next call creates a new connection.
            If Not blndbOpenoleDB Then

                OledbConn = New OleDbConnection(strConnectionStringAccess2010)
                OledbCmd = New OleDbCommand

                OledbConn.Open()

                blndbOpenoleDB = True

            End If

            wRet = 0

        Catch ex As Exception

            wRet = 1

        Finally

        End Try

        Return wRet

    End Function

    ''' <summary>
    ''' intRetFlag 0 runs a non-query, and any other value opens a reader. The result is 0 on
    ''' success and -1 on error.
    ''' </summary>
    Public Function Execute_Query_OleDB(ByVal strwSQL As String, ByVal intRetFlag As Integer) As Integer

        Dim wRet As Integer = -1

        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            OledbDataErrorMsg = ""

            ' The previous reader is closed first, so a reader a caller still needs becomes
            ' unusable after the next call.
            If OledbDataRdr IsNot Nothing Then
                If Not OledbDataRdr.IsClosed Then OledbDataRdr.Close()
            End If

            With OledbCmd
                .CommandType = CommandType.Text
                .CommandText = strwSQL
                .Connection = OledbConn
            End With

            If intRetFlag = 0 Then
                wRet = OledbCmd.ExecuteNonQuery()
            Else
                OledbDataRdr = OledbCmd.ExecuteReader
            End If

            OledbCmd.Dispose() '<--これが C11 000 Command Close のエラーの原因か？
            ' The rows-affected count from ExecuteNonQuery is replaced here, so callers only ever
            ' see 0.
            wRet = 0

        Catch ex As Exception
            ' The message is kept so the caller can show it after getting -1. The return value of
            ' Log_Write is discarded.
            OledbDataErrorMsg = ex.Message
            wRet = Log_Write("エラー:Execute_Quenry_OleDB:" & strwSQL, ex.Message)
            wRet = -1
        Finally
        End Try

        ' This runs after both paths, so the cursor is reset even after an error.
        Windows.Forms.Cursor.Current = Cursors.Default

        Return wRet

    End Function

    ''' <summary>
    ''' Same steps as Execute_Query_OleDB, but using OledbConn2, OledbCmd2 and OledbDataRdr2, so a
    ''' second reader can stay open alongside the first.
    ''' </summary>
    Public Function Execute_Query_OleDB2(ByVal strwSQL As String, ByVal intRetFlag As Integer) As Integer

        Dim wRet As Integer = -1

        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            OledbDataErrorMsg = ""

            If OledbDataRdr2 IsNot Nothing Then
                If Not OledbDataRdr2.IsClosed Then OledbDataRdr2.Close()
            End If

            With OledbCmd2
                .CommandType = CommandType.Text
                .CommandText = strwSQL
                .Connection = OledbConn2
            End With

            If intRetFlag = 0 Then
                wRet = OledbCmd2.ExecuteNonQuery()
            Else
                OledbDataRdr2 = OledbCmd2.ExecuteReader
            End If

            OledbCmd2.Dispose() '<--これが C11 000 Command Close のエラーの原因か？
            wRet = 0

        Catch ex As Exception
            OledbDataErrorMsg = ex.Message
            wRet = Log_Write("エラー:Execute_Quenry_OleDB2:" & strwSQL, ex.Message)
            wRet = -1
        Finally
        End Try

        Windows.Forms.Cursor.Current = Cursors.Default

        Return wRet

    End Function
End Module
