' Stand-in for the Access database engine (Microsoft.ACE.OLEDB.12.0) behind System.Data.OleDb,
' which Mono does not implement. OleDbConnection, OleDbCommand and OleDbDataReader keep the members
' the program calls and run its Access SQL on SQLite through Mono.Data.Sqlite: #date# literals and
' date text written into a date/time column become dates (text that is no date fails the statement),
' and "DELETE * FROM" becomes "DELETE FROM". It is compiled into the program as source, so these
' names win over System.Data's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Private ReadOnly strDataSource As String
        Friend Sqlite As SqliteConnection
        Friend DateColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        ' Only Data Source is read; a backslash in it is a path separator.
        Public Sub New(ByVal connectionString As String)
            For Each strPart As String In connectionString.Split(";"c)
                Dim intEq As Integer = strPart.IndexOf("="c)
                If intEq > 0 AndAlso strPart.Substring(0, intEq).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    strDataSource = strPart.Substring(intEq + 1).Trim.Trim(""""c).Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
        End Sub

        ' Fails, as Access does, when the database file is missing.
        Public Sub Open()
            If Not IO.File.Exists(strDataSource) Then Throw New IO.FileNotFoundException("データベースがありません: " & strDataSource)
            Sqlite = New SqliteConnection("Data Source=" & strDataSource)
            Sqlite.Open()
            Dim tables As New List(Of String)
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table'", Sqlite), rdr = cmd.ExecuteReader()
                While rdr.Read()
                    tables.Add(rdr.GetString(0))
                End While
            End Using
            For Each strTable As String In tables
                Using cmd As New SqliteCommand("PRAGMA table_info(""" & strTable & """)", Sqlite), rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        If rdr("type").ToString.ToUpperInvariant.Contains("DATE") Then DateColumns.Add(rdr("name").ToString)
                    End While
                End Using
            Next
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection

        Public Function ExecuteNonQuery() As Integer
            Using cmd As New SqliteCommand(ToSqlite(CommandText), Connection.Sqlite)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As New SqliteCommand(ToSqlite(CommandText), Connection.Sqlite)
            Return New OleDbDataReader(cmd.ExecuteReader(CommandBehavior.Default), cmd)
        End Function

        ' The program disposes the command after each query and then uses it again.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ' Access SQL to SQLite: literals are rewritten token by token, the rest is kept as written.
        Private Function ToSqlite(ByVal strSQL As String) As String
            Dim tokens As List(Of String) = Tokenize(strSQL)
            Dim words As New List(Of Integer)   'indexes of the tokens that are not blank
            For i As Integer = 0 To tokens.Count - 1
                If tokens(i).Trim.Length > 0 Then words.Add(i)
            Next

            Dim insertColumns As List(Of String) = Nothing
            Dim intValue As Integer = -1        'position in an INSERT's VALUES list, -1 outside it
            Dim intDepth As Integer = 0
            For w As Integer = 0 To words.Count - 1
                Dim i As Integer = words(w)
                Dim strWord As String = tokens(i)
                Dim strPrev As String = If(w > 0, tokens(words(w - 1)), "")
                Dim strPrev2 As String = If(w > 1, tokens(words(w - 2)), "")

                If strWord = "*" AndAlso strPrev.Equals("DELETE", StringComparison.OrdinalIgnoreCase) Then
                    tokens(i) = ""
                ElseIf strWord.Equals("INTO", StringComparison.OrdinalIgnoreCase) AndAlso strPrev.Equals("INSERT", StringComparison.OrdinalIgnoreCase) Then
                    insertColumns = New List(Of String)
                ElseIf strWord.Equals("VALUES", StringComparison.OrdinalIgnoreCase) AndAlso insertColumns IsNot Nothing Then
                    intValue = 0
                ElseIf strWord = "(" Then
                    intDepth += 1
                ElseIf strWord = ")" Then
                    intDepth -= 1
                ElseIf strWord = "," AndAlso intDepth = 1 AndAlso intValue >= 0 Then
                    intValue += 1
                ElseIf insertColumns IsNot Nothing AndAlso intValue < 0 AndAlso intDepth = 1 AndAlso IsName(strWord) Then
                    insertColumns.Add(strWord)
                ElseIf strWord.StartsWith("#") Then
                    tokens(i) = DateLiteral(strWord.Trim("#"c))
                ElseIf strWord.StartsWith("'") Then
                    Dim strColumn As String = ""
                    If strPrev = "=" Then strColumn = strPrev2
                    If intValue >= 0 AndAlso intDepth = 1 AndAlso intValue < insertColumns.Count Then strColumn = insertColumns(intValue)
                    If Connection.DateColumns.Contains(strColumn) Then tokens(i) = DateLiteral(strWord.Substring(1, strWord.Length - 2).Replace("''", "'"))
                End If
            Next
            Return String.Concat(tokens)
        End Function

        ' A date text the current culture reads (era forms included) as stored text; anything else
        ' fails the statement as Access does.
        Private Shared Function DateLiteral(ByVal strDate As String) As String
            Dim dtValue As Date
            If Not Date.TryParse(strDate, dtValue) Then Throw New InvalidOperationException("抽出条件でデータ型が一致しません。(" & strDate & ")")
            Return "'" & dtValue.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function

        Private Shared Function IsName(ByVal strWord As String) As Boolean
            Return Char.IsLetterOrDigit(strWord(0)) OrElse strWord(0) = "_"c OrElse AscW(strWord(0)) > 127
        End Function

        ' Splits SQL into 'text' and #date# literals, names, blanks and single marks.
        Private Shared Function Tokenize(ByVal strSQL As String) As List(Of String)
            Dim tokens As New List(Of String)
            Dim i As Integer = 0
            While i < strSQL.Length
                Dim j As Integer = i + 1
                Dim c As Char = strSQL(i)
                If c = "'"c Then
                    While j < strSQL.Length AndAlso Not (strSQL(j) = "'"c AndAlso (j + 1 >= strSQL.Length OrElse strSQL(j + 1) <> "'"c))
                        j += If(strSQL(j) = "'"c, 2, 1)
                    End While
                    j = Math.Min(j + 1, strSQL.Length)
                ElseIf c = "#"c Then
                    j = strSQL.IndexOf("#"c, j) + 1
                    If j = 0 Then j = strSQL.Length
                ElseIf IsName(c) Then
                    While j < strSQL.Length AndAlso IsName(strSQL(j))
                        j += 1
                    End While
                ElseIf Char.IsWhiteSpace(c) Then
                    While j < strSQL.Length AndAlso Char.IsWhiteSpace(strSQL(j))
                        j += 1
                    End While
                End If
                tokens.Add(strSQL.Substring(i, j - i))
                i = j
            End While
            Return tokens
        End Function
    End Class

    Public Class OleDbDataReader

        Private ReadOnly rdr As SqliteDataReader
        Private ReadOnly cmd As SqliteCommand

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal command As SqliteCommand)
            rdr = reader
            cmd = command
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rdr.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return rdr.IsClosed
            End Get
        End Property

        ' A date/time column gives back a Date; NULL gives DBNull.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim intOrdinal As Integer = rdr.GetOrdinal(name)
                If rdr.IsDBNull(intOrdinal) Then Return DBNull.Value
                Dim objValue As Object = rdr.GetValue(intOrdinal)
                If TypeOf objValue Is String AndAlso rdr.GetDataTypeName(intOrdinal).ToUpperInvariant.Contains("DATE") Then
                    Return Date.Parse(objValue, Globalization.CultureInfo.InvariantCulture)
                End If
                Return objValue
            End Get
        End Property

        Public Function Read() As Boolean
            Return rdr.Read()
        End Function

        Public Sub Close()
            rdr.Close()
            cmd.Dispose()
        End Sub
    End Class

End Namespace
