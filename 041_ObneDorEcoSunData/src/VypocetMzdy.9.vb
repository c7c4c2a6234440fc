' Computes, for one employment relationship and one social insurance fund, the assessment base and
' the employee and employer contributions, and adds them to the payroll calculation record passed
' by reference. The base is first adjusted for deductible exemptions, then prorated by insured
' days, bounded by the fund's minimum and maximum, and split into a share for days of concurrent
' employment and a share for the remaining days. The split reads and briefly modifies the shared
' SubehPracovnePomery dictionary, and it uses running-sum arrays owned by the caller. Because
' those arrays carry totals from earlier calls for the same fund, one call's result depends on
' which relationships were processed before it. For a back-dated period the results also go into a
' report attachment row that is saved at the end, and sport-related bases are collected in
' SportovePouziteZakladySP and SportoveZakladySP.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Enums
Imports ObneDor.EcoSun.Data.SpravcaAdresCrm
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Utils

Partial Public Class VypocetMzdy : Implements IDisposable

#Region "Private"

    ''' <summary>
    ''' Works on one fund per call and returns nothing. Results are added to
    ''' in_PamMzdyVypocetAktual, and for back-dated runs also to an attachment. The four arrays are
    ''' indexed by the fund's integer value and accumulate across calls. in_Spatne left at its
    ''' default means the current period, and any other month makes this a back-dated recalculation.
    ''' in_PocetDni is the number of days used to prorate the base. Many early Exit Sub paths leave
    ''' the record untouched for this fund.
    ''' </summary>
    Private Sub VypocitajOdvodSub(in_PoistenieFP As Boolean,
                                  lVZ As Decimal,
                                  ByVal in_FondSP As enumFondSP,
                                  ByVal in_PracPomer As tPamPracovnyPomer,
                                  ByVal in_ZdravStav As enumZdravotnyStav,
                                  ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet,
                                  ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody,
                                  in_SumMaxSubeh() As Decimal,
                                  in_SumMaxMimoSubeh() As Decimal,
                                  in_SumMinSubeh() As Decimal,
                                  in_SumMinMimoSubeh() As Decimal,
                                  Optional ByVal in_Spatne As DateTime = Nothing,
                                  Optional in_Dividendy As Boolean = False,
                                  Optional in_PocetDni As Integer = 0)
        ' Parameters attached to the relationship object itself. They are reused below for the
        ' student agreement checks and the fixed-fund settings, so they must be present.
        Dim ParamPracovnyPomer As tPamPracovnyPomerParametre = in_PracPomer.Parametre
        ' Starts from the caller's day count. It is set to zero for a back-dated month, which
        ' switches off the day-based proration further down.
        Dim lPocetDniNaOdvod As Integer = in_PocetDni
        Dim lPocetDniKalendarneMesiac As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
        Dim lPocetDniNemocenskehoPoistenia As Integer = CInt(in_PamMzdyVypocetAktual.PocetDniNemocenskehoPoistenia)
        Dim odpocitatelnapolozka As Decimal = 0D

        ' Forcing the fund here makes every later lookup by fund use the FinPodpora entries: rate
        ' and limit names, running-sum array slots and result fields.
        If in_PoistenieFP Then
            in_FondSP = enumFondSP.FinPodpora
        End If

        Dim lRok = Rok
        Dim lMesiac = Mesiac
        ' A back-dated date equal to the first day of the current month counts as the current
        ' period. Example: Rok=2024, Mesiac=5 and in_Spatne=2024-03-01 give lRok=2024 and
        ' lMesiac=3, and all day counts are then taken from March.
        If in_Spatne <> Nothing AndAlso in_Spatne <> New Date(Rok, Mesiac, 1) Then
            lRok = in_Spatne.Year
            lMesiac = in_Spatne.Month

            'Dni v mesiaci, do ktoreho sa prepocitava
            lPocetDniKalendarneMesiac = DajPocetKalendarnychDniVMesiaci(lMesiac, lRok)
            ' Sums the insured sickness days over every calculation record of this relationship in
            ' the target month, as seen by the unit of work.
            lPocetDniNemocenskehoPoistenia = CInt(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "PocetDniNemocenskehoPoistenia")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Rok", "Mesiac"), in_PracPomer.Oid, lRok, lMesiac)))

            ' If no days were recorded and the irregular-income mode is 3, the whole target month
            ' is treated as insured.
            If lPocetDniNemocenskehoPoistenia = 0 AndAlso in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 3 Then
                lPocetDniNemocenskehoPoistenia = lPocetDniKalendarneMesiac
            End If

            'Vynuluj mi dni
            lPocetDniNaOdvod = 0
        End If

        ' First day of the target period. It is the period key for the sport-base collections and
        ' is passed to DajSportovyPouzityZaklad.
        Dim date_aktualne As Date = New Date(lRok, lMesiac, 1)
        ' currentplnana stays Nothing outside the 2027+ SK case, and the null-conditional access
        ' below then passes Nothing as the employee type.
        Dim currentplnana As tPamPracovnyPomerParametre = Nothing

        ' The in-memory parameters are reused only when they belong to exactly the target year and
        ' month. Otherwise the period's parameters are loaded, including uncommitted changes in
        ' the transaction.
        If lRok >= 2027 AndAlso in_OdvodyDoSocPoistovne.OdvodPreStat.Skratka2 = "SK" Then
            ' ked nie je spatny prepocet, alebo ide o prepocet v rovnakom mesiaci, tak pouzi parametre pracovneho pomeru
            If Not ParamPracovnyPomer Is Nothing AndAlso ParamPracovnyPomer.Rok = lRok AndAlso ParamPracovnyPomer.Mesiac = lMesiac Then
                currentplnana = ParamPracovnyPomer
            Else
                currentplnana = EditUOW.FindObject(Of tPamPracovnyPomerParametre)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Rodic=? And Rok=? And Mesiac=?", in_PracPomer.Oid, lRok, lMesiac))
            End If
        End If
        ' Decides once whether the sport-specific base limit and the sport-base bookkeeping at the
        ' end apply to this call.
        Dim jeSport As Boolean = PamSportovePoistenie.JeSportovyPomer(in_PracPomer.TypPracovnehoPomeru, currentplnana?.DruhRLFO?.TypZamestnancaSP, lRok, in_OdvodyDoSocPoistovne.OdvodPreStat.Skratka2)

        ' Last day of the target month. Example: February 2024 gives 2024-03-01 minus one day,
        ' which is 2024-02-29.
        Dim lKoniecMesiaca As Date = New Date(lRok, lMesiac, 1).AddMonths(1).AddDays(-1)
        ' Comparison date built from the birth date shifted by class constants. The branch choice
        ' below depends only on whether it falls before the month's last day.
        Dim lDatumVeku As Date = New Date(in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_AbsenciaBezKrateniaDovolenky).Year, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)

        ' First exemption branch. It applies to the old-age, disability and reserve funds for a
        ' student work agreement with the student/pensioner flag set, while the comparison date
        ' has not yet passed the month end. The deductible amount is subtracted from the base, and
        ' a negative result ends the call with nothing written.
        If (in_FondSP = enumFondSP.Starobné Or in_FondSP = enumFondSP.Invalidné Or in_FondSP = enumFondSP.RezervnýFond) AndAlso ParamPracovnyPomer.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta AndAlso in_PamMzdyVypocetAktual.OOP_StudentDochodca AndAlso lDatumVeku >= lKoniecMesiaca Then
            ' Writes a non-error notification for the reserve fund when the month containing the
            ' shifted birth date ended before the target month end.
            If in_FondSP = enumFondSP.RezervnýFond AndAlso New Date(in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_AbsenciaBezKrateniaDovolenky).Year, in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_AbsenciaBezKrateniaDovolenky).Month, 1).AddMonths(1).AddDays(-1) < lKoniecMesiaca AndAlso in_PamMzdyVypocetAktual.OOP_StudentDochodca AndAlso ParamPracovnyPomer.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Študent dovŕšil vek 26 rokov pre OOP", False, "")
            End If
            ' The cut-over test uses the calculation month (Rok, Mesiac) rather than the target
            ' month. Example: Rok=2023 and Mesiac=1 give "2023" & "01", which is 202301, so the
            ' computed deductible is used. Earlier months use a fixed global amount chosen by an
            ' age test.
            If CInt(Rok & CStr(Mesiac).PadLeft(2, "0"c)) >= 202301 Then
                odpocitatelnapolozka = DajMaximalnuOdpocitatelnuPolozku(in_PracPomer, lRok, lMesiac, lVZ)

                ' The deducted amount is remembered in odpocitatelnapolozka, which is later
                ' written to the attachment as UplatneneOOP.
                lVZ = lVZ - odpocitatelnapolozka
            Else
                lVZ = lVZ - CDec(IIf(in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_KlzaveVolno) >= New Date(lRok, lMesiac, lPocetDniKalendarneMesiac), PamNastaveniaGlobal.OslobPoistDo18Rok, PamNastaveniaGlobal.OslobPoistDo26Rok))
            End If
            ' Only a negative base stops here. A base of exactly zero continues and can still be
            ' raised to the minimum below.
            If lVZ < 0 Then Exit Sub
        Else
            ' Second exemption branch. When the comparison date is already past the month end for
            ' a student agreement in the reserve fund, the only effect is a notification.
            If in_FondSP = enumFondSP.RezervnýFond AndAlso lDatumVeku < lKoniecMesiaca AndAlso in_PamMzdyVypocetAktual.OOP_StudentDochodca AndAlso ParamPracovnyPomer.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Študent prekročil vek 26 rokov pre OOP", False, "")
            End If

            'Parametre pracovneho pomeru a zamestnanca za obdobie
            Dim currentPpp As tPamPracovnyPomerParametre = CType(EditUOW.FindObject(GetType(tPamPracovnyPomerParametre), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Rodic", "Oid", "Mesiac", "Rok"), in_PracPomer.Oid, lMesiac, lRok)), tPamPracovnyPomerParametre)
            ' Period-specific parameters of the relationship and of the employee. Both are needed
            ' to test the employee type code and the health state.
            Dim currentPkp As tPamKmenParametre = CType(EditUOW.FindObject(GetType(tPamKmenParametre), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Rodic", "Oid", "Mesiac", "Rok"), in_PracPomer.Zamestnanec.Oid, lMesiac, lRok)), tPamKmenParametre)

            ' Or evaluates both tests. If either record is missing, an error notification is
            ' written and no deduction is applied, but the contribution is still calculated.
            If currentPpp Is Nothing Or currentPkp Is Nothing Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, $"Chyba parametrov PP, alebo zamestnanca za obdobie {lMesiac}/{lRok}", True, "")
            Else
                ' Without a type code the type tests below cannot be made, so the call ends with
                ' nothing written for this fund.
                If currentPpp.DruhRLFO Is Nothing Then Exit Sub

                ' From 2023, for the five funds listed, a type code found in the pipe-delimited
                ' list qualifies. The delimiters keep "ZECD1" from matching inside "ZECD1N". The
                ' health state must be one of the digits 1 to 7, and the relationship must carry
                ' the student exception flag.
                If New Date(lRok, lMesiac, 1).Date >= New Date(2023, 1, 1).Date AndAlso (in_FondSP = enumFondSP.Nemocenské Or in_FondSP = enumFondSP.VNezamestnanosti Or in_FondSP = enumFondSP.Starobné Or in_FondSP = enumFondSP.Invalidné Or in_FondSP = enumFondSP.RezervnýFond) AndAlso "|ZECD1|ZECD2|ZECD1N|ZECD2N|".Contains("|" & currentPpp.DruhRLFO.TypZamestnancaSP & "|") AndAlso "1,2,3,4,5,6,7".Contains(CInt(currentPkp.ZdravotnyStav).ToString) AndAlso ParamPracovnyPomer.VynimkaStudent Then
                    If CInt(Rok & CStr(Mesiac).PadLeft(2, "0"c)) >= 202301 Then
                        odpocitatelnapolozka = DajMaximalnuOdpocitatelnuPolozku(in_PracPomer, lRok, lMesiac, lVZ)

                        lVZ = lVZ - odpocitatelnapolozka
                    Else
                        lVZ = lVZ - PamNastaveniaGlobal.OslobPoistDo26Rok
                    End If
                    If lVZ < 0 Then Exit Sub
                Else
                    ' Otherwise, from July 2018, the "B" type codes qualify in the same way, using
                    ' the student/pensioner flag instead of the exception flag.
                    If New Date(lRok, lMesiac, 1) >= New Date(2018, 7, 1) AndAlso (in_FondSP = enumFondSP.Nemocenské Or in_FondSP = enumFondSP.VNezamestnanosti Or in_FondSP = enumFondSP.Starobné Or in_FondSP = enumFondSP.Invalidné Or in_FondSP = enumFondSP.RezervnýFond) AndAlso "|ZECD1B|ZECD2B|ZECD1NB|ZECD2NB|".Contains("|" & currentPpp.DruhRLFO.TypZamestnancaSP & "|") AndAlso "1,2,3,4,5,6,7".Contains(CInt(currentPkp.ZdravotnyStav).ToString) AndAlso in_PamMzdyVypocetAktual.OOP_StudentDochodca Then
                        If CInt(Rok & CStr(Mesiac).PadLeft(2, "0"c)) >= 202301 Then
                            odpocitatelnapolozka = DajMaximalnuOdpocitatelnuPolozku(in_PracPomer, lRok, lMesiac, lVZ)

                            lVZ = lVZ - odpocitatelnapolozka
                        Else
                            lVZ = lVZ - PamNastaveniaGlobal.OslobPoistDo26Rok
                        End If
                        If lVZ < 0 Then Exit Sub

                    End If
                End If
            End If
        End If

        ' With no insured sickness days, a paternity case flagged to pay social insurance and a
        ' zero base ends the call. The accident fund is excluded from this check.
        If lPocetDniNemocenskehoPoistenia = 0 AndAlso in_FondSP <> enumFondSP.Úrazové Then
            If in_PamMzdyVypocetAktual.OtcovskePlatiSP Then
                If lVZ = 0 Then Exit Sub
            End If
        End If

        '****************
        ' Ak nie je praca v danom mesiaci ziadny den, tak sa nic nerata
        '****************
        If JeNepritomnostCelyMesiac(in_PracPomer, lMesiac, lRok, False) Then
            If in_FondSP <> enumFondSP.Úrazové Then Exit Sub
        End If

        Dim parametre As List(Of PamMzdyVypocetPolozky)
        ' Before 2026, for a month with maternity or paternity values and no worked or absence
        ' hours at all, contributions are calculated only when the relationship has one of the
        ' listed pay items with a positive amount. Otherwise the call exits.
        If (Rok < 2026) AndAlso (in_PamMzdyVypocetAktual.MaterskaDovolenka + in_PamMzdyVypocetAktual.OtcovskeMaterske + in_PamMzdyVypocetAktual.OtcovskeBezDavky) > 0 AndAlso in_FondSP <> enumFondSP.Úrazové AndAlso
            (in_PamMzdyVypocetAktual.OdpracovaneHodiny + Dovolenka + Nepritomnost_KlzaveVolno + Nepritomnost_NahradneVolno + Nepritomnost_NariadeneVolno100PercZamestnavatelom + Nepritomnost_NariadeneVolno60PercZamestnavatelom + Nepritomnost_NariadeneVolno80PercZamestnavatelom + Nepritomnost_NariadeneVolnoKurzArbeit + Nepritomnost_NariadeneVolnoKurzArbeit80 + Nepritomnost_PracovneVolnoBezNahrady + Nepritomnost_PracovneVolnoSnahradou + Nepritomnost_PVodboryZamestnaneckaRada + Nepritomnost_PVsNahradouNesledovane + Nepritomnost_SkolskeVolno) = 0 Then

            ' Pay items already prepared for this relationship, looked up by its Oid.
            parametre = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)
            Dim jeJNP As Boolean = True

            If parametre.Count > 0 Then
                For Each polozka As PamMzdyVypocetPolozky In parametre
                    If "M919,M139,M145,M2_1454,M3_1454".Contains(polozka.MzdovaPolozka.Kod) AndAlso polozka.Ciastka > 0 Then jeJNP = False : Exit For
                Next
            End If

            If jeJNP Then
                Exit Sub
            End If
        End If

        Dim PamRozsah As PamRozsahSP
        ' Day-based proration applies only when the caller supplied days and the month has insured
        ' sickness days. Back-dated runs have zero days, so they skip it.
        If lPocetDniNaOdvod > 0 AndAlso lPocetDniNemocenskehoPoistenia > 0 Then
            If lPocetDniKalendarneMesiac > 0 Then
                ' Coverage ranges are stored per employee and then per relationship.
                PamRozsah = dictPamRozsahPreSP(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)

                ' Each range string holds one flag character per fund, at the position of the
                ' fund's integer value. The old and new flags for this fund are compared.
                If Not String.IsNullOrEmpty(PamRozsah.RozsahPreSP1) AndAlso Not String.IsNullOrEmpty(PamRozsah.RozsahPreSP2) Then
                    ' When the fund is FinPodpora and the relationship is insured for it, the flag
                    ' is taken as "1" instead of being read from the string.
                    Dim lBolaNaNemocenskePoistenieStary As String = If(in_FondSP = enumFondSP.FinPodpora And in_PracPomer.PoistenecPFP = True, "1", PamRozsah.RozsahPreSP1.Substring(CInt(in_FondSP), 1))
                    Dim lBolaNaNemocenskePoistenieNovy As String = If(in_FondSP = enumFondSP.FinPodpora And in_PracPomer.PoistenecPFP = True, "1", PamRozsah.RozsahPreSP2.Substring(CInt(in_FondSP), 1))

                    ' Unchanged coverage leaves the base whole. If the health state is also
                    ' unchanged, nothing is calculated for this fund.
                    If lBolaNaNemocenskePoistenieStary = lBolaNaNemocenskePoistenieNovy Then
                        If PamRozsah.ZdravStav2 = in_ZdravStav Then Exit Sub
                    Else
                        ' The daily base is truncated to cents and then multiplied by the days.
                        ' Example: 1000 over 30 days gives 33.33 per day, and 12 days give 399.96.
                        lVZ = (Math.Floor(lVZ / lPocetDniKalendarneMesiac * 100D) / 100D) * lPocetDniNaOdvod
                    End If

                Else
                    lVZ = (Math.Floor(lVZ / lPocetDniKalendarneMesiac * 100D) / 100D) * lPocetDniNaOdvod
                End If
            End If
        Else
            ' The accident fund gets a full-month day count unless the whole month is absence
            ' under the second check, which ends the call.
            If in_FondSP = enumFondSP.Úrazové Then
                If JeNepritomnostCelyMesiac(in_PracPomer, lMesiac, lRok, True) Then Exit Sub

                ' Counts the days from the first of the month to the first of the next. Example:
                ' March gives 31.
                lPocetDniNaOdvod = (New Date(lRok, lMesiac, 1).AddMonths(1) - New Date(lRok, lMesiac, 1)).Days
            End If
        End If

        '******************************************************************************

        ' Maximalny vymeriavaci zaklad sa pomerne kráti podla poctu dni poistenia v kalendarnom mesiaci

        Dim maximalnevymerovakcna As Decimal = CType(in_OdvodyDoSocPoistovne.GetMemberValue(DajStringFonduSP(in_FondSP) & "MaximalnyVZ"), Decimal)

        ' Limits are read by property name, built from the fund prefix plus "MaximalnyVZ". A zero
        ' means no cap is configured, and the large value keeps the later Min and comparisons from
        ' binding.
        If maximalnevymerovakcna = 0 Then maximalnevymerovakcna = 99999999D

        ' A copy of the monthly cap. It is prorated only by the total concurrent days, and it is
        ' later used both as the person-level limit in the outside-concurrency reduction and as
        ' MaximalnyVZOsoby.
        Dim zoVZnaNemocenske As Decimal = maximalnevymerovakcna

        If in_FondSP <> enumFondSP.Úrazové Then

            Dim pocetdnivmesaci As Integer = DajPocetKalendarnychDniVMesiaci(lMesiac, lRok)

            ' The cap is prorated only when sickness days do not cover the whole month. The
            ' accident fund keeps its full cap.
            If lPocetDniNemocenskehoPoistenia <> 0 Then
                If pocetdnivmesaci = lPocetDniNemocenskehoPoistenia Then
                    'OK do ELK
                Else
                    ' Relationship entries are keyed by the Oid string, and the "Spolu" entry
                    ' holds the totals across all concurrent relationships.
                    If SubehPracovnePomery.ContainsKey(in_PracPomer.Oid.ToString) Then
                        If SubehPracovnePomery("Spolu").PocetDniSubehu > 0 Then
                            ' Example: a cap of 10000 in a 30-day month gives 333.33 per day, and
                            ' 10 concurrent days plus 5 other days give 4999.95.
                            maximalnevymerovakcna = (Int(maximalnevymerovakcna / pocetdnivmesaci * 100D) / 100D) * (SubehPracovnePomery("Spolu").PocetDniSubehu + SubehPracovnePomery("Spolu").pocetDniMimoSubeh)
                        Else
                            If SubehPracovnePomery(in_PracPomer.Oid.ToString).pocetDniMimoSubeh <> pocetdnivmesaci Then
                                maximalnevymerovakcna = (Int(maximalnevymerovakcna / pocetdnivmesaci * 100D) / 100D) * SubehPracovnePomery(in_PracPomer.Oid.ToString).pocetDniMimoSubeh
                            Else
                                'OK do ELK
                            End If
                        End If
                    Else
                        maximalnevymerovakcna = (Int(maximalnevymerovakcna / pocetdnivmesaci * 100D) / 100D) * lPocetDniNemocenskehoPoistenia
                    End If
                End If
            End If

            ' Any entry in the dictionary implies that "Spolu" exists. The person-level cap is
            ' prorated when the total days covered differ from the month length.
            If SubehPracovnePomery.Count > 0 Then
                If (SubehPracovnePomery("Spolu").PocetDniSubehu + SubehPracovnePomery("Spolu").pocetDniMimoSubeh) <> pocetdnivmesaci Then
                    zoVZnaNemocenske = (Int(zoVZnaNemocenske / pocetdnivmesaci * 100D) / 100D) * (SubehPracovnePomery("Spolu").PocetDniSubehu + SubehPracovnePomery("Spolu").pocetDniMimoSubeh)
                End If
            End If
        End If

        Dim lVZPotravin As Decimal = 0
        ' Target period as an integer in yyyymm form, used for the food-industry windows.
        Dim CislicoMesiaca As Integer = CInt(lRok.ToString & CStr(lMesiac).PadLeft(2, "0"c))

        '**********************************************************************
        'Vymeriavaci zaklad zamestnavatela v potravinarstve
        in_PamMzdyVypocetAktual.VZSocPoistZtelPotravin = 0
        ' The food-industry base is computed only for a positive base and an insurer flagged as a
        ' food-industry company. Otherwise it stays at the zero set just above.
        If lVZ > 0 Then
            If in_PracPomer.Zamestnanec.SocPoistovna IsNot Nothing Then
                If in_PracPomer.Zamestnanec.SocPoistovna.PotravinovaSpolocnost Then
                    '8.2023-1.2024
                    '3.2024-12.2024
                    If ((CislicoMesiaca > 202307) AndAlso (CislicoMesiaca < 202402)) OrElse (CislicoMesiaca > 202402) AndAlso (CislicoMesiaca <= 202412) Then
                        Dim ZakladNaOdvod As Decimal = 0
                        ' For irregular income, this adds the bases already reported for the same
                        ' back month in earlier months of the current year. The accident and
                        ' guarantee funds have no case, so they add nothing.
                        If in_PracPomer.NepravidelnyPrijem Then
                            Select Case in_FondSP
                                Case enumFondSP.Nemocenské
                                    ZakladNaOdvod = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZNPZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, lMesiac, lRok, Rok, Mesiac)))
                                Case enumFondSP.Starobné
                                    ZakladNaOdvod = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZSPZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, lMesiac, lRok, Rok, Mesiac)))
                                Case enumFondSP.Invalidné
                                    ZakladNaOdvod = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZIPZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, lMesiac, lRok, Rok, Mesiac)))
                                Case enumFondSP.VNezamestnanosti
                                    ZakladNaOdvod = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZPvNZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, lMesiac, lRok, Rok, Mesiac)))
                                Case enumFondSP.FinPodpora
                                    ZakladNaOdvod = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZPfpZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, lMesiac, lRok, Rok, Mesiac)))
                                Case enumFondSP.RezervnýFond
                                    ZakladNaOdvod = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZRFSZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"), in_PracPomer.Oid, lMesiac, lRok, Rok, Mesiac)))
                            End Select
                        End If
                        ' The current base and earlier reported bases are combined and then held
                        ' at the cap. Example: 3000 plus 500 with a cap of 3200 gives 3200.
                        Dim celkovyMaxZaklad As Decimal = lVZ + ZakladNaOdvod
                        If celkovyMaxZaklad > maximalnevymerovakcna Then celkovyMaxZaklad = maximalnevymerovakcna
                        If in_FondSP = enumFondSP.Úrazové OrElse in_FondSP = enumFondSP.Garančné Then
                            lVZPotravin = 0
                        Else
                            ' The deduction depends on the worker category. Student/pensioner
                            ' relationships that are not seasonal use the student amount. Seasonal
                            ' workers use the seasonal amount, plus OdpocitatelnaPolozkaVSP for
                            ' every fund except old-age and unemployment.
                            If in_PamMzdyVypocetAktual.OOP_StudentDochodca AndAlso in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP <> "ZECDVSP" Then
                                lVZPotravin = celkovyMaxZaklad - OdpocetPotravinariStudent 'Je student dochodca
                            Else
                                If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDVSP" Then
                                    If in_FondSP = enumFondSP.Starobné OrElse in_FondSP = enumFondSP.VNezamestnanosti Then
                                        lVZPotravin = celkovyMaxZaklad - OdpocetPotravinarisezonny
                                    Else
                                        lVZPotravin = celkovyMaxZaklad - OdpocetPotravinarisezonny - OdpocitatelnaPolozkaVSP
                                    End If
                                Else
                                    lVZPotravin = celkovyMaxZaklad - OdpocetPotravinari
                                End If
                            End If
                        End If
                        ' A deduction larger than the combined base gives no food-industry base,
                        ' never a negative one.
                        If lVZPotravin < 0 Then lVZPotravin = 0
                    Else
                        lVZPotravin = 0
                    End If
                    in_PamMzdyVypocetAktual.VZSocPoistZtelPotravin = lVZPotravin
                End If

            End If
        End If

        ' The minimum is read by name in the same way as the maximum. Any base below it is raised,
        ' including a base of zero.
        Dim minimalnakcna As Decimal = CType(in_OdvodyDoSocPoistovne.GetMemberValue(DajStringFonduSP(in_FondSP) & "MinimalnyVZ"), Decimal)

        If lVZ < minimalnakcna Then lVZ = minimalnakcna

        'maximalnevymerovakcna   STROP
        maximalnevymerovakcna = maximalnevymerovakcna - ZnizMaxVZ

        ' After the ZnizMaxVZ reduction, the cap is kept non-negative so the Min and clamps below
        ' stay meaningful.
        If maximalnevymerovakcna < 0 Then maximalnevymerovakcna = 0

        ' Uses the calculation year, not the target year. From 2019 the exempt amount on the
        ' record is subtracted, and the result is held at zero.
        Dim lRok_int As Integer = Rok
        If lRok_int >= 2019 Then
            lVZ = lVZ - in_PamMzdyVypocetAktual.OslobodeneZP14Plat
            If lVZ < 0 Then lVZ = 0
        End If

        'Sportovci
        If jeSport AndAlso in_FondSP <> enumFondSP.Úrazové Then
            ' Sport relationships have their base limited by the sport maximum, prorated by
            ' insured days and reduced by the base already used for this period and fund.
            lVZ = PamSportovePoistenie.ObmedzZaklad(lVZ, in_OdvodyDoSocPoistovne.MaximalnyVZSportovec, lPocetDniNemocenskehoPoistenia, lPocetDniKalendarneMesiac, DajSportovyPouzityZaklad(in_PracPomer, in_FondSP, date_aktualne, in_Spatne))
        End If

        'Max VZ
        Dim maxVZ As Decimal = Math.Min(lVZ, maximalnevymerovakcna)
        ' -1 means the concurrency entry was not temporarily changed, so nothing needs to be
        ' restored later.
        Dim PocetDniNaOdvod_Original = -1

        'Zistim pomer VZ v subehu / mimo subehu
        Dim PomerVZSubeh As Decimal = 0
        Dim VZSubehNovy As Decimal
        Dim VZMimoSubehNovy As Decimal

        ' For the accident fund, a relationship listed with zero days on both sides is given its
        ' full-month day count as outside days for the duration of the split. The modified entry
        ' is written back, and the original is restored after the caps are applied.
        If in_FondSP = enumFondSP.Úrazové AndAlso
           SubehPracovnePomery.Count > 0 AndAlso SubehPracovnePomery.Keys.Contains(in_PracPomer.Oid.ToString) AndAlso
           SubehPracovnePomery(in_PracPomer.Oid.ToString).PocetDniSubehu = 0 AndAlso SubehPracovnePomery(in_PracPomer.Oid.ToString).pocetDniMimoSubeh = 0 Then

            'Zmenim si pocet dni na pocet dni na odvod
            Dim subeh = SubehPracovnePomery(in_PracPomer.Oid.ToString)
            PocetDniNaOdvod_Original = subeh.pocetDniMimoSubeh
            subeh.pocetDniMimoSubeh = lPocetDniNaOdvod
            SubehPracovnePomery(in_PracPomer.Oid.ToString) = subeh
        End If

        ' Splits the base by days. When the relationship has no outside days, the whole base is
        ' concurrent. Example: 900 over 30 days with 10 concurrent days gives 300 concurrent and
        ' 600 outside.
        If SubehPracovnePomery.ContainsKey(in_PracPomer.Oid.ToString) Then
            If SubehPracovnePomery(in_PracPomer.Oid.ToString).pocetDniMimoSubeh = 0 Then
                'obdobie subehu je zhodne s obdobim vymeriavania
                PomerVZSubeh = lVZ
            Else
                If lPocetDniKalendarneMesiac > 0 Then
                    PomerVZSubeh = lVZ / lPocetDniKalendarneMesiac * SubehPracovnePomery(in_PracPomer.Oid.ToString).PocetDniSubehu
                End If
            End If
        Else
            'nenasiel sa v subehoch
            If SubehPracovnePomery.Count > 0 Then
                ' A relationship not listed uses the "Spolu" totals, and the whole base is
                ' concurrent when every covered day is concurrent.
                If SubehPracovnePomery("Spolu").PocetDniSubehu > 0 AndAlso SubehPracovnePomery("Spolu").pocetDniMimoSubeh = 0 Then
                    PomerVZSubeh = lVZ
                Else
                    If lPocetDniKalendarneMesiac > 0 Then
                        PomerVZSubeh = lVZ / lPocetDniKalendarneMesiac * SubehPracovnePomery("Spolu").PocetDniSubehu
                    End If
                End If
            End If
        End If

        ' The outside share is the remainder, so the two shares add back to lVZ before any
        ' capping.
        Dim VZMimoSubeh As Decimal = lVZ - PomerVZSubeh

        VZSubehNovy = PomerVZSubeh
        VZMimoSubehNovy = VZMimoSubeh

        '------------------------------------
        Dim celkovyMaxZakladSubeh As Decimal = 0
        Dim celkovyMaxZakladMimoSubehu As Decimal = 0
        Dim celkovyMinZakladSubeh As Decimal = 0
        Dim celkovyMinZakladMimoSubehu As Decimal = 0

        ' Per-part caps and minimums are built only when concurrency totals exist. Otherwise the
        ' shares pass unchanged apart from the final cap.
        If SubehPracovnePomery.ContainsKey("Spolu") Then

            ' If all covered days are concurrent, the concurrent part gets the full cap. Otherwise
            ' it gets the truncated daily cap times the concurrent days. Example: 9000 over 30
            ' days with 10 days gives 3000.
            If SubehPracovnePomery("Spolu").PocetDniSubehu > 0 AndAlso SubehPracovnePomery("Spolu").pocetDniMimoSubeh = 0 Then
                celkovyMaxZakladSubeh = maximalnevymerovakcna
            Else
                'Inak sa pomerne podieli
                If lPocetDniKalendarneMesiac > 0 Then
                    celkovyMaxZakladSubeh = Math.Floor((Math.Floor(maximalnevymerovakcna / lPocetDniKalendarneMesiac * 100D) / 100D) * SubehPracovnePomery("Spolu").PocetDniSubehu * 100D) / 100D
                End If
            End If

            ' With no concurrent cap, the outside part gets the full cap. Otherwise it gets the
            ' daily share times the outside days, for example 20 days giving 6000.
            If celkovyMaxZakladSubeh = 0 Then
                celkovyMaxZakladMimoSubehu = maximalnevymerovakcna
            Else
                If lPocetDniKalendarneMesiac > 0 Then
                    celkovyMaxZakladMimoSubehu = Math.Floor((Math.Floor(maximalnevymerovakcna / lPocetDniKalendarneMesiac * 100D) / 100D) * SubehPracovnePomery("Spolu").pocetDniMimoSubeh * 100D) / 100D
                End If
            End If

            ' Minimums per part are derived the same way from the monthly minimum.
            If lPocetDniKalendarneMesiac > 0 Then
                celkovyMinZakladSubeh = Math.Floor((Math.Floor(minimalnakcna / lPocetDniKalendarneMesiac * 100D) / 100D) * SubehPracovnePomery("Spolu").PocetDniSubehu * 100D) / 100D
                celkovyMinZakladMimoSubehu = Math.Floor((Math.Floor(minimalnakcna / lPocetDniKalendarneMesiac * 100D) / 100D) * SubehPracovnePomery("Spolu").pocetDniMimoSubeh * 100D) / 100D
            End If

            ' The two shares are clamped to their part caps, and the overall base used in sport
            ' reporting is recomputed from them and truncated to cents.
            If PomerVZSubeh > celkovyMaxZakladSubeh Then PomerVZSubeh = celkovyMaxZakladSubeh
            If VZMimoSubeh > celkovyMaxZakladMimoSubehu Then VZMimoSubeh = celkovyMaxZakladMimoSubehu

            maxVZ = Math.Floor((PomerVZSubeh + VZMimoSubeh) * 100D) / 100D

            VZSubehNovy = PomerVZSubeh
            VZMimoSubehNovy = VZMimoSubeh

            '--- kratim v subehu
            in_SumMaxSubeh(in_FondSP) = in_SumMaxSubeh(in_FondSP) + VZSubehNovy
            ' Running sums cover every relationship processed so far for this fund. The excess
            ' over the concurrent cap is cut from this call's share. Example: a cap of 3000, an
            ' earlier total of 2500 and a share of 800 give a sum of 3300, so the share becomes
            ' 500.
            If in_SumMaxSubeh(in_FondSP) > celkovyMaxZakladSubeh Then
                VZSubehNovy = VZSubehNovy - (in_SumMaxSubeh(in_FondSP) - celkovyMaxZakladSubeh)
                If VZSubehNovy < 0 Then VZSubehNovy = 0
            End If

            ' A positive concurrent share that, with the recorded minimum, stays under the part
            ' minimum is raised to it. The minimum slot is overwritten, not added to.
            If VZSubehNovy + in_SumMinSubeh(in_FondSP) < celkovyMinZakladSubeh AndAlso VZSubehNovy > 0 Then
                VZSubehNovy = celkovyMinZakladSubeh
                in_SumMinSubeh(in_FondSP) = VZSubehNovy
            End If

            '-- kratim mimo subehu
            in_SumMaxMimoSubeh(in_FondSP) = in_SumMaxMimoSubeh(in_FondSP) + VZMimoSubehNovy
            ' This reduction applies only when the outside running sum exceeds its cap, the share
            ' is positive, and the person-level cap is below the running sum.
            If in_SumMaxMimoSubeh(in_FondSP) > celkovyMaxZakladMimoSubehu AndAlso VZMimoSubehNovy > 0 AndAlso zoVZnaNemocenske < in_SumMaxMimoSubeh(in_FondSP) Then
                VZMimoSubehNovy = VZMimoSubehNovy - (in_SumMaxMimoSubeh(in_FondSP) - VZMimoSubehNovy)
            End If

            'Ak je mensi ako minimalny zaklad
            If VZMimoSubehNovy + in_SumMinMimoSubeh(in_FondSP) < celkovyMinZakladMimoSubehu Then
                ' The outside share is raised to the part minimum, and the minimum slot is
                ' overwritten with it.
                VZMimoSubehNovy = celkovyMinZakladMimoSubehu
                in_SumMinMimoSubeh(in_FondSP) = VZMimoSubehNovy
            End If
        End If

        'vratim povodny pocet dni v subehu
        If PocetDniNaOdvod_Original > -1 Then
            ' Restores the day count changed for the accident fund, so later calls see the
            ' original entry.
            Dim subeh = SubehPracovnePomery(in_PracPomer.Oid.ToString)
            subeh.pocetDniMimoSubeh = PocetDniNaOdvod_Original
            SubehPracovnePomery(in_PracPomer.Oid.ToString) = subeh
        End If

        'Idem vypocitat ten odvod
        Dim Odvod_zamestnanec As Decimal = 0
        Dim Odvod_zamestnanec_oposubehu As Decimal = 0
        Dim ZObPolicajt As Decimal = 0
        Dim ZObPolicajtMimoSubeh As Decimal = 0
        Dim odvod_osp As Decimal = 0
        Dim odvod_osp_oposubehu As Decimal = 0

        ' Employer bases use the unreduced shares and employee bases use the shares reduced by the
        ' running sums. Both are bounded by the cap here, except in the accident fund.
        If PomerVZSubeh > maximalnevymerovakcna AndAlso Not in_FondSP = enumFondSP.Úrazové Then PomerVZSubeh = maximalnevymerovakcna
        If VZMimoSubeh > maximalnevymerovakcna AndAlso Not in_FondSP = enumFondSP.Úrazové Then VZMimoSubeh = maximalnevymerovakcna
        If VZSubehNovy > maximalnevymerovakcna AndAlso Not in_FondSP = enumFondSP.Úrazové Then VZSubehNovy = maximalnevymerovakcna
        If VZMimoSubehNovy > maximalnevymerovakcna AndAlso Not in_FondSP = enumFondSP.Úrazové Then VZMimoSubehNovy = maximalnevymerovakcna

        'odvod zamestnanec
        Dim sOdvodZamestnanec As String = DajStringFonduSP(in_FondSP)
        ' Back-dated period as yyyymm. For current runs in_Spatne holds its default value, so the
        ' tests below also require in_Spatne to be set.
        Dim iObdobie As Integer = CInt(in_Spatne.Year.ToString & in_Spatne.Month.ToString.PadLeft(2, "0"c))

        ' Back-dated financial-support contributions are calculated only for periods from 202202
        ' on.
        If in_FondSP = enumFondSP.FinPodpora AndAlso iObdobie < 202202 AndAlso in_Spatne <> Nothing Then
            Exit Sub
        End If

        ' Back-dated unemployment contributions are skipped when the class-level range string has
        ' '0' at index 3.
        If in_FondSP = enumFondSP.VNezamestnanosti AndAlso rozsahSP(3) = "0"c AndAlso in_Spatne <> Nothing Then Exit Sub

        Dim VZ_Posun As Decimal = lVZPotravin
        ' With no assessable base, the food-industry shift is cleared so that no shifted
        ' contribution or base is written.
        If (PomerVZSubeh + VZMimoSubeh) = 0 Then
            VZ_Posun = 0D
            lVZPotravin = 0D
        End If

        Dim odvod_zamestnavatel_posunNP As Decimal = 0
        Dim odvod_zamestnavatel_posunSP As Decimal = 0
        Dim odvod_zamestnavatel_posunIP As Decimal = 0
        Dim odvod_zamestnavatel_posunPVN As Decimal = 0
        Dim odvod_zamestnavatel_posunPFP As Decimal = 0
        Dim odvod_zamestnavatel_posunRFS As Decimal = 0

        ' Insured financial support uses a fixed rate of 0.5. Rates here are percentages, because
        ' products are divided by 100 when rounded. Example: a base of 1000 gives 500, then 5.00.
        If (in_FondSP = enumFondSP.FinPodpora OrElse in_FondSP = enumFondSP.VNezamestnanosti) AndAlso (in_PracPomer.PoistenecPFP AndAlso iObdobie > 202202) AndAlso in_Spatne <> Nothing Then
            odvod_osp = PomerVZSubeh * 0.5D

            odvod_osp_oposubehu = VZMimoSubeh * 0.5D

            If lVZPotravin > 0 AndAlso in_FondSP = enumFondSP.FinPodpora Then
                ' The shifted employer amount is truncated to cents. Example: 1234.56 × 0.5 =
                ' 617.28, which gives 617 and then 6.17. It is added to the record and kept for
                ' the attachment.
                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatelPot += Math.Floor(lVZPotravin * 0.5D) / 100D
                odvod_zamestnavatel_posunPFP = Math.Floor(lVZPotravin * 0.5D) / 100D
            ElseIf in_FondSP = enumFondSP.VNezamestnanosti Then
                in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot += Math.Floor(lVZPotravin * 0.5D) / 100D
                odvod_zamestnavatel_posunPVN = Math.Floor(lVZPotravin * 0.5D) / 100D
            End If

        ElseIf (in_FondSP = enumFondSP.FinPodpora OrElse in_FondSP = enumFondSP.VNezamestnanosti) AndAlso (in_PracPomer.PoistenecPFP AndAlso in_Spatne = Nothing) Then
            ' Same handling for the current period, which is identified by in_Spatne being unset.
            odvod_osp = PomerVZSubeh * 0.5D

            odvod_osp_oposubehu = VZMimoSubeh * 0.5D

            If lVZPotravin > 0 AndAlso in_FondSP = enumFondSP.FinPodpora Then
                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatelPot += Math.Floor(lVZPotravin * 0.5D) / 100D
                odvod_zamestnavatel_posunPFP = Math.Floor(lVZPotravin * 0.5D) / 100D
            ElseIf in_FondSP = enumFondSP.VNezamestnanosti Then
                in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot += Math.Floor(lVZPotravin * 0.5D) / 100D
                odvod_zamestnavatel_posunPVN = Math.Floor(lVZPotravin * 0.5D) / 100D
            End If

        Else
            ' The general employer rate is looked up by name, for example the fund prefix plus
            ' "OdvodZamestnavatel". Reduced-contribution health states use the "Znizeny" variant,
            ' but the food-industry shift below uses the standard rate.
            Dim prevzamestnavatel As Decimal = CType(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnavatel"), Decimal)

            Select Case in_ZdravStav
                Case enumZdravotnyStav.ZS_Zdravotné_znížený_odvod, enumZdravotnyStav.ID_Zdravotné_znížený_odvod, enumZdravotnyStav.RD_Zdravotné_znížený_odvod, enumZdravotnyStav.CID_Zdravotné_znížený_odvod, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                    odvod_osp = PomerVZSubeh * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnavatelZnizeny"))
                    odvod_osp_oposubehu = VZMimoSubeh * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnavatelZnizeny"))

                Case Else
                    odvod_osp = PomerVZSubeh * prevzamestnavatel
                    odvod_osp_oposubehu = VZMimoSubeh * prevzamestnavatel

            End Select

            If lVZPotravin > 0 Then
                Select Case in_FondSP
                    Case enumFondSP.Nemocenské
                        in_PamMzdyVypocetAktual.NpOdvodZamestnavatelPot += Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                        odvod_zamestnavatel_posunNP = Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                    Case enumFondSP.Starobné
                        in_PamMzdyVypocetAktual.SpOdvodZamestnavatelPot += Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                        odvod_zamestnavatel_posunSP = Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                    Case enumFondSP.Invalidné
                        in_PamMzdyVypocetAktual.IpOdvodZamestnavatelPot += Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                        odvod_zamestnavatel_posunIP = Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                    Case enumFondSP.VNezamestnanosti
                        in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot += Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                        odvod_zamestnavatel_posunPVN = Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                    Case enumFondSP.RezervnýFond
                        in_PamMzdyVypocetAktual.RfsOdvodZamestnavatelPot += Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                        odvod_zamestnavatel_posunRFS = Math.Floor(lVZPotravin * prevzamestnavatel) / 100D
                End Select
            End If
        End If


        'zamestnanecky odvod
        Select Case in_ZdravStav
            Case enumZdravotnyStav.ZS_Zdravotné_znížený_odvod, enumZdravotnyStav.ID_Zdravotné_znížený_odvod, enumZdravotnyStav.RD_Zdravotné_znížený_odvod, enumZdravotnyStav.CID_Zdravotné_znížený_odvod, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                ' Accident, guarantee and reserve funds have no employee share, so it stays zero
                ' for them. Municipal police officers pay an extra percentage in the old-age fund.
                If sOdvodZamestnanec <> "Up" And sOdvodZamestnanec <> "Gp" And sOdvodZamestnanec <> "Rfs" Then
                    Odvod_zamestnanec = VZSubehNovy * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnanecZnizeny"))
                    Odvod_zamestnanec_oposubehu = VZMimoSubehNovy * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnanecZnizeny"))
                End If

                If in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné Then
                    ZObPolicajt = VZSubehNovy * PercentoOdvoduObecPolicajt
                    ZObPolicajtMimoSubeh = VZMimoSubehNovy * PercentoOdvoduObecPolicajt
                End If

            Case Else
                If sOdvodZamestnanec <> "Up" And sOdvodZamestnanec <> "Gp" And sOdvodZamestnanec <> "Rfs" Then
                    Odvod_zamestnanec = VZSubehNovy * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnanec"))
                    Odvod_zamestnanec_oposubehu = VZMimoSubehNovy * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & "OdvodZamestnanec"))
                End If

                If in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné Then
                    ZObPolicajt = VZSubehNovy * PercentoOdvoduObecPolicajt
                    ZObPolicajtMimoSubeh = VZMimoSubehNovy * PercentoOdvoduObecPolicajt
                End If
        End Select

        'Zaokruhlovanie
        odvod_osp = odvod_osp + odvod_osp_oposubehu
        ' The parts are summed before rounding, so the result is truncated only once. Example: a
        ' base of 1000 at a rate of 4 gives 4000, then 40.00.
        odvod_osp = Math.Floor(odvod_osp) / 100D
        Odvod_zamestnanec = Odvod_zamestnanec + Odvod_zamestnanec_oposubehu
        Odvod_zamestnanec = Math.Floor(Odvod_zamestnanec) / 100D

        odvod_osp = Math.Floor(odvod_osp * 100D) / 100D
        Odvod_zamestnanec = Math.Floor(Odvod_zamestnanec * 100D) / 100D
        ' Only the employee amount is held at zero here.
        If Odvod_zamestnanec < 0 Then Odvod_zamestnanec = 0

        ' Financial support has no employee side, so its employee contribution and employee bases
        ' are zeroed before the results are written.
        If in_FondSP = enumFondSP.FinPodpora Then
            Odvod_zamestnanec = 0
            VZSubehNovy = 0
            VZMimoSubehNovy = 0
        End If

        ' The police surcharge is summed, converted and truncated to cents in the same way, then
        ' held at zero.
        If in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné Then
            ZObPolicajt = ZObPolicajt + ZObPolicajtMimoSubeh
            ZObPolicajt = Math.Floor(ZObPolicajt) / 100D
            'na 2 des.miesta
            ZObPolicajt = Math.Floor(ZObPolicajt * 100D) / 100D
            If ZObPolicajt < 0 Then ZObPolicajt = 0
        End If

        Dim VykazSocialnaPoistovnaNepravidelny As tVykazSocialnaPoistovnaNepravidelny = Nothing
        Dim VykazSocialnaPoistovnaNepravidelnyPrilohaS As tVykazSocPoistPrilNepravidelny = Nothing

        If in_Spatne <> Nothing Then
            ' The attachment is identified by relationship, reporting period (PushRok, PushMesiac)
            ' and back month. An existing attachment is updated in place.
            VykazSocialnaPoistovnaNepravidelnyPrilohaS = CType(EditUOW.FindObject(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? And Mesiac=? And RokSpatne=? And MesiacSpatne=?", in_PracPomer.Oid, PushRok, PushMesiac, in_Spatne.Year, in_Spatne.Month)), tVykazSocPoistPrilNepravidelny)

            If IsNothing(VykazSocialnaPoistovnaNepravidelnyPrilohaS) Then
                'nemam existujucu prilohu, tak najdem vykaz, do ktoreho sa zapocita odvod zo spatneho prepoctu
                VykazSocialnaPoistovnaNepravidelny = CType(EditUOW.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "SocPoistovna", "Oid", "Rok", "Mesiac"), in_PracPomer.Zamestnanec.SocPoistovna.Oid, PushRok, PushMesiac)), tVykazSocialnaPoistovnaNepravidelny)

                ' If the insurer has no irregular-income report for the reporting period, one is
                ' computed and then looked up again. If it still cannot be found, the attachment
                ' is created without a report link.
                If VykazSocialnaPoistovnaNepravidelny Is Nothing Then
                    'Neexistuje pre danu poistovnu, vypocitam preto novy vykaz
                    Dim vypoctyVykazu As New VypocetVykazuSP(EditUOW)

                    vypoctyVykazu.VypocetVykazZamestnavatelNepravidelny(in_PracPomer.Zamestnanec.SocPoistovna)

                    'Najdem naposledy vypocitany vykaz
                    VykazSocialnaPoistovnaNepravidelny = CType(EditUOW.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "SocPoistovna", "Oid", "Rok", "Mesiac"), in_PracPomer.Zamestnanec.SocPoistovna.Oid, PushRok, PushMesiac)), tVykazSocialnaPoistovnaNepravidelny)
                End If

                VykazSocialnaPoistovnaNepravidelnyPrilohaS = New tVykazSocPoistPrilNepravidelny(EditUOW)
                If Not VykazSocialnaPoistovnaNepravidelny Is Nothing Then VykazSocialnaPoistovnaNepravidelnyPrilohaS.Vykaz = VykazSocialnaPoistovnaNepravidelny

                VykazSocialnaPoistovnaNepravidelnyPrilohaS.iRok = PushRok
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.iMesiac = PushMesiac

                VykazSocialnaPoistovnaNepravidelnyPrilohaS.RokSpatne = in_Spatne.Year
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.MesiacSpatne = in_Spatne.Month


                ' The relationship and employee are looked up again through EditUOW, so the
                ' attachment references objects from the same unit of work.
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.PracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", in_PracPomer.Oid))
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.Zamestnanec = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("Oid=?", in_PracPomer.Zamestnanec.Oid))
                '================= pri uzivatel. spatnom prepocte sa toto zada uzivatelom ================================
                If ZoznamMesiacovPreRozratanieVZ.Count > 0 Then
                    ' Calendar days come from the user-entered month list, keyed by the back month
                    ' in yyyymm form, under the "KALDNI" entry.
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.KalenarneDni = ZoznamMesiacovPreRozratanieVZ(CInt(VykazSocialnaPoistovnaNepravidelnyPrilohaS.RokSpatne.ToString & VykazSocialnaPoistovnaNepravidelnyPrilohaS.MesiacSpatne.ToString.PadLeft(2, "0"c)))("KALDNI")
                End If
            End If

            ' Only the shifted food-industry amount of the current fund is written, so other
            ' funds' values on an existing attachment are kept.
            If in_FondSP = enumFondSP.Nemocenské Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.NPZamestnavatelPot = odvod_zamestnavatel_posunNP
            End If

            If in_FondSP = enumFondSP.Starobné Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.SPZamestnavatelPot = odvod_zamestnavatel_posunSP
            End If

            If in_FondSP = enumFondSP.Invalidné Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.IPZamestnavatelPot = odvod_zamestnavatel_posunIP
            End If

            If in_FondSP = enumFondSP.VNezamestnanosti Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.PvNZamestnavatelPot = odvod_zamestnavatel_posunPVN
            End If

            If in_FondSP = enumFondSP.FinPodpora Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.PfpZamestnavatelPot = odvod_zamestnavatel_posunPFP
            End If

            If in_FondSP = enumFondSP.RezervnýFond Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.RFSZamestnavatelPot = odvod_zamestnavatel_posunRFS
            End If

            VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZSocPoistZtelPotravin = VZ_Posun

            ' The applied deductible is stored only when positive, so a previous value is not
            ' overwritten with zero.
            If odpocitatelnapolozka > 0 Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.UplatneneOOP = odpocitatelnapolozka
            End If

            ' Worked hours are reported only when the target month had insured sickness days.
            If lPocetDniNemocenskehoPoistenia > 0 Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.OdpracovaneHodiny = DajOdpracovaneHodinyPreSP(in_PracPomer, in_PamMzdyVypocetAktual, in_Spatne)
            Else
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.OdpracovaneHodiny = 0
            End If

            VykazSocialnaPoistovnaNepravidelnyPrilohaS.RozsahSPstr = in_PamMzdyVypocetAktual.RozsahSP
            VykazSocialnaPoistovnaNepravidelnyPrilohaS.VynimkaVZ = in_PamMzdyVypocetAktual.VynimkaVZ.ToString

            ' Marks a recalculation after the relationship ended before the end of the reporting
            ' month. It is also marked when parental leave covers all planned hours.
            If in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> Date.MinValue AndAlso in_PracPomer.Koniec < New Date(PushRok, PushMesiac, 1).AddMonths(1) Then
                VykazSocialnaPoistovnaNepravidelnyPrilohaS.PoSkonceni = 1 'prepocet po skonceni
            Else
                If VykazSocialnaPoistovnaNepravidelnyPrilohaS.PoSkonceni = 0 AndAlso Nepritomnost_RodicovskaDovolenka = PlanovanyFondHodiny AndAlso Nepritomnost_RodicovskaDovolenka > 0 Then
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.PoSkonceni = 1
                End If
            End If
        End If

        '====================== a nakoniec naplnim polia VZ a odvody ===================================

        Dim RozsirenyRok As Integer = CInt(in_Spatne.Year.ToString & in_Spatne.Month.ToString.PadLeft(2, "0"c))

        ' Writing results: a back-dated run sets the attachment fields and adds to the record. A
        ' current run adds to the record only when the irregular-income mode is above -1. Employer
        ' fields take the unreduced shares, and employee fields take the reduced ones.
        Select Case in_FondSP
            Case enumFondSP.Nemocenské
                ' Nepravidelne prijmy a spatne obdobie
                If in_Spatne <> Nothing Then
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZNPZamestnanec = VZMimoSubehNovy + VZSubehNovy
                    in_PamMzdyVypocetAktual.VymeriavaciZakladNPZamestnanec += (VZMimoSubehNovy + VZSubehNovy)
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZNPZamestnavatel = VZMimoSubeh + PomerVZSubeh
                    in_PamMzdyVypocetAktual.VymerZakladNPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                    'Odvody
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.NPZamestnanec = Odvod_zamestnanec
                    in_PamMzdyVypocetAktual.NpOdvodZamestnanec += Odvod_zamestnanec

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.NPZamestnavatel = odvod_osp
                    in_PamMzdyVypocetAktual.NpOdvodZamestnavatel += odvod_osp
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        ' Automaticky prepocet
                        in_PamMzdyVypocetAktual.NpOdvodZamestnavatel += odvod_osp
                        in_PamMzdyVypocetAktual.NpOdvodZamestnanec += Odvod_zamestnanec

                        ' Vymeriavaci zaklad
                        in_PamMzdyVypocetAktual.VymerZakladNPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                        in_PamMzdyVypocetAktual.VymeriavaciZakladNPZamestnanec += (VZMimoSubehNovy + VZSubehNovy)
                    End If
                End If
            Case enumFondSP.Starobné
                ' Nepravidelne prijmy a spatne obdobie
                If in_Spatne <> Nothing Then
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZSPZamestnanec = VZMimoSubehNovy + VZSubehNovy
                    in_PamMzdyVypocetAktual.VymeriavaciZakladSPZamestnanec += (VZMimoSubehNovy + VZSubehNovy)

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZSPZamestnavatel = VZMimoSubeh + PomerVZSubeh
                    in_PamMzdyVypocetAktual.VymerZakladSPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                    'Odvody
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.SPZamestnanec = Odvod_zamestnanec
                    in_PamMzdyVypocetAktual.SpOdvodZamestnanec += Odvod_zamestnanec

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.SPZamestnavatel = odvod_osp
                    in_PamMzdyVypocetAktual.SpOdvodZamestnavatel += odvod_osp

                    ' For municipal police, the employee base and the surcharge are also reported
                    ' on the separate fields.
                    If in_PracPomer.Parametre.ObecPolicajt Then
                        VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZOspZamestnanec = VZMimoSubehNovy + VZSubehNovy
                        in_PamMzdyVypocetAktual.VZOspZamestnanec += (VZMimoSubehNovy + VZSubehNovy)
                        VykazSocialnaPoistovnaNepravidelnyPrilohaS.OSPZamestnanec = ZObPolicajt
                        in_PamMzdyVypocetAktual.OspOdvodZamestnanec += ZObPolicajt
                    End If
                Else
                    ' Automaticky prepocet
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        ' Odvody
                        in_PamMzdyVypocetAktual.SpOdvodZamestnavatel += odvod_osp
                        in_PamMzdyVypocetAktual.SpOdvodZamestnanec += Odvod_zamestnanec

                        ' Vymeriavaci zaklad
                        in_PamMzdyVypocetAktual.VymerZakladSPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                        in_PamMzdyVypocetAktual.VymeriavaciZakladSPZamestnanec += (VZMimoSubehNovy + VZSubehNovy)

                        If in_PracPomer.Parametre.ObecPolicajt Then
                            in_PamMzdyVypocetAktual.OspOdvodZamestnanec += ZObPolicajt
                            in_PamMzdyVypocetAktual.VZOspZamestnanec += (VZMimoSubehNovy + VZSubehNovy)
                        End If
                    End If
                End If
            Case enumFondSP.Invalidné
                ' Nepravidelne prijmy a spatne obdobie
                If in_Spatne <> Nothing Then
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZIPZamestnanec = VZMimoSubehNovy + VZSubehNovy
                    in_PamMzdyVypocetAktual.VymeriavaciZakladIPZamestnanec += (VZMimoSubehNovy + VZSubehNovy)

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZIPZamestnavatel = VZMimoSubeh + PomerVZSubeh
                    in_PamMzdyVypocetAktual.VymerZakladIPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                    'Odvody
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.IPZamestnanec = Odvod_zamestnanec
                    in_PamMzdyVypocetAktual.IpOdvodZamestnanec += Odvod_zamestnanec

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.IPZamestnavatel = odvod_osp
                    in_PamMzdyVypocetAktual.IpOdvodZamestnavatel += odvod_osp
                Else
                    ' Automaticky prepocet
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        ' Odvody
                        in_PamMzdyVypocetAktual.IpOdvodZamestnavatel += odvod_osp
                        in_PamMzdyVypocetAktual.IpOdvodZamestnanec += Odvod_zamestnanec

                        ' Vymeriavaci zaklad
                        in_PamMzdyVypocetAktual.VymerZakladIPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                        in_PamMzdyVypocetAktual.VymeriavaciZakladIPZamestnanec += (VZMimoSubehNovy + VZSubehNovy)
                    End If
                End If
            ' Unemployment and financial support share this case. With financial-support
            ' insurance, either from the argument or from lPovodny_in_PoistenieFP, the amounts go
            ' to the PFP fields. The empty If branch writes nothing when funds are fixed without
            ' PfPodpory.
            Case enumFondSP.VNezamestnanosti, enumFondSP.FinPodpora
                If in_PoistenieFP OrElse lPovodny_in_PoistenieFP Then
                    If ParamPracovnyPomer.FondyPevneNastavenie And Not ParamPracovnyPomer.PfPodpory Then
                    Else
                        ' Nepravidelne prijmy a spatne obdobie
                        If in_Spatne <> Nothing Then
                            ' Back-dated PFP amounts are written only for back periods after
                            ' 202202.
                            If RozsirenyRok > 202202 Then
                                VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZPfpZamestnavatel = VZMimoSubeh + PomerVZSubeh
                                in_PamMzdyVypocetAktual.VymerZakladPFPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                                VykazSocialnaPoistovnaNepravidelnyPrilohaS.PfpZamestnavatel = odvod_osp
                                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatel += odvod_osp
                            End If
                        Else
                            If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                                ' Automaticky prepocet
                                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatel += odvod_osp

                                ' Vymeriavaci zaklad
                                in_PamMzdyVypocetAktual.VymerZakladPFPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                            End If
                        End If
                    End If
                Else
                    ' Nepravidelne prijmy a spatne obdobie
                    If in_Spatne <> Nothing Then
                        VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZPvNZamestnanec = VZMimoSubehNovy + VZSubehNovy
                        in_PamMzdyVypocetAktual.VymeriavaciZakladPvnZamestnanec += (VZMimoSubehNovy + VZSubehNovy)

                        VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZPvNZamestnavatel = VZMimoSubeh + PomerVZSubeh
                        in_PamMzdyVypocetAktual.VymerZakladPvNZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                        'Odvody
                        VykazSocialnaPoistovnaNepravidelnyPrilohaS.PvNZamestnanec = Odvod_zamestnanec
                        in_PamMzdyVypocetAktual.PvnOdvodZamestnanec += Odvod_zamestnanec

                        VykazSocialnaPoistovnaNepravidelnyPrilohaS.PvNZamestnavatel = odvod_osp
                        in_PamMzdyVypocetAktual.PvnOdvodZamestnavatel += odvod_osp
                    Else
                        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                            ' Automaticky prepocet
                            in_PamMzdyVypocetAktual.PvnOdvodZamestnavatel += odvod_osp
                            in_PamMzdyVypocetAktual.PvnOdvodZamestnanec += Odvod_zamestnanec

                            ' Vymeriavaci zaklad
                            in_PamMzdyVypocetAktual.VymerZakladPvNZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                            in_PamMzdyVypocetAktual.VymeriavaciZakladPvnZamestnanec += (VZMimoSubehNovy + VZSubehNovy)
                        End If
                    End If
                End If
            ' The accident, guarantee and reserve funds record only employer bases and
            ' contributions.
            Case enumFondSP.Úrazové
                ' Nepravidelne prijmy a spatne obdobie
                If in_Spatne <> Nothing Then
                    ' Vymeriavaci zaklad a odvody
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZUPZamestnavatel = VZMimoSubeh + PomerVZSubeh
                    in_PamMzdyVypocetAktual.VymerZakladUPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.UPZamestnavatel = odvod_osp
                    in_PamMzdyVypocetAktual.UpOdvodZamestnavatel += odvod_osp
                Else
                    ' Automaticky prepocet
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        ' Odvody
                        in_PamMzdyVypocetAktual.UpOdvodZamestnavatel += odvod_osp

                        ' Vymeriavaci zaklad
                        in_PamMzdyVypocetAktual.VymerZakladUPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                    End If
                End If
            Case enumFondSP.Garančné
                ' Nepravidelne prijmy a spatne obdobie
                If in_Spatne <> Nothing Then
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZGPZamestnavatel = VZMimoSubeh + PomerVZSubeh
                    in_PamMzdyVypocetAktual.VymerZakladGPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.GPZamestnavatel = odvod_osp
                    in_PamMzdyVypocetAktual.GpOdvodZamestnavatel += odvod_osp
                Else
                    ' Automaticky prepocet
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        ' Odvody
                        in_PamMzdyVypocetAktual.GpOdvodZamestnavatel += odvod_osp

                        ' Vymeriavaci zaklad
                        in_PamMzdyVypocetAktual.VymerZakladGPZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                    End If
                End If
            Case enumFondSP.RezervnýFond
                ' Nepravidelne prijmy a spatne obdobie
                If in_Spatne <> Nothing Then
                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.VZRFSZamestnavatel = VZMimoSubeh + PomerVZSubeh
                    in_PamMzdyVypocetAktual.VymerZakladRFSZamestnavatel += (VZMimoSubeh + PomerVZSubeh)

                    VykazSocialnaPoistovnaNepravidelnyPrilohaS.RFSZamestnavatel = odvod_osp
                    in_PamMzdyVypocetAktual.RfsOdvodZamestnavatel += odvod_osp
                Else
                    ' Automaticky prepocet
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        ' Odvody
                        in_PamMzdyVypocetAktual.RfsOdvodZamestnavatel += odvod_osp

                        ' Vymeriavaci zaklad
                        in_PamMzdyVypocetAktual.VymerZakladRFSZamestnavatel += (VZMimoSubeh + PomerVZSubeh)
                    End If
                End If
        End Select

        'Sportovci - pouzite zaklady
        If jeSport AndAlso in_FondSP <> enumFondSP.Úrazové AndAlso
           (in_Spatne <> Nothing OrElse in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1) Then
            ' Used sport bases are accumulated per relationship, period and fund. TryGetValue
            ' leaves 0 for a new key, so repeated calls add up, and DajSportovyPouzityZaklad reads
            ' these totals on later calls.
            Dim klucIndex = Tuple.Create(in_PracPomer.Oid, date_aktualne, in_FondSP)
            Dim povodnePoistne As Decimal = 0
            SportovePouziteZakladySP.TryGetValue(klucIndex, povodnePoistne)
            SportovePouziteZakladySP(klucIndex) = povodnePoistne + PomerVZSubeh + VZMimoSubeh
        End If

        ' From 2027, for SK and the funds whose integer value is at most 3, an entry is recorded
        ' for each call that wrote results, unless the income is dividends. It holds the bases and
        ' contributions for later sport adjustment and links the attachment.
        If lRok >= 2027 AndAlso in_OdvodyDoSocPoistovne.OdvodPreStat.Skratka2 = "SK" AndAlso CInt(in_FondSP) <= 3 AndAlso Not in_Dividendy AndAlso
            (in_Spatne <> Nothing OrElse in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1) Then
            Dim vyloucene As Boolean = False
            Select Case in_ZdravStav
                Case enumZdravotnyStav.ZS_Zdravotné_znížený_odvod, enumZdravotnyStav.ID_Zdravotné_znížený_odvod, enumZdravotnyStav.RD_Zdravotné_znížený_odvod, enumZdravotnyStav.CID_Zdravotné_znížený_odvod, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                    vyloucene = True
            End Select

            ' The employee rate follows the same reduced-or-standard choice by health state as the
            ' employee contribution.
            Dim vypovec As String = If(vyloucene, "OdvodZamestnanecZnizeny", "OdvodZamestnanec")
            Dim percentoZamestnanec As Decimal = CDec(in_OdvodyDoSocPoistovne.GetMemberValue(sOdvodZamestnanec & vypovec))
            SportoveZakladySP.Add(New PamSportovyZakladSP With {
                                 .PracovnyPomer = in_PracPomer.Oid,
                                 .Obdobie = date_aktualne,
                                 .Fond = in_FondSP,
                                 .PoistenieOd = in_PracPomer.Zaciatok,
                                 .JeSportovyPomer = jeSport,
                                 .ZakladPredSubehom = maxVZ,
                                 .MaximalnyVZOsoby = zoVZnaNemocenske,
                                 .PovodnyZaklad = VZMimoSubehNovy + VZSubehNovy,
                                 .PovodnePoistne = Odvod_zamestnanec,
                                 .PovodneOSP = ZObPolicajt,
                                 .PercentoZamestnanec = percentoZamestnanec,
                                 .PercentoOSP = If(in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné, PercentoOdvoduObecPolicajt, 0D),
                                 .SpatnyPrepocet = Not ((Rok = PushRok) AndAlso (Mesiac = PushMesiac)),
                                 .Priloha = VykazSocialnaPoistovnaNepravidelnyPrilohaS
                                 })
        End If

        ' Only the back-dated attachment is saved here. Changes to the calculation record are left
        ' to the unit of work.
        If in_Spatne <> Nothing Then VykazSocialnaPoistovnaNepravidelnyPrilohaS.Save()
    End Sub

#End Region

End Class
