' Converts rows of the source payroll tables, read through Riadky, into new import records created
' by Pridaj: absences and sickness calculations, ELDP records, registration forms,
' health-insurance notices and monthly reports. Each record gets a string key built from a table
' prefix and source identifiers. Most records are tied to an employment relation found by
' NajdiPomer, and rows without one are skipped. Codes that cannot be mapped are reported through
' ChybaMapovania and stored as DBNull, while malformed rows add a message to Vrat.Varovania.
' VyberZamestnancov filters the loaded tables in place, removing employees and relations that
' Zahrn does not keep for the configured year.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ImportStepMzdy

    ''' <summary>
    ''' Builds absence records from mz11_nem and mz11_iscp. When history import is on, it also
    ''' builds per-month sickness calculations from mz24_nem.
    ''' </summary>
    Private Sub PripravNepritomnosti()
        For Each row As DataRow In Riadky("mz11_nem")
            Dim mk_dat As Date = D(row, "NEMOC_OD")
            Dim mk_pomer = NajdiPomer(row, mk_dat)
            ' The code is mapped before the relation check, so an unmapped code is reported even
            ' when the row is then skipped.
            Dim mk_druh = DruhNepritomnosti(Konfiguracia.Nepritomnosti, S(row, "DM"), "Nepritomnosti")
            If mk_pomer Is Nothing Then Continue For

            Dim mk_do As Date = D(row, "NEMOC_DO")
            ' The key joins relation number, code and both dates. For example, relation 5 with
            ' code N from 3 to 10 March 2023 gives "nem:5:N:20230303:20230310". Invariant culture
            ' keeps the date digits independent of machine settings.
            Dim mk_ukl = Pridaj(GetType(tPamNepritomnost),
                "nem:" & CStr(mk_pomer.Polia("Cislo")) & ":" & S(row, "DM") & ":" & mk_dat.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & ":" & mk_do.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture), Nothing)
            Nepritomnost(mk_ukl, mk_pomer, mk_druh, mk_dat, mk_do)
            mk_ukl.Polia("Popis") = Hodnota(row, "POZNAMKA", GetType(String))
            mk_ukl.Polia("Dovod") = Hodnota(row, "DIAGNOZA", GetType(String))
        Next

        For Each row As DataRow In Riadky("mz11_iscp")
            Dim mk_druh = DruhNepritomnosti(Konfiguracia.EvidencneStavy, S(row, "KODEVSTAV"), "EvidencneStavy")
            Dim mk_od As Date = D(row, "EVSTAV_OD")
            Dim mk_pomer = NajdiPomer(row, mk_od)
            If mk_pomer Is Nothing Then Continue For

            ' Records from mz11_iscp are keyed by the row's own ID_ISCP rather than by dates.
            Dim mk_ukl = Pridaj(GetType(tPamNepritomnost), "evstav:" & N(row, "ID_ISCP"), Nothing)
            Nepritomnost(mk_ukl, mk_pomer, mk_druh, mk_od, D(row, "EVSTAV_DO"))
            mk_ukl.Polia("Popis") = Hodnota(row, "POZNAMKA", GetType(String))
        Next

        ' Everything below, including the handling of RRRR00 rows, runs only when history import
        ' is enabled.
        If Not Konfiguracia.ImportovatHistoriu Then Return
        For Each row In Riadky("mz24_nem")
            ' For year 2023, period "202300" holds opening figures rather than a month. Those rows
            ' are skipped here and handled after the loop.
            If S(row, "MZOBDOBIE") = Konfiguracia.Rok.ToString(Globalization.CultureInfo.InvariantCulture) & "00" Then Continue For
            Dim mk_obd = Obdobie(S(row, "MZOBDOBIE"))
            Dim mk_stav = StavMesiaca(I(row, "ID_MZ11"), mk_obd)
            ' Only months that StavMesiaca returns and marks as computed (VYPOCITANE) are
            ' imported.
            If mk_stav Is Nothing OrElse Not B(mk_stav, "VYPOCITANE") Then Continue For
            Dim mk_druh = DruhNepritomnosti(Konfiguracia.Nepritomnosti, S(row, "DM"), "Nepritomnosti")
            Dim mk_pomer = NajdiPomer(row, mk_obd)
            If mk_pomer Is Nothing Then Continue For

            Dim mk_ukl = Pridaj(GetType(tPamNemocVypocet), "nemvyp:" & Konfiguracia.Rok & ":" & N(row, "ID_NEM24"), Nothing)
            mk_ukl.Polia("PracovnyPomer") = Ref(mk_pomer)
            mk_ukl.Polia("Rok") = mk_obd.Year
            mk_ukl.Polia("Mesiac") = mk_obd.Month
            mk_ukl.Polia("DruhNepritomnosti") = mk_druh
            mk_ukl.Polia("DniOd") = Hodnota(row, "NEMOC_ODMM", GetType(Date))
            ' A sickness that continues past the month gets no end day.
            mk_ukl.Polia("DniDo") = If(B(row, "POKRACUJE"), DBNull.Value, Hodnota(row, "NEMOC_DOMM", GetType(Date)))
            mk_ukl.Polia("DatPamNepritOd") = Hodnota(row, "NEMOC_OD", GetType(Date))
            mk_ukl.Polia("Do3KalDni") = Hodnota(row, "PRVE3D", GetType(Decimal))
            mk_ukl.Polia("Od4do10KalDni") = Hodnota(row, "OSTATD", GetType(Decimal))
            mk_ukl.Polia("PracovneDni") = Hodnota(row, "PRACDNI", GetType(Decimal))
            mk_ukl.Polia("DennyVZ") = Hodnota(row, "PRIEMN", GetType(Decimal))
            Dim prve3s = Hodnota(row, "PRVE3S", GetType(Decimal))
            Dim ostats = Hodnota(row, "OSTATS", GetType(Decimal))
            ' The compensation is the sum of both parts, for example 12.50 + 40.00 = 52.50. If
            ' either part is DBNull, the whole value is DBNull.
            mk_ukl.Polia("NahradaPrijmu") = If(Convert.IsDBNull(prve3s) OrElse Convert.IsDBNull(ostats), DBNull.Value, CDec(prve3s) + CDec(ostats))
        Next

        Dim rocne = Riadky("mz24_nem").Where(Function(r) S(r, "MZOBDOBIE") = Konfiguracia.Rok.ToString(Globalization.CultureInfo.InvariantCulture) & "00").ToList()
        If rocne.Count > 0 Then
            ' Opening rows are passed on only when a supplementary mapping exists under
            ' "mz24_nem:00". Otherwise they are dropped with one warning.
            If Konfiguracia.DoplnkoveMapovanie.ContainsKey("mz24_nem:00") Then
                PripravDoplnkovuTabulku("mz24_nem:00", rocne)
            Else
                Vrat.Varovania.Add("mz24_nem: počiatočné údaje RRRR00 vyžadujú DoplnkoveMapovanie(mz24_nem:00); nepatria do mesačnej ročnej tabuľky.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up a source code in a configuration mapping and returns the enum value boxed as
    ''' Object. On failure it reports the code under the given group name and returns DBNull, so
    ''' callers can assign the result directly to a field.
    ''' </summary>
    Private Function DruhNepritomnosti(ByVal mapovanie As Dictionary(Of String, enumDruhNepritomnosti), ByVal kod As String, ByVal skupina As String) As Object
        Dim druh As enumDruhNepritomnosti
        ' IsDefined rejects mapped values that are not members of the enum, so they are treated as
        ' unmapped.
        If mapovanie.TryGetValue(kod, druh) AndAlso [Enum].IsDefined(GetType(enumDruhNepritomnosti), druh) Then
            Return druh
        End If
        ChybaMapovania(skupina, kod)
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Fills the fields shared by both kinds of absence record. The start and end dates are given
    ''' as Date, with Date.MinValue standing for a missing date.
    ''' </summary>
    Private Sub Nepritomnost(ByVal pol As Zaznam, ByVal pomer As Zaznam, ByVal druh As Object, ByVal zaciatok As Date, ByVal koniec As Date)
        pol.Polia("PracPomer") = Ref(pomer)
        pol.Polia("DruhNepritomnosti") = druh
        pol.Polia("ObdobieOd") = If(zaciatok = Date.MinValue, DBNull.Value, zaciatok)
        ' The end is stored only if present and not before the start. For example, start 10 March
        ' with end 5 March stores no end. A missing start lets any present end through.
        pol.Polia("ObdobieDo") = If(koniec <> Date.MinValue AndAlso koniec >= zaciatok, koniec, DBNull.Value)
        pol.Polia("DruhZadany") = True
        ' Without a start date, the entry year and month fall back to DatumStavu.
        pol.Polia("RokZadania") = If(zaciatok = Date.MinValue, DatumStavu.Year, zaciatok.Year)
        pol.Polia("MesiacZadania") = If(zaciatok = Date.MinValue, DatumStavu.Month, zaciatok.Month)
        pol.Polia("SposobZadania") = enumSposobZadania.Neprevzate
    End Sub

    ''' <summary>
    ''' Creates one ELDP record per mz11_eldp row that has a relation valid at OBDDP_OD.
    ''' </summary>
    Private Sub PripravELDP()
        For Each row As DataRow In Riadky("mz11_eldp")
            Dim pomer = NajdiPomer(row, D(row, "OBDDP_OD"))
            If pomer Is Nothing Then Continue For

            Dim znak As enumZnakPoistenia
            ' Enum.TryParse also accepts numeric text, so a number that is not a member would
            ' parse. IsDefined filters that case out. Matching by name ignores case.
            Dim znakOK As Boolean = [Enum].TryParse(S(row, "ZNAKPOIS"), True, znak) AndAlso [Enum].IsDefined(GetType(enumZnakPoistenia), znak)
            ' A bad code is reported, but the record is still created with DBNull in
            ' ZnakPoistenia.
            If Not znakOK Then ChybaMapovania("ZnakPoistenia", S(row, "ZNAKPOIS"))

            Dim ukl = Pridaj(GetType(tPamELDP), "eldp:" & N(row, "ID_ELDP"), Nothing)
            ukl.Polia("PamPracovnyPomer") = Ref(pomer)
            ukl.Polia("Rok") = Hodnota(row, "KALROK", GetType(Integer))
            ukl.Polia("ZnakPoistenia") = If(znakOK, znak, DBNull.Value)
            ukl.Polia("PoistOd") = Hodnota(row, "OBDDP_OD", GetType(Date))
            ukl.Polia("PoistDo") = Hodnota(row, "OBDDP_DO", GetType(Date))
            ukl.Polia("VZ") = Hodnota(row, "VYMZAKLAD", GetType(Decimal))
            ukl.Polia("VZvylucDoba") = Hodnota(row, "VYLDOBY_VZ", GetType(Decimal))
            ukl.Polia("DniVylucDoba") = Hodnota(row, "VYLDOBY_KD", GetType(Integer))
            ukl.Polia("Importovany") = True
        Next
    End Sub

    ''' <summary>
    ''' Creates registration form records from mz11_rlfo, copying relation, employee, type, dates
    ''' and an optional interruption reason.
    ''' </summary>
    Private Sub PripravRLFO()
        ' Two-letter REGLTYP codes are matched without regard to case.
        Dim typy As New Dictionary(Of String, enumTypRLFO)(StringComparer.OrdinalIgnoreCase) From {
            {"PA", enumTypRLFO.Prijate},
            {"OD", enumTypRLFO.Odoslane},
            {"PE", enumTypRLFO.Pouzite},
            {"ZM", enumTypRLFO.Zmene},
            {"ZA", enumTypRLFO.Zasielane}}
        ' Pairs each source date column with the record field it fills.
        Dim datumy As New Dictionary(Of String, String) From {
            {"DATVZNIKPO", "DatumVznikuPoistenia"}, {"DATZANIKPO", "DatumZanikuPoistenia"},
            {"DATVZNIKPV", "DatumVznikuPravnehoVztahu"}, {"DATVZNIKPR", "DatumVznikuPrerusenia"},
            {"ZANIKPRER", "DatumZanikuPrerusenia"}, {"DATZACMDRD", "DatumZaciatkuMD"},
            {"DATKONMDRD", "DatumSkonceniaMD"}, {"DATZACRD", "DatumZaciatkuRD"},
            {"DATKONRD", "DatumSkonceniaRD"}, {"DATZRUSPO", "DatumZruseniaPrihlasenia"},
            {"DATUPLZMEN", "DatumVznikuZmeny"}}
        For Each row As DataRow In Riadky("mz11_rlfo")
            Dim pomer = NajdiPomer(row, Nothing)
            Dim typ As enumTypRLFO
            Dim typOK As Boolean = typy.TryGetValue(S(row, "REGLTYP"), typ)
            ' The type error is reported before the relation check, so rows without a relation
            ' still report bad codes.
            If Not typOK Then ChybaMapovania("REGLTYP", S(row, "REGLTYP"))
            If pomer Is Nothing Then Continue For

            Dim ukl = Pridaj(GetType(tPamRegistracnyListFO), "rlfo:" & N(row, "ID_RLFO"), Nothing)
            ukl.Polia("PracovnyPomer") = Ref(pomer)
            ukl.Polia("Zamestnanec") = pomer.Polia("Zamestnanec")
            ' Identifikator takes the relation's Oid, not the new record's own Oid.
            ukl.Polia("Identifikator") = pomer.Oid
            ukl.Polia("TypRLFO") = If(typOK, typ, DBNull.Value)
            ukl.Polia("DruhRLFO") = Hladaj(GetType(tcisDruhRLFO), CriteriaOperator.Parse("TypZamestnancaSP=?", S(row, "ZAMTYPE13")))
            ukl.Polia("PorCis") = Hodnota(row, "ID_RLFO", GetType(Integer))
            ukl.Polia("DatumVvytvorenia") = Hodnota(row, "CR_DATET", GetType(Date))
            Dim datDav As Date = D(row, "DENDAVKY")
            ukl.Polia("DatumOdoslania") = datDav
            ' The form counts as sent only when DENDAVKY holds a date. Without one, the month
            ' falls back to DatumStavu.
            ukl.Polia("OdoslaneDoSP") = datDav <> Date.MinValue
            ukl.Polia("Rok") = Konfiguracia.Rok
            ukl.Polia("Mesiac") = If(datDav = Date.MinValue, DatumStavu.Month, datDav.Month)
            For Each mapa In datumy
                ukl.Polia(mapa.Value) = Hodnota(row, mapa.Key, GetType(Date))
            Next
            ' The interruption reason is looked up only for a positive DOVODPRE code. Otherwise
            ' the field is left unset.
            If N(row, "DOVODPRE") > 0 Then ukl.Polia("DovodPrerusenia") = Hladaj(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=?", S(row, "DOVODPRE")))
        Next
    End Sub

    ''' <summary>
    ''' Creates health-insurance notices from mz11_zp for employees present in Zamestnanci.
    ''' </summary>
    Private Sub PripravOznameniaZP()
        For Each row As DataRow In Riadky("mz11_zp")
            Dim oid = I(row, "ID_MZ11")
            ' Each row without a known employee adds its own warning.
            If Not Zamestnanci.ContainsKey(oid) Then
                Vrat.Varovania.Add("mz11_zp: chýba zamestnanec.")
                Continue For
            End If
            Dim dat As Date = D(row, "DATUMZM")
            Dim platnost As String = S(row, "PLATNOSTZM")
            ' A row needs a date and a validity text starting with Z or K. For example, "Zmena" is
            ' stored as "Z". The length test runs first so that an empty text is never indexed.
            If dat = Date.MinValue OrElse platnost.Length = 0 OrElse (platnost(0) <> "Z"c AndAlso platnost(0) <> "K"c) Then
                Vrat.Varovania.Add("mz11_zp: neznámy dátum alebo platnosť oznámenia.")
                Continue For
            End If
            Dim ukl = Pridaj(GetType(tPamOznamenieZP), "oznzp:" & N(row, "ID_ZP"), Nothing)
            ukl.Polia("Zamestnanec") = Ref(Zamestnanci(oid))
            ukl.Polia("ZamestnanecOid") = Zamestnanci(oid).Oid
            ' Unlike the registration form, Identifikator here is the notice's own Oid.
            ukl.Polia("Identifikator") = ukl.Oid
            ukl.Polia("Kod") = Hodnota(row, "KODZM", GetType(String))
            ukl.Polia("Platnost") = platnost.Substring(0, 1)
            ukl.Polia("Datum") = dat
            ukl.Polia("Rok") = dat.Year
            ukl.Polia("Mesiac") = dat.Month
            ukl.Polia("ZdravotnaPoistovna") = PoistovnaZP(S(row, "INSINTKOD"))
        Next
    End Sub

    ''' <summary>
    ''' Creates at most one monthly report per month of the configured year from mesprehlad.
    ''' </summary>
    Private Sub PripravMesacnePrehlady()
        ' Pairs source columns with report fields. The keys also drive the emptiness test for
        ' month 0.
        Dim rii As New Dictionary(Of String, String) From {{"R00", "I_r0"}, {"R01", "I_r1"}, {"R01A", "I_r1a"}, {"R02", "I_r2"}, {"R03", "I_r3"}, {"R04", "I_r4"}, {"R05", "I_r5"}, {"R06", "I_r6"}, {"R07", "I_r7"}, {"R08", "I_r8"}, {"RIIA", "II_A"}, {"RIIB", "II_B"}, {"RIIC", "II_C"}, {"RIID", "II_D"}, {"RIIE", "II_E"}}
        Dim uz As New HashSet(Of Integer)
        For Each row As DataRow In Riadky("mesprehlad")
            Dim mesiac = I(row, "MESIAC")
            ' A month 0 row with all amounts zero and no dates is skipped without a warning.
            If mesiac = 0 AndAlso rii.Keys.All(Function(t) Nulova(row, t)) AndAlso D(row, "ZRAZENE") = Date.MinValue AndAlso D(row, "ODVEDENE") = Date.MinValue Then Continue For
            ' HashSet.Add returns False for a month already seen, so the first row of a month
            ' wins. A month 0 row that is not empty also ends up here.
            If Not (mesiac >= 1 AndAlso mesiac <= 12) OrElse Not uz.Add(mesiac) Then
                Vrat.Varovania.Add("mesprehlad: neplatný alebo duplicitný mesiac prehľadu.")
                Continue For
            End If
            ' For example, year 2023, month 4 gives the key "mesprehlad:2023:4".
            Dim ukl = Pridaj(GetType(tPamMesacnyPrehlad), "mesprehlad:" & Konfiguracia.Rok & ":" & mesiac, Nothing)
            ukl.Polia("Rok") = Konfiguracia.Rok
            ukl.Polia("Mesiac") = mesiac
            ukl.Polia("Importovany") = True
            ukl.Polia("DatumZrazeniaDane") = Hodnota(row, "ZRAZENE", GetType(Date))
            ukl.Polia("PoslednyDatumOdvodu") = Hodnota(row, "ODVEDENE", GetType(Date))
            ukl.Polia("I_r1aMesiacRok") = Hodnota(row, "R01AMES", GetType(String))
            For Each mapa In rii
                ukl.Polia(mapa.Value) = Hodnota(row, mapa.Key, GetType(Decimal))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Removes, from every loaded table, the rows of employees and relations that Zahrn does not
    ''' keep for the configured year. It then reports how many were removed.
    ''' </summary>
    Private Sub VyberZamestnancov()
        Dim pomerySBruttopriamo = New Dictionary(Of Integer, DataRow)
        ' Later rows overwrite earlier ones for the same ID_PP. A relation therefore ends with its
        ' mz11_pp row if one exists, and otherwise with its mz24_pp row of the highest MZOBDOBIE
        ' text.
        For Each row In Riadky("mz24_pp").OrderBy(Function(r) S(r, "MZOBDOBIE")).Concat(Riadky("mz11_pp"))
            pomerySBruttopriamo(I(row, "ID_PP")) = row
        Next
        Dim rokOd As New Date(Konfiguracia.Rok, 1, 1)
        ' For year 2023, the range is 1 January 2023 to 31 December 2023.
        Dim rokDo As Date = rokOd.AddYears(1).AddDays(-1)
        Dim povoleniBruttopriamo = pomerySBruttopriamo.Where(Function(pair) Zahrn(pair.Value, rokOd, rokDo)).ToList()
        ' Holds the employees that have at least one relation kept by Zahrn.
        Dim maVyplatuBruttopriamo = New HashSet(Of Integer)(povoleniBruttopriamo.Select(Function(pair) CInt(N(pair.Value, "ID_MZ11"))))
        Dim mz11Zoznam = Riadky("mz11").Select(Function(r) I(r, "ID_MZ11"))
        ' Employees in mz11 with no kept relation are removed entirely.
        Dim mz11ID = New HashSet(Of Integer)(mz11Zoznam.Where(Function(id) Not maVyplatuBruttopriamo.Contains(id)))
        ' Relations rejected by Zahrn are removed even when their employee stays.
        Dim zobrataniBezProtuhodnoty = New HashSet(Of Integer)(pomerySBruttopriamo.Keys.Except(povoleniBruttopriamo.Select(Function(pair) pair.Key)))

        For Each tab As DataTable In Tabulky.Values
            ' The rows are copied to a list first, because a collection cannot be changed while it
            ' is being enumerated.
            For Each row In tab.Rows.Cast(Of DataRow)().ToList()
                ' Any table with an ID_MZ11 column loses the employee's rows, including mz11
                ' itself. Tables without it are checked by their relation columns instead.
                If tab.Columns.Contains("ID_MZ11") AndAlso mz11ID.Contains(I(row, "ID_MZ11")) Then
                    tab.Rows.Remove(row)
                ElseIf {"ID_PP", "ID_PPNEM", "ELDP_IDPP"}.Any(Function(stlpec) tab.Columns.Contains(stlpec) AndAlso zobrataniBezProtuhodnoty.Contains(I(row, stlpec))) Then
                    tab.Rows.Remove(row)
                End If
            Next
        Next
        ' The warning is added only when something was removed. It gives the year, the employee
        ' count and the relation count.
        If mz11ID.Count > 0 OrElse zobrataniBezProtuhodnoty.Count > 0 Then Vrat.Varovania.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "Vynechaní zamestnanci bez pracovného pomeru v účtovnom roku {0}: {1}; vynechané pracovné pomery: {2}.", Konfiguracia.Rok, mz11ID.Count, zobrataniBezProtuhodnoty.Count))
    End Sub

End Class
End Namespace
