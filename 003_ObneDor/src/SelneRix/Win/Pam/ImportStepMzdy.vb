' Maps imported payroll source rows onto the monthly wage, leave and deviation records that are
' already built in the shared dictionaries Pomery, ZdrojPomerov, Mzdy and Zaznamy. NajdiPomer is
' the common resolver: each of the other three methods asks it for the employment relationship
' behind a source row before writing anything. These steps only fill or create records and report
' problems through Vrat.Varovania. They therefore depend on Mzdy and the monthly relationship
' parameter records being populated beforehand. A row that cannot be resolved is skipped with a
' warning and does not stop the import.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
    Partial Public Class ImportStepMzdy

        ''' <summary>
        ''' Resolves a row to one relationship record. An explicit relationship number is tried
        ''' first, from ID_PP, then ID_PPNEM, then ELDP_IDPP, and the first nonzero one wins. An
        ''' explicit number is accepted only if its source record belongs to the row's ID_MZ11
        ''' employee. Without a number, the employee's relationships of the matching TYPPPFO type
        ''' are narrowed by start date. If still ambiguous, the configured summary relationship is
        ''' used.
        ''' </summary>
        Private Function NajdiPomer(riadok As DataRow, datum As Date?) As Zaznam
            Dim zamestnanec = I(riadok, "ID_MZ11")
            Dim cislo = 0
            If riadok.Table.Columns.Contains("ID_PP") Then cislo = I(riadok, "ID_PP")
            If cislo = 0 AndAlso riadok.Table.Columns.Contains("ID_PPNEM") Then cislo = I(riadok, "ID_PPNEM")
            If cislo = 0 AndAlso riadok.Table.Columns.Contains("ELDP_IDPP") Then cislo = I(riadok, "ELDP_IDPP")
            If cislo > 0 Then
                Dim pomer As Zaznam = Nothing
                ' AndAlso ensures ZdrojPomerov is indexed only after Pomery confirmed the number
                ' exists.
                If Pomery.TryGetValue(cislo, pomer) AndAlso I(ZdrojPomerov(cislo), "ID_MZ11") = zamestnanec Then Return pomer
                Vrat.Varovania.Add(riadok.Table.TableName & ": chýbajúci alebo cudzí pracovný pomer.")
                Return Nothing
            End If
            ' A table without TYPPP compares against an empty string, so only relationships whose
            ' TYPPPFO is empty qualify.
            Dim druh = If(riadok.Table.Columns.Contains("TYPPP"), S(riadok, "TYPPP"), String.Empty)
            Dim kandidati = ZdrojPomerov.Where(Function(p) I(p.Value, "ID_MZ11") = zamestnanec AndAlso S(p.Value, "TYPPPFO") = druh).Select(Function(p) p.Key).ToList()
            If datum IsNot Nothing Then
                ' Keeps relationships starting on or before the first day of the row's month. For
                ' example, for 2024-03-15 the cutoff is 2024-03-01. When none qualify, the
                ' unfiltered list is kept rather than emptied.
                Dim platne = kandidati.Where(Function(id) DatumDo(ZdrojPomerov(id), "DATOD").HasValue AndAlso DatumDo(ZdrojPomerov(id), "DATOD").Value <= New Date(datum.Value.Year, datum.Value.Month, 1)).ToList()
                If platne.Count > 0 Then kandidati = platne
            End If
            If kandidati.Count = 1 Then Return Pomery(kandidati(0))
            Dim suctovy As Integer
            ' With zero or several candidates, the per-employee SuctovyPracovnyPomer entry is
            ' accepted only if it is among the candidates.
            If Konfiguracia.SuctovyPracovnyPomer.TryGetValue(zamestnanec, suctovy) AndAlso kandidati.Contains(suctovy) Then Return Pomery(suctovy)
            Vrat.Varovania.Add(riadok.Table.TableName & ": bez ID_PP nie je pracovný pomer jednoznačný; treba SuctovyPracovnyPomer.")
            Return Nothing
        End Function

        Private Sub PripravPodkladySP()
            ' Source column to target field pairs for assessment bases; the loop below appends the
            ' contribution pairs, giving 24 fields copied per row.
            Dim zdravotne As New Dictionary(Of String, String) From {
                {"VZNPNEC", "VymeriavaciZakladNPZamestnanec"}, {"VZNP", "VymerZakladNPZamestnavatel"}, {"VZSPNEC", "VymeriavaciZakladSPZamestnanec"},
                {"VZSP", "VymerZakladSPZamestnavatel"}, {"VZIPNEC", "VymeriavaciZakladIPZamestnanec"}, {"VZIP", "VymerZakladIPZamestnavatel"},
                {"VZPVNNEC", "VymeriavaciZakladPvNZamestnanec"}, {"VZPVN", "VymerZakladPvNZamestnavatel"}, {"VZUP", "VymerZakladUPZamestnavatel"},
                {"VZGP", "VymerZakladGPZamestnavatel"}, {"VZRFS", "VymerZakladRFSZamestnavatel"}, {"VZPFP", "VymerZakladPfpZamestnavatel"}
            }
            For Each pair In New Dictionary(Of String, String) From {{"NPZAMNEC", "NpOdvodZamestnanec"}, {"NPZAMTEL", "NpOdvodZamestnavatel"}, {"SPZAMNEC", "SpOdvodZamestnanec"}, {"SPZAMTEL", "SpOdvodZamestnavatel"}, {"IPZAMNEC", "IpOdvodZamestnanec"}, {"IPZAMTEL", "IpOdvodZamestnavatel"}, {"PVNZAMNEC", "PvnOdvodZamestnanec"}, {"PVNZAMTEL", "PvnOdvodZamestnavatel"}, {"UPZAMTEL", "UpOdvodZamestnavatel"}, {"GPZAMTEL", "GpOdvodZamestnavatel"}, {"RFSZAMTEL", "RfsOdvodZamestnavatel"}, {"PFPZAMTEL", "PfpOdvodZamestnavatel"}}
                zdravotne.Add(pair.Key, pair.Value)
            Next

            Dim zlucene = New HashSet(Of String)(StringComparer.Ordinal)
            For Each riadok In Riadky("podkladnp")
                Dim mesiac = N(riadok, "MESIAC")
                ' Rejects months outside 1 to 12 and fractional values such as 3.5, so CInt below
                ' cannot round into a wrong month.
                If mesiac < 1 OrElse mesiac > 12 OrElse mesiac <> Decimal.Truncate(mesiac) Then
                    Vrat.Varovania.Add("podkladnp: neplatný mesiac; riadok sa vynechal.")
                    Continue For
                End If
                Dim mesacneObdobie = New Date(Konfiguracia.Rok, CInt(mesiac), 1)
                Dim pomer = NajdiPomer(riadok, mesacneObdobie)
                If pomer Is Nothing Then Continue For
                ' The key is relationship number and period, for example "15:202403", which is the
                ' same form used to look up the month's record in Mzdy.
                Dim klucPodkladu = CStr(pomer.Polia("Cislo")) & ":" & mesacneObdobie.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture)
                ' Only regular (BEZNYVYKAZ) rows are merged. OrElse means a non-regular row never
                ' claims the key. A regular row claims it even if the Mzdy lookup then fails, so a
                ' second row for that key is still reported as duplicate.
                If Not B(riadok, "BEZNYVYKAZ") OrElse Not zlucene.Add(klucPodkladu) Then
                    Vrat.Varovania.Add("podkladnp: nepravidelný alebo duplicitný podklad nemožno zlúčiť s bežným výkazom.")
                    Continue For
                End If
                Dim mzda As Zaznam = Nothing
                If Not Mzdy.TryGetValue(klucPodkladu, mzda) Then
                    Vrat.Varovania.Add("podkladnp: chýba mesačný vypočítaný pracovný pomer.")
                    Continue For
                End If
                ' Every mapped field is overwritten, including with whatever Hodnota returns for a
                ' missing source value.
                For Each pair In zdravotne
                    mzda.Polia(pair.Value) = Hodnota(riadok, pair.Key, GetType(Decimal))
                Next
                mzda.Polia("KalenarneDni") = Hodnota(riadok, "KALDNI", GetType(Integer))
                mzda.Polia("DniStrajku") = Hodnota(riadok, "POCDNISTR", GetType(Integer))
                mzda.Polia("DniObdPar26") = Hodnota(riadok, "POCDNIOBD", GetType(Integer))
                mzda.Polia("VylucDobyObdobieOd") = Hodnota(riadok, "VYLUCOD", GetType(Date))
                mzda.Polia("VylucDobyObdobieDo") = Hodnota(riadok, "VYLUCDO", GetType(Date))
                mzda.Polia("VylucDobyTrva") = Hodnota(riadok, "VYLUCTRVA", GetType(Integer))
                mzda.Polia("VynimkaVZ") = Hodnota(riadok, "VYNIMKAVZ", GetType(String))
                mzda.Polia("RozsahSP") = Hodnota(riadok, "ROZSAHSP", GetType(String))
            Next
        End Sub

        ''' <summary>
        ''' Writes cumulative leave totals into each monthly wage record. Only an employee with
        ''' exactly one relationship active in that month gets totals, because mz11_dov rows carry
        ''' no relationship number.
        ''' </summary>
        Private Sub PripravDovolenku()
            For Each vstup In Mzdy
                Dim mzda = vstup.Value
                Dim pomer = DirectCast(mzda.Polia("PracPomer"), Odkaz).Plan
                Dim cislo = CInt(pomer.Polia("Cislo"))
                Dim zamestnanec = I(ZdrojPomerov(cislo), "ID_MZ11")
                Dim datum As New Date(CInt(mzda.Polia("Rok")), CInt(mzda.Polia("Mesiac")), 1)
                ' Counts the employee's monthly relationships whose start year and month are not
                ' after the record's month and whose DatumDo value is absent or not before its
                ' first day.
                Dim pocet = MesacnePomery.Values.AsEnumerable.Count(Function(p) I(p, "ID_MZ11") = zamestnanec AndAlso DatumOd(p, "DATOD").Year <= datum.Year AndAlso (DatumOd(p, "DATOD").Year < datum.Year OrElse DatumOd(p, "DATOD").Month <= datum.Month) AndAlso (DatumDo(p, "DATOD") Is Nothing OrElse DatumDo(p, "DATOD").Value >= datum))
                If pocet <> 1 Then
                    ' The warning appears only when the employee actually has leave rows;
                    ' otherwise the record is skipped silently.
                    If Riadky("mz11_dov").Any(Function(r) I(r, "ID_MZ11") = zamestnanec) Then Vrat.Varovania.Add("mz11_dov: dovolenka zamestnanca s viacerými mesačnými pomermi nemá ID_PP.")
                    Continue For
                End If
                Dim sucty = New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
                Dim chybajuce = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For Each riadok In Riadky("mz11_dov").Where(Function(r) I(r, "ID_MZ11") = zamestnanec)
                    ' A type 1 carry-over row whose period is the year followed by "00", for
                    ' example "202400" when Rok is 2024, is treated as 1 January. Other rows are
                    ' dated by Obdobie, and rows after the record's month are ignored, so totals
                    ' are cumulative to that month.
                    Dim obdobieRiadku = If(S(riadok, "TYPDOV") = "1" AndAlso S(riadok, "MZOBDOBIE") = Konfiguracia.Rok.ToString(Globalization.CultureInfo.InvariantCulture) & "00", New Date(Konfiguracia.Rok, 1, 1), Obdobie(S(riadok, "MZOBDOBIE")))
                    If obdobieRiadku > datum Then Continue For
                    Dim typ = S(riadok, "TYPDOV")
                    Dim polozka As String = Nothing
                    Select Case typ
                        Case "1" : polozka = "DovolenkaZostatokMinulyRok"
                        Case "2", "3", "4" : polozka = "DovolenkaNarok"
                        Case "5" : polozka = "DodatocnaDovolenka"
                        Case "9" : polozka = "DovolenkaKratene"
                        Case "C" : polozka = "DovolenkaCerpanie"
                        Case "P" : polozka = "DovolenkaPreplatene"
                        ' Unknown types leave polozka Nothing and are excluded from every total.
                        Case Else
                            Vrat.Varovania.Add("mz11_dov: neznámy typ dovolenky.")
                    End Select
                    If polozka Is Nothing Then Continue For
                    If Not sucty.ContainsKey(polozka) Then sucty(polozka) = 0D
                    Dim hodnotaRiadku = Hodnota(riadok, If(typ = "C" OrElse typ = "P", "CERPANIE", "VYMER"), GetType(Decimal))
                    ' A row with no value marks its item as missing. That item is later written as
                    ' DBNull instead of a partial sum, while its sum still starts at zero.
                    If Convert.IsDBNull(hodnotaRiadku) Then chybajuce.Add(polozka) Else sucty(polozka) += CDec(hodnotaRiadku)
                    ' Drawings dated in the record's own month are also accumulated separately
                    ' into DovCerpAktMesiac.
                    If typ = "C" AndAlso obdobieRiadku = datum Then Scitaj(mzda, "DovCerpAktMesiac", hodnotaRiadku)
                Next
                For Each pair In sucty
                    mzda.Polia(pair.Key) = If(chybajuce.Contains(pair.Key), DBNull.Value, CObj(pair.Value))
                Next
                Dim narok = sucty.Where(Function(p) {"DovolenkaZostatokMinulyRok", "DovolenkaNarok", "DodatocnaDovolenka"}.Contains(p.Key)).Sum(Function(p) p.Value)
                Dim spotreba = sucty.Where(Function(p) {"DovolenkaKratene", "DovolenkaCerpanie", "DovolenkaPreplatene"}.Contains(p.Key)).Sum(Function(p) p.Value)
                ' Balance is entitlement minus consumption. For example, carry-over 5 plus
                ' entitlement 20 minus drawn 8 gives 17. Any missing item makes the whole balance
                ' DBNull.
                Dim zostatok = narok - spotreba
                mzda.Polia("DovolenkaZostatok") = If(chybajuce.Count > 0, DBNull.Value, CObj(zostatok))
            Next
        End Sub

        ''' <summary>
        ''' Turns mz24_dm rows into deviation records. Rows with TYPDM 2 and DM 998 instead set the
        ''' payout account on the month's existing relationship parameters.
        ''' </summary>
        Private Sub PripravOdchylky()
            Dim spracovane As New HashSet(Of Integer)
            For Each riadok In Riadky("mz24_dm")
                Dim id = I(riadok, "ID_DM24")
                ' Non-positive or repeated ID_DM24 values are skipped, because the identity is
                ' used in record keys below.
                If id <= 0 OrElse Not spracovane.Add(id) Then
                    Vrat.Varovania.Add("mz24_dm: neplatná alebo duplicitná identita.")
                    Continue For
                End If
                Dim obdobieOdchylky = Obdobie(S(riadok, "MZOBDOBIE"))
                If N(riadok, "TYPDM") = 2 AndAlso S(riadok, "DM") = "998" Then
                    Dim pomer = NajdiPomer(riadok, obdobieOdchylky)
                    If pomer Is Nothing Then Continue For
                    Dim ucet = BankovyUcet(riadok, I(riadok, "ID_MZ11"), "mesacny:" & CStr(id))
                    If ucet Is Nothing Then Vrat.Varovania.Add("mz24_dm: mesačný spôsob výplaty na účet nemá použiteľný bankový účet; doplnené NULL.")
                    ' The key must match the one under which the month's parameter record was
                    ' stored; this branch never creates that record, it only updates it.
                    Dim klucPomer = GetType(tPamPracovnyPomerParametre).FullName & ":ppparam:" & CStr(pomer.Polia("Cislo")) & ":" & obdobieOdchylky.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture)
                    Dim parametre As Zaznam = Nothing
                    If Zaznamy.TryGetValue(klucPomer, parametre) Then
                        parametre.Polia("BankovyUcet") = Ref(ucet)
                        ' NaUcet becomes True only when an account was found; otherwise both
                        ' account and flag are DBNull.
                        parametre.Polia("NaUcet") = If(ucet Is Nothing, DBNull.Value, CObj(True))
                        parametre.Polia("BankovyUcetVS") = Hodnota(riadok, "VSYM", GetType(String))
                    Else
                        Vrat.Varovania.Add("mz24_dm: bankový účet nemá mesačné parametre pracovného pomeru.")
                    End If
                    Continue For
                End If
                Dim kodMzdy = KlucMzdy(riadok)
                Dim odchylka As MapovanieOdchylky = Nothing
                ' The mapping problem is reported before the relationship lookup, so it surfaces
                ' even for rows whose relationship later fails.
                If Not Konfiguracia.Odchylky.TryGetValue(kodMzdy, odchylka) OrElse odchylka Is Nothing Then ChybaMapovania("Odchylky", kodMzdy)
                Dim pomerOdchylky = NajdiPomer(riadok, obdobieOdchylky)
                If pomerOdchylky Is Nothing Then Continue For
                ' The key uses the configured year and the row identity, not the row's period, so
                ' identities stay unique within one import year.
                Dim nova = Pridaj(GetType(tPamOdchylky), "odchylka:" & CStr(Konfiguracia.Rok) & ":" & CStr(id), Nothing)
                nova.Polia("PracPomer") = Ref(pomerOdchylky)
                nova.Polia("Odchylka") = If(odchylka Is Nothing, DBNull.Value, CObj(Definicia(odchylka.KodPolozky, obdobieOdchylky)))
                nova.Polia("Rok") = obdobieOdchylky.Year
                nova.Polia("Mesiac") = obdobieOdchylky.Month
                nova.Polia("Hodnota1") = If(odchylka Is Nothing, DBNull.Value, CObj(Hodnota(riadok, odchylka.PoleHodnota1, GetType(Decimal))))
                ' A mapping without a second source column stores 0 rather than DBNull.
                nova.Polia("Hodnota2") = If(odchylka Is Nothing, DBNull.Value, If(String.IsNullOrWhiteSpace(odchylka.PoleHodnota2), CObj(0D), CObj(Hodnota(riadok, odchylka.PoleHodnota2, GetType(Decimal)))))
                nova.Polia("SposobZadania") = New enumSposobZadania()
            Next
        End Sub
    End Class
End Namespace
