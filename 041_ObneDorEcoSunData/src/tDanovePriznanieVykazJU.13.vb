' Computes and prefills parts of a yearly tax return record. The table 1a totals cover the tax
' values of tangible and intangible assets, stock card values, and receivable and payable
' balances. Insurance amounts are summed from return records in the shifted period units of work,
' and taxpayer identity, address and contact fields are prefilled from the own organization. Every
' calculation reads RokPriznania, so VyplnFirmuAdresu, which sets it, must run before the totals.
' DajUowPred opens the previous accounting year's unit of work when one exists.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

#Region "Metody"

    Private Sub NapocetTabulka1a()
        Dim datumodBU = CDate("01.01." + Me.RokPriznania.ToString)
        Dim datumdoBU = CDate("31.12." + Me.RokPriznania.ToString)
        ' Asset rows are filtered by year and card type. The start column sums the initial tax
        ' balance and the end column sums the remaining tax balance.
        Me.S04tab1ar01zaciatok = (From s In Uow.Query(Of tOdpisRocnyMajetok)() Where s.Rok = Me.RokPriznania And s.Karta.Typ = eMajetokTyp.Hmotný Select s.PociatocnyZostatokDanovy).Sum
        Me.S04tab1ar01koniec = (From s In Uow.Query(Of tOdpisRocnyMajetok)() Where s.Rok = Me.RokPriznania And s.Karta.Typ = eMajetokTyp.Hmotný Select s.ZostatokDanovy).Sum
        Me.S04tab1ar02zaciatok = (From s In Uow.Query(Of tOdpisRocnyMajetok)() Where s.Rok = Me.RokPriznania And s.Karta.Typ = eMajetokTyp.Nehmotný Select s.PociatocnyZostatokDanovy).Sum
        Me.S04tab1ar02koniec = (From s In Uow.Query(Of tOdpisRocnyMajetok)() Where s.Rok = Me.RokPriznania And s.Karta.Typ = eMajetokTyp.Nehmotný Select s.ZostatokDanovy).Sum
        ' Every card whose type is not Neskladová is summed with no year filter. The start column
        ' uses A_Hodnota00 and the end column uses A_Hodnota12.
        Me.S04tab1ar03zaciatok = (From s In Uow.Query(Of tKarta) Where s.Typ <> eTypKarty.Neskladová Select s.A_Hodnota00).Sum
        Me.S04tab1ar03koniec = (From s In Uow.Query(Of tKarta) Where s.Typ <> eTypKarty.Neskladová Select s.A_Hodnota12).Sum
        ' The month condition holds for every date, so only the year bounds matter. For
        ' RokPriznania 2023, the start column sums Rozdiel of items dated through 2022 and the end
        ' column sums items through 2023.
        Me.S04tab1ar04zaciatok = (From s In Uow.Query(Of tSaldoPol)() Where s.Datum.Year <= Me.RokPriznania - 1 And s.Datum.Month <= 12 And s.Saldo.Typ = eTypNorritec.Pohľadávky Select s.Rozdiel).Sum
        Me.S04tab1ar04koniec = (From s In Uow.Query(Of tSaldoPol)() Where s.Datum.Year <= Me.RokPriznania And s.Datum.Month <= 12 And s.Saldo.Typ = eTypNorritec.Pohľadávky Select s.Rozdiel).Sum
        Me.S04tab1ar05zaciatok = (From s In Uow.Query(Of tSaldoPol)() Where s.Datum.Year <= Me.RokPriznania - 1 And s.Datum.Month <= 12 And s.Saldo.Typ = eTypNorritec.Záväzky Select s.Rozdiel).Sum
        Me.S04tab1ar05koniec = (From s In Uow.Query(Of tSaldoPol)() Where s.Datum.Year <= Me.RokPriznania And s.Datum.Month <= 12 And s.Saldo.Typ = eTypNorritec.Záväzky Select s.Rozdiel).Sum
    End Sub

    ''' <summary>
    ''' Returns Nothing when the previous year is 2000 or earlier, or when no accounting year ends
    ''' in it. For RokPriznania 2024 it looks for a year ending in 2023 and opens it by name.
    ''' </summary>
    Private Function DajUowPred() As UnitOfWorkEcoSun
        Dim rok As Integer = CInt(Me.RokPriznania - 1)
        Dim uowPred As UnitOfWorkEcoSun = Nothing
        If rok > 2000 Then
            Dim rocnyNazov As String = (From r In (New XPQuery(Of tUctovnyRok)(Me.Uow)) Where r.Koniec.Year = rok Select r.Nazov).FirstOrDefault 'hľadám rok v databáze
            If rocnyNazov IsNot Nothing Then
                uowPred = DatoveFunkcieEcosun.DajUowRoka(rocnyNazov, Me.Uow, False, "1")
            End If
        End If
        Return uowPred
    End Function

    Private Sub NapocetPoistovnePosunuty()
        Dim datumOd As Date = New Date(CInt(Me.RokPriznania), 1, 1)
        Dim datumDo As Date = New Date(CInt(Me.RokPriznania), 12, 31)

        ' Both accumulators are reset so a repeated call does not add to earlier results; s18r11
        ' is not changed afterwards here.
        s18r13 = 0
        s18r11 = 0
        Me.PreKazdyUowRozsahuPosunuty(datumOd, datumDo,
        Sub(uowMesiac)
            ' For each unit of work in the range, only the first return record is used, and a unit
            ' with none adds nothing.
            Dim posunutePriznanie As tDanovePriznanieVykazJU = uowMesiac.Query(Of tDanovePriznanieVykazJU).FirstOrDefault
            If posunutePriznanie IsNot Nothing Then
                s18r13 += posunutePriznanie.S04poistne
            End If
        End Sub)
        S04poistne = s18r11 + s18r13
    End Sub

    Public Sub VyplnFirmuAdresu(nasilu As Boolean)
        ' Calendar-year setups take the year from the application data. Otherwise the year in
        ' which the accounting year begins is used, so a year starting in July 2023 gives 2023.
        If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            If Popis.IsEmpty Then Popis = "Daňové priznanie FOB za rok " + Me.Uow.AplikaciaDataEcoSun.Rok()
            Me.RokPriznania = CInt(Me.Uow.AplikaciaDataEcoSun.Rok())
        Else
            Me.RokPriznania = Me.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Year
            If Popis.IsEmpty Then Popis = "Daňové priznanie FOB za rok " + Me.RokPriznania.ToString()
        End If
        Dim firma As tOrganizacia = VlastnaOrganizacia
        ' With nasilu set, each field is overwritten; without it, only empty fields are filled.
        ' With no own organization, these fields stay unchanged.
        If (nasilu Or S01r01DIC.IsEmpty) AndAlso Not firma Is Nothing Then S01r01DIC = firma.DIC
        If (nasilu Or S01r02datumNarodenia.IsEmpty) AndAlso Not firma Is Nothing Then
        End If
        If (nasilu Or S01r04Priezvisko.IsEmpty) AndAlso Not firma Is Nothing Then S01r04Priezvisko = firma.Nazov
        If Not firma Is Nothing AndAlso Not firma.FakturacnaAdresa Is Nothing Then
            If nasilu Or S01r07Ulica.IsEmpty Then S01r07Ulica = firma.FakturacnaAdresa.Ulica
            If nasilu Or S01r08SupisneCislo.IsEmpty Then
                ' A slash is added only when both numbers exist, so "123" and "4" give "123/4";
                ' otherwise the one that is set is used alone.
                If firma.FakturacnaAdresa.Supisne.IsNotEmpty And firma.FakturacnaAdresa.Orientacne.IsNotEmpty Then
                    S01r08SupisneCislo = firma.FakturacnaAdresa.Supisne + "/" + firma.FakturacnaAdresa.Orientacne
                Else
                    S01r08SupisneCislo = firma.FakturacnaAdresa.Supisne + firma.FakturacnaAdresa.Orientacne
                End If

            End If
            If nasilu Or S01r09psc.IsEmpty Then S01r09psc = firma.FakturacnaAdresa.PSC
            If nasilu Or S01r10obecDanovnika.IsEmpty Then S01r10obecDanovnika = firma.FakturacnaAdresa.Mesto
            If nasilu Or S01r11stat.IsEmpty Then
                If Not firma.FakturacnaAdresa.Stat Is Nothing Then
                    S01r11stat = firma.FakturacnaAdresa.Stat.Stat
                Else
                    S01r11stat = "Slovensko"
                End If
            End If
            If Not firma.Telefon Is Nothing Then If nasilu Or S01r27telefon.IsEmpty Then S01r27telefon = firma.Telefon.Cislo
            If Not firma.Mail Is Nothing Then If nasilu Or S01r28email.IsEmpty Then S01r28email = firma.Mail.Cislo


        End If

        ' The null-conditional leaves the field Nothing when no SK NACE code is configured.
        If nasilu Or S01r03SkNaceStr.IsEmpty Then S01r03SkNaceStr = Uow.AplikaciaDataEcoSun.Nastavenia.Global.SkNaceFirmy?.Acronym

        Me.EndEdit()
    End Sub

#End Region

End Class
