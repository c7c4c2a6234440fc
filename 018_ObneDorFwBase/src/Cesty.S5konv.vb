' Written from its callers (041 KonverziaV3441, 014/003 folder dialogs, which start in it): the folder of
' the users' files, User\ under the program, or the given user's own folder User\<login>.
Partial Public Class Cesty

    Public Function UserDir(ByVal pLogin As String) As String
        If String.IsNullOrEmpty(pLogin) Then Return Priecinok(Adresar, "User")
        Return UserUzivatel(pLogin)
    End Function

End Class
