' Stand-in for the maker's licence check (the password check behind 登録 in frmKariPass7).
' The real check is not to be had here: this stand-in always refuses, so the trial stays in force.
Module basKariPassCheck

    Public Function Check_KariPassword(ByVal strPassword As String, ByVal strID1 As String, ByVal strID2 As String, ByVal intHoushiki As Integer) As Boolean
        Return False
    End Function

End Module
