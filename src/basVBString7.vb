Imports System.Globalization
Imports System.Text

''' <summary>
''' Measures and cuts strings by Shift_JIS byte count rather than by character. Each function
''' encodes the whole string to Shift_JIS, and the cutting functions decode a byte range back to
''' text.
''' </summary>
Module basVBString7
    '"文字列を左からバイト単位で取得する"
    Public Function GARROLIO_LeftB(ByVal stTarget As String, ByVal iByteSize As Integer) As String
        ' The length is clamped to the byte count. For example, "あA" is 3 bytes, so LeftB("あA", 2)
        ' gives "あ".
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetString(System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget), 0, Math.Min(iByteSize, GARROLIO_LenB(stTarget)))
    End Function

    '"文字列のバイト数を取得する"
    Public Function GARROLIO_LenB(ByVal stTarget As String) As Integer
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget).Length
    End Function

    '"文字列の文字数を取得する"
    Public Function GARROLIO_Length(ByVal stTarget As String) As Integer
        Return New StringInfo(stTarget).LengthInTextElements
    End Function

    '"文字列を指定位置からバイト単位で取得する"
    Public Function GARROLIO_MidB(ByVal stTarget As String, ByVal iStart As Integer, ByVal iByteSize As Integer) As String
        ' iStart is 1-based. For "あA", MidB(s, 3, 5) returns "A" because the length is clamped to
        ' the one remaining byte.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetString(System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget), iStart - 1, Math.Min(iByteSize, GARROLIO_LenB(stTarget) - iStart + 1))
    End Function

    '"文字列を右からバイト単位で取得する"
    Public Function GARROLIO_RightB(ByVal stTarget As String, ByVal iByteSize As Integer) As String
        ' The byte count is not clamped, so iByteSize must not be larger than the string's byte
        ' length.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetString(System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget), System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget).Length - iByteSize, iByteSize)
    End Function
End Module
