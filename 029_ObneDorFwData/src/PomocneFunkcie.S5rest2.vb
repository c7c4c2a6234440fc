' Written from the callers (041 tOrganizacia, tWfsKrok): date helpers they call on PomocneFunkcie.
Partial Public Class PomocneFunkcie

    ''' <summary> Pondelok (0:00) týždňa, do ktorého patrí datum. </summary>
    Public Shared Function dajZaciatokTyzdna(ByVal datum As DateTime) As DateTime
        Dim posun As Integer = (7 + CInt(datum.DayOfWeek) - CInt(DayOfWeek.Monday)) Mod 7
        Return datum.Date.AddDays(-posun)
    End Function

    ''' <summary> Dátum posunutý o pocetDni pracovných dní (pondelok až piatok); záporný počet ide späť. </summary>
    Public Shared Function AddBusinessDays(ByVal datum As DateTime, ByVal pocetDni As Integer) As DateTime
        Dim krok As Integer = If(pocetDni < 0, -1, 1)
        Dim zostava As Integer = Math.Abs(pocetDni)
        Dim vysledok As DateTime = datum
        While zostava > 0
            vysledok = vysledok.AddDays(krok)
            If vysledok.DayOfWeek <> DayOfWeek.Saturday AndAlso vysledok.DayOfWeek <> DayOfWeek.Sunday Then zostava -= 1
        End While
        Return vysledok
    End Function

End Class
