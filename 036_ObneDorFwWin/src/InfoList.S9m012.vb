' m012: InfoList.NastavNadpis, which 012's UctZavVykazExtensions.KontrolaUctovnejZavierky calls before showing the
' list: the heading of the list's window (InfoListZoznam.NastavNadpis).
Partial Public Class InfoList
    Public Sub NastavNadpis(lpopis As String)
        Okno.NastavNadpis(lpopis)
    End Sub
End Class
