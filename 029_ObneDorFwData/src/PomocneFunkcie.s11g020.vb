' Written from its caller (020 EditMelvavelOsoba: the birth date filled in from a typed birth number): the date a Slovak
' birth number (rodné číslo, YYMMDD[/]XXX[X]) holds; Nothing (the default Date) where it holds none. Months above 50
' (women) and the extra 20 of the spare series are taken off; a 9-digit number is from before 1954, a 10-digit one with
' a year below 54 from 2000 on.
Partial Public Class PomocneFunkcie

    Public Shared Function DatumNarodeniaZRodnehoCisla(ByVal lRodneCislo As String) As Date
        Dim lCislo As String = System.Text.RegularExpressions.Regex.Replace(If(lRodneCislo, ""), "\D", "")
        If lCislo.Length < 9 OrElse lCislo.Length > 10 Then Return Nothing
        Dim lRok As Integer = CInt(lCislo.Substring(0, 2)), lMesiac As Integer = CInt(lCislo.Substring(2, 2)) Mod 50, lDen As Integer = CInt(lCislo.Substring(4, 2))
        If lMesiac > 20 Then lMesiac -= 20
        lRok += If(lCislo.Length = 10 AndAlso lRok < 54, 2000, 1900)
        If lMesiac < 1 OrElse lMesiac > 12 OrElse lDen < 1 OrElse lDen > Date.DaysInMonth(lRok, lMesiac) Then Return Nothing
        Return New Date(lRok, lMesiac, lDen)
    End Function

End Class
