Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

' Written from the callers (041 tPlanovacieKalendare, tWfs; 021 DokladVEExtensions, SDSService; 008 DatoveFunkcieEsc;
' 014 ImportExcelVTZ): the holidays of a year in tSviatok, and a contact number added to a person.
Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' Doplní do tSviatok sviatky roka lRok, ktoré tam ešte nie sú (štátne sviatky a dni pracovného pokoja SR
    ''' podľa zákona 241/1993: pevné dni, Veľký piatok a Veľkonočný pondelok). Existujúce záznamy nemení.
    ''' 1. september je dňom pracovného pokoja do roku 2023, 17. november do roku 2024.
    ''' </summary>
    Public Shared Sub DoplnSviatky(ByVal lRok As Integer, ByVal lAplikaciaData As AplikaciaData)
        If lRok < 1 OrElse lRok > 9998 OrElse lAplikaciaData Is Nothing Then Exit Sub
        Const STATNY As String = "Štátny sviatok"
        Const POKOJ As String = "Deň pracovného pokoja"
        Dim velkaNoc As Date = DatumVelkejNoci(lRok)
        Dim sviatky As New List(Of (Datum As Date, Popis As String, Typ As String)) From {
            (New Date(lRok, 1, 1), "Deň vzniku Slovenskej republiky", STATNY),
            (New Date(lRok, 1, 6), "Zjavenie Pána (Traja králi)", POKOJ),
            (velkaNoc.AddDays(-2), "Veľký piatok", POKOJ),
            (velkaNoc.AddDays(1), "Veľkonočný pondelok", POKOJ),
            (New Date(lRok, 5, 1), "Sviatok práce", POKOJ),
            (New Date(lRok, 5, 8), "Deň víťazstva nad fašizmom", POKOJ),
            (New Date(lRok, 7, 5), "Sviatok svätého Cyrila a svätého Metoda", STATNY),
            (New Date(lRok, 8, 29), "Výročie Slovenského národného povstania", STATNY),
            (New Date(lRok, 9, 15), "Sedembolestná Panna Mária", POKOJ),
            (New Date(lRok, 11, 1), "Sviatok všetkých svätých", POKOJ),
            (New Date(lRok, 12, 24), "Štedrý deň", POKOJ),
            (New Date(lRok, 12, 25), "Prvý sviatok vianočný", POKOJ),
            (New Date(lRok, 12, 26), "Druhý sviatok vianočný", POKOJ)}
        If lRok <= 2023 Then sviatky.Add((New Date(lRok, 9, 1), "Deň Ústavy Slovenskej republiky", STATNY))
        If lRok <= 2024 Then sviatky.Add((New Date(lRok, 11, 17), "Deň boja za slobodu a demokraciu", STATNY))

        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim existujuce As New HashSet(Of Date)((From s In New XPQuery(Of tSviatok)(uow) Where s.ObdobieRok = lRok Select s.DatumSviatku).ToList().Select(Function(d) d.Date))
            Dim pridane As Boolean = False
            For Each sv In sviatky.OrderBy(Function(s) s.Datum)
                If existujuce.Contains(sv.Datum) Then Continue For
                Dim novy As New tSviatok(uow)
                novy.DatumSviatku = sv.Datum
                novy.ObdobieRok = sv.Datum.Year
                novy.ObdobieMesiac = sv.Datum.Month
                novy.PopisSviatku = sv.Popis
                novy.TypSviatku = sv.Typ
                pridane = True
            Next
            If pridane Then uow.CommitChanges()
        End Using
    End Sub

    ''' <summary> Veľkonočná nedeľa roka (gregoriánsky kalendár, anonymný algoritmus). </summary>
    Private Shared Function DatumVelkejNoci(ByVal lRok As Integer) As Date
        Dim a As Integer = lRok Mod 19
        Dim b As Integer = lRok \ 100
        Dim c As Integer = lRok Mod 100
        Dim d As Integer = b \ 4
        Dim e As Integer = b Mod 4
        Dim f As Integer = (b + 8) \ 25
        Dim g As Integer = (b - f + 1) \ 3
        Dim h As Integer = (19 * a + b - d - g + 15) Mod 30
        Dim i As Integer = c \ 4
        Dim k As Integer = c Mod 4
        Dim l As Integer = (32 + 2 * e + 2 * i - h - k) Mod 7
        Dim m As Integer = (a + 11 * h + 22 * l) \ 451
        Dim mesiac As Integer = (h + l - 7 * m + 114) \ 31
        Dim den As Integer = ((h + l - 7 * m + 114) Mod 31) + 1
        Return New Date(lRok, mesiac, den)
    End Function

    ''' <summary>
    ''' Pridá osobe pOsoba kontaktné číslo pCislo typu pTyp (tKomunikacneCislo.Vytvor); prázdne číslo nepridá.
    ''' </summary>
    Public Shared Function AddCislo(ByVal pOsoba As tOsoba, ByVal pUow As UnitOfWorkEcoSun, ByVal pCislo As String, ByVal pTyp As eTypCisla) As tKomunikacneCislo
        If String.IsNullOrWhiteSpace(pCislo) OrElse pOsoba Is Nothing Then Return Nothing
        Return tKomunikacneCislo.Vytvor(pUow, pCislo.Trim(), pTyp, pOsoba)
    End Function

End Class
