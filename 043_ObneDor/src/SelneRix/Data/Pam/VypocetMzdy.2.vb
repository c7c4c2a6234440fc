' Computes the assessment base and the employer and employee contributions for one social
' insurance fund, one employment and one month. It then adds them to the payroll calculation
' record and, when a back period is given, to an attachment of the report for irregular income.
' VypocitajOdvodSub works as a pipeline: it picks the target month, subtracts student deductions,
' leaves early for cases that owe nothing, prorates by days, caps and floors the base, and splits
' it between concurrent and non-concurrent employment days. It then applies rates, truncates to
' cents and records the results by fund. It reads shared class state such as Rok, Mesiac, PushRok,
' PushMesiac, SubehPracovnePomery and the absence-hour fields, and it temporarily changes an entry
' of SubehPracovnePomery. It adds into the four arrays the caller passes, so totals build up when
' the caller reuses those arrays.
Imports DevExpress.Data.Filtering

Namespace SelneRix.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' lVZ arrives as the raw base for the fund and is reduced, prorated and clamped in place.
    ''' in_PamMzdyVypocetAktual collects the results for the caller. The four arrays are indexed by
    ''' the integer value of in_FondSP. Because arrays are reference types, the additions made here
    ''' are visible to the caller even though the arrays are passed ByVal. in_Spatne left at Nothing
    ''' means the current period; a date means a back period that also writes the attachment.
    ''' </summary>
    Private Sub VypocitajOdvodSub(ByVal in_PoistenieFP As Boolean, ByVal lVZ As Decimal, ByVal in_FondSP As enumFondSP, ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_ZdravStav As enumZdravotnyStav,
                                  ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody, ByVal in_SumMaxSubeh() As Decimal, ByVal in_SumMaxMimoSubeh() As Decimal,
                                  ByVal in_SumMinSubeh() As Decimal, ByVal in_SumMinMimoSubeh() As Decimal,
                                  Optional ByVal in_Spatne As Date = Nothing, Optional ByVal in_Dividendy As Boolean = False, Optional ByVal in_PocetDni As Integer = 0)
        ' These hold the employer contribution on the food-industry base, one per fund, for this
        ' call only. They are copied into the matching attachment field near the end, and only the
        ' one for in_FondSP can become non-zero.
        Dim odvodPotNP As Decimal = 0
        Dim odvodPotSP As Decimal = 0
        Dim odvodPotIP As Decimal = 0
        Dim odvodPotPvN As Decimal = 0
        Dim odvodPotPfp As Decimal = 0
        Dim odvodPotRFS As Decimal = 0

        ' Insured days for the month, used both to decide whether to prorate and to scale the
        ' maximum base. Zero means no days, which triggers several early exits below.
        Dim RedukcibillityDays As Integer
        Dim uplatnenieOOP As Decimal
        Dim VzCast As Decimal
        Dim __pp_par As tPamPracovnyPomerParametre
        Dim __km_par As tPamKmenParametre
        Dim lMaxVZ As Decimal
        Dim lMinVZ As Decimal
        Dim lVZ_MaxVZ As Decimal
        Dim pocDnKalFond As Integer
        Dim __key As Integer
        Dim VZ_Potraviny As Decimal
        Dim lVZSocPoistZtelPotravin As Decimal

        ' Days the employment counts in the month (from in_PocetDni) and calendar days of the
        ' target month. Their ratio prorates the base and the caps.
        Dim __pocet_dni_pp As Integer
        Dim __pocet_dni_mp As Integer

        ' These are the employment's current parameters, which are distinct from the
        ' month-specific record __pp_par read below. The student checks use these current
        ' parameters.
        Dim _PP_Parametre = in_PracPomer.Parametre

        __pocet_dni_pp = in_PocetDni
        __pocet_dni_mp = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)

        ' Starts from the current record; it is replaced by a database sum when a different back
        ' period is computed.
        RedukcibillityDays = System.Convert.ToInt32(in_PamMzdyVypocetAktual.PocetDniNemocenskehoPoistenia)

        uplatnenieOOP = 0

        ' v pripade FinPodpora toto na vstupe este nemuzme vediet,
        ' takze tu nastavime podla in_PoistenieFP (co sa vola do metody)
        If in_PoistenieFP Then in_FondSP = enumFondSP.FinPodpora

        ' The target month defaults to the class period Rok/Mesiac. Every period-dependent lookup
        ' below uses VypRok/VypMesiac, but notices and the 202301 checks use Rok/Mesiac.
        Dim VypRok = Rok
        Dim VypMesiac = Mesiac

        ' A Date parameter left as Nothing equals 1.1.0001, so the first test detects a supplied
        ' back period. A back period equal to the first day of the current month is treated as the
        ' current month.
        If in_Spatne <> Nothing AndAlso in_Spatne <> New DateTime(Rok, Mesiac, 1) Then
            VypRok = in_Spatne.Year
            VypMesiac = in_Spatne.Month
            __pocet_dni_mp = DajPocetKalendarnychDniVMesiaci(VypMesiac, VypRok)

            ' For the back period, insured days are the sum of PocetDniNemocenskehoPoistenia over
            ' all stored calculation rows of this employment in that month, not the value on the
            ' current record.
            RedukcibillityDays = CInt(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "PocetDniNemocenskehoPoistenia")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Rok", "Mesiac"), in_PracPomer.Oid, VypRok, VypMesiac)))
            If RedukcibillityDays = 0 AndAlso in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem = 3 Then  ' doba mimo zamestnania
                'Pri nepravidelnom prijme ak je doba mimo zamestnania, povazujeme mesiac za plny - bez redukcie
                RedukcibillityDays = __pocet_dni_mp
            End If
        End If

        ' Last day of the target month. For example, 2/2024 gives 1.3.2024 minus one day, which is
        ' 29.2.2024.
        Dim poslmesiac As New DateTime(VypRok, VypMesiac, 1)
        poslmesiac = poslmesiac.AddMonths(1)
        Dim posllend = poslmesiac.AddDays(-1)
        ' Builds a date from the year of the birth date shifted by
        ' PamCas_AbsenciaBezKrateniaDovolenky, with month and day taken from two further
        ' constants. It is compared against the month end to choose the student branch.
        Dim TuristOD80 = New DateTime(in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_AbsenciaBezKrateniaDovolenky).Year, PamCas_PVsNahradouNesledovane, PamCas_NariadeneVolno80PercZamestnavatelom)

        ' First branch: a student agreement with VynimkaStudent for the Starobné, Invalidné or
        ' RezervnýFond fund while TuristOD80 is on or after month end. Every other case goes to
        ' the month-specific parameter checks in the Else branch.
        If (in_FondSP = enumFondSP.Starobné Or in_FondSP = enumFondSP.Invalidné Or in_FondSP = enumFondSP.RezervnýFond) AndAlso
           _PP_Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta AndAlso
           _PP_Parametre.VynimkaStudent = True AndAlso TuristOD80 >= posllend Then
            ' Inside this branch the notice is only written for RezervnýFond when the last day of
            ' the month containing the shifted birth date falls before the month end. It is
            ' informational only (False flag) and does not stop the calculation.
            If in_FondSP = enumFondSP.RezervnýFond AndAlso New DateTime(in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_AbsenciaBezKrateniaDovolenky).Year, in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_AbsenciaBezKrateniaDovolenky).Month, 1).AddMonths(1).AddDays(-1) < posllend AndAlso
               in_PracPomer.Parametre.VynimkaStudent = True AndAlso _PP_Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Študent dovŕšil vek 26 rokov pre OOP", False, "")
            End If

            ' Concatenates the year and the zero-padded month into a YYYYMM integer; Rok 2023 and
            ' Mesiac 3 give "2023"&"03", which is 202303. From 202301 the deduction comes from
            ' DajMaximalnuOdpocitatelnuPolozku and is remembered in uplatnenieOOP for the
            ' attachment.
            If CInt(Rok & CStr(Mesiac).PadLeft(2, "0"c)) >= 202301 Then
                uplatnenieOOP = DajMaximalnuOdpocitatelnuPolozku(in_PracPomer, VypRok, VypMesiac, lVZ)
                lVZ = lVZ - uplatnenieOOP
            Else
                ' Before 202301 a fixed global amount is subtracted. OslobPoistDo18Rok is used
                ' while the birth date shifted by PamCas_KlzaveVolno is on or after the last day
                ' of the target month; otherwise OslobPoistDo26Rok is used.
                lVZ -= IIf(
                         in_PracPomer.Zamestnanec.DatumNarodenia.AddYears(PamCas_KlzaveVolno) >= New DateTime(VypRok, VypMesiac, __pocet_dni_mp),
                         PamNastaveniaGlobal.OslobPoistDo18Rok,
                         PamNastaveniaGlobal.OslobPoistDo26Rok)
            End If

            ' A deduction larger than the base ends the call with nothing recorded for this fund:
            ' no totals, no attachment, and the food-industry base left untouched.
            If lVZ < 0 Then
                Exit Sub
            End If
        Else
            ' This mirrors the notice above for the opposite side of the TuristOD80 comparison. It
            ' also only informs and does not change the base.
            If in_FondSP = enumFondSP.RezervnýFond AndAlso TuristOD80 < posllend AndAlso
               in_PracPomer.Parametre.VynimkaStudent = True AndAlso _PP_Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, "Študent prekročil vek 26 rokov pre OOP", False, "")
            End If

            ' Loads the parameter records stored for the target month. The employment record is
            ' matched through Rodic.Oid = PracPomer and the employee record through Rodic.Oid =
            ' Zamestnanec.
            __pp_par = CType(EditUOW.FindObject(GetType(tPamPracovnyPomerParametre), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Rodic", "Oid", "Mesiac", "Rok"), in_PracPomer.Oid, VypMesiac, VypRok)), tPamPracovnyPomerParametre)
            __km_par = CType(EditUOW.FindObject(GetType(tPamKmenParametre), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "Rodic", "Oid", "Mesiac", "Rok"), in_PracPomer.Zamestnanec.Oid, VypMesiac, VypRok)), tPamKmenParametre)

            ' A missing record writes an error notice (True flag) but the calculation continues
            ' without any student deduction.
            If __pp_par Is Nothing Or __km_par Is Nothing Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, String.Format("Chyba parametrov PP, alebo zamestnanca za obdobie {0}/{1}", VypMesiac, VypRok), True, "")
            Else
                ' Without a DruhRLFO the employee type cannot be read, so the whole contribution
                ' for this fund is skipped.
                If __pp_par.DruhRLFO Is Nothing Then Exit Sub

                ' The type code is wrapped in pipes before searching so that, for example, ZECD1
                ' cannot match inside ZECD1N. Health status must be a single digit 1 to 7, so a
                ' value of 0 fails this check. The test applies from a target month of 1/2023.
                If New Date(VypRok, VypMesiac, 1).Date >= New Date(2023, 1, 1).Date AndAlso
                   (in_FondSP = enumFondSP.Nemocenské Or in_FondSP = enumFondSP.VNezamestnanosti Or in_FondSP = enumFondSP.Starobné Or in_FondSP = enumFondSP.Invalidné Or in_FondSP = enumFondSP.RezervnýFond) AndAlso
                   "|ZECD1|ZECD2|ZECD1N|ZECD2N|".Contains("|" & __pp_par.DruhRLFO.TypZamestnancaSP & "|") AndAlso
                   "1,2,3,4,5,6,7".Contains(CInt(__km_par.ZdravotnyStav).ToString()) AndAlso
                   _PP_Parametre.VynimkaStudent Then

                    ' The same YYYYMM rule as in the student branch. It is keyed on Rok/Mesiac, so
                    ' a back period before 2023 that is processed in 2023 still uses
                    ' DajMaximalnuOdpocitatelnuPolozku.
                    If CInt(Rok & CStr(Mesiac).PadLeft(2, "0"c)) >= 202301 Then
                        uplatnenieOOP = DajMaximalnuOdpocitatelnuPolozku(in_PracPomer, VypRok, VypMesiac, lVZ)
                        lVZ = lVZ - uplatnenieOOP
                    Else
                        lVZ -= PamNastaveniaGlobal.OslobPoistDo26Rok
                    End If

                    ' As above, a negative base leaves the fund without any contribution or
                    ' record.
                    If lVZ < 0 Then
                        Exit Sub
                    End If

                ElseIf New DateTime(VypRok, VypMesiac, 1) >= New DateTime(2018, 7, 1) AndAlso
                   (in_FondSP = enumFondSP.Nemocenské Or in_FondSP = enumFondSP.VNezamestnanosti Or in_FondSP = enumFondSP.Starobné Or in_FondSP = enumFondSP.Invalidné Or in_FondSP = enumFondSP.RezervnýFond) AndAlso
                   "|ZECD1B|ZECD2B|ZECD1NB|ZECD2NB|".Contains("|" & __pp_par.DruhRLFO.TypZamestnancaSP & "|") AndAlso
                   "1,2,3,4,5,6,7".Contains(CInt(__km_par.ZdravotnyStav).ToString()) AndAlso
                   _PP_Parametre.VynimkaStudent Then
                    ' Od 1.7.2018 typy zamestnanca s -B: ak je nastaveny priznak VynimkaStudent,
                    ' odpocita sa maximalna odpocitatelna polozka

                    If CInt(Rok & CStr(Mesiac).PadLeft(2, "0"c)) >= 202301 Then
                        ' This -B branch uses the same deduction as the 2023 branch but applies
                        ' from target months of 7/2018 onward, and only for the -B type codes.
                        uplatnenieOOP = DajMaximalnuOdpocitatelnuPolozku(in_PracPomer, VypRok, VypMesiac, lVZ)
                        lVZ = lVZ - uplatnenieOOP
                    Else
                        lVZ -= PamNastaveniaGlobal.OslobPoistDo26Rok
                    End If

                    If lVZ < 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' With no insured days and a zero base, funds other than Úrazové are skipped when
        ' OtcovskePlatiSP is set.
        If RedukcibillityDays = 0 AndAlso in_FondSP <> enumFondSP.Úrazové AndAlso in_PamMzdyVypocetAktual.OtcovskePlatiSP AndAlso lVZ = 0 Then
            Exit Sub
        End If

        ' An absence covering the whole target month removes every fund except Úrazové. Úrazové
        ' runs its own full-month check later with the flag set to True.
        If JeNepritomnostCelyMesiac(in_PracPomer, VypMesiac, VypRok, False) AndAlso in_FondSP <> enumFondSP.Úrazové Then
            Exit Sub
        End If

        ' When maternity or paternity days exist and the listed hours total zero (worked hours
        ' plus every paid or unpaid leave kind), there is nothing to assess for funds other than
        ' Úrazové. The absence hours are class fields filled elsewhere.
        If in_PamMzdyVypocetAktual.MaterskaDovolenka + in_PamMzdyVypocetAktual.OtcovskeMaterske + in_PamMzdyVypocetAktual.OtcovskeBezDavky > 0 AndAlso in_FondSP <> enumFondSP.Úrazové AndAlso
            in_PamMzdyVypocetAktual.OdpracovaneHodiny + Dovolenka + Nepritomnost_KlzaveVolno + Nepritomnost_NahradneVolno + Nepritomnost_NariadeneVolno100PercZamestnavatelom +
            Nepritomnost_NariadeneVolno60PercZamestnavatelom + Nepritomnost_NariadeneVolno80PercZamestnavatelom + Nepritomnost_NariadeneVolnoKurzArbeit + Nepritomnost_NariadeneVolnoKurzArbeit80 +
            Nepritomnost_PracovneVolnoBezNahrady + Nepritomnost_PracovneVolnoSnahradou +
            Nepritomnost_PVodboryZamestnaneckaRada + Nepritomnost_PVsNahradouNesledovane + Nepritomnost_SkolskeVolno = 0 Then
            Exit Sub
        End If

        'Prepocet VZ podla poctu dni
        If __pocet_dni_pp > 0 AndAlso RedukcibillityDays > 0 Then
            ' Guards the division by month days. The daily base is truncated to cents before it is
            ' multiplied by the days; for example 1000 over 30 days with 12 days gives
            ' floor(3333.33)/100 = 33.33, times 12 = 399.96.
            If __pocet_dni_mp > 0 Then
                ' Both dictionary levels must contain the employee and employment Oid, otherwise
                ' the indexer throws.
                Dim stRozSP = dictPamRozsahPreSP(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)

                ' RozsahPreSP1 and RozsahPreSP2 are the two range strings. When both are present,
                ' proration depends on whether the character for this fund differs between them;
                ' when either is empty the base is always prorated.
                If Not String.IsNullOrEmpty(stRozSP.RozsahPreSP1) AndAlso Not String.IsNullOrEmpty(stRozSP.RozsahPreSP2) Then
                    ' Substring uses the integer value of in_FondSP as the character index, so
                    ' each range string must be longer than the highest fund value used. For
                    ' FinPodpora with PoistenecPFP both sides are forced to "1" and so always
                    ' compare equal.
                    Dim c_FondSPStr = If((in_FondSP = enumFondSP.FinPodpora And in_PracPomer.PoistenecPFP), "1", stRozSP.RozsahPreSP1.Substring(in_FondSP, 1))
                    Dim c_FondSP2Str = If((in_FondSP = enumFondSP.FinPodpora And in_PracPomer.PoistenecPFP), "1", stRozSP.RozsahPreSP2.Substring(in_FondSP, 1))

                    ' Identical fund flags together with an unchanged health status mean there is
                    ' no change within the month, and the fund is skipped for this part.
                    If c_FondSPStr = c_FondSP2Str AndAlso stRozSP.ZdravStav2 = in_ZdravStav Then Exit Sub

                    If c_FondSPStr <> c_FondSP2Str Then
                        lVZ = Math.Floor(lVZ / __pocet_dni_mp * 100) / 100 * __pocet_dni_pp
                    End If
                Else
                    ' Without range strings the base is always prorated, with the same cent
                    ' truncation as in the branch above.
                    lVZ = Math.Floor(lVZ / __pocet_dni_mp * 100) / 100 * __pocet_dni_pp
                End If
            End If
        Else
            ' Without counted days only Úrazové continues. It stops on a full-month absence,
            ' otherwise it treats the employment as covering the whole month.
            If in_FondSP = enumFondSP.Úrazové Then
                If JeNepritomnostCelyMesiac(in_PracPomer, VypMesiac, VypRok, True) Then Exit Sub
                ' Days are computed as the span from the first of the month to the first of the
                ' next month; for 2/2024 that is 29.
                __pocet_dni_pp = (New DateTime(VypRok, VypMesiac, 1).AddMonths(1) - New DateTime(VypRok, VypMesiac, 1)).Days
            End If
        End If

        'Maximalny vymeriavaci zaklad pre jednotlive poistne zlozky
        lMaxVZ = CDec(in_OdvodyDoSocPoistovne.GetMemberValue(DajStringFonduSP(in_FondSP) & "MaximalnyVZ"))
        ' GetMemberValue reads the cap by the name built from the fund prefix plus "MaximalnyVZ".
        ' A stored 0 is replaced by a large value so that it acts as no cap.
        If lMaxVZ = 0 Then lMaxVZ = 99999999
        ' Keeps a copy of the cap before insured-day scaling. It is rescaled for concurrency below
        ' and used in the non-concurrent maximum check.
        lVZ_MaxVZ = lMaxVZ

        ' The cap is not reduced for Úrazové. For other funds it is scaled only when insured days
        ' differ from calendar days.
        If Not in_FondSP = enumFondSP.Úrazové Then
            pocDnKalFond = DajPocetKalendarnychDniVMesiaci(VypMesiac, VypRok)
            If RedukcibillityDays <> 0 Then
                ' The scaled cap is the daily cap truncated to cents times days; for example a cap
                ' of 9128 over 30 days with 10 days gives Int(30426.67)/100 = 304.26, times 10 =
                ' 3042.60.
                If Not pocDnKalFond = RedukcibillityDays Then
                    ' SubehPracovnePomery is keyed by the employment Oid as a string, plus an
                    ' aggregate entry "Spolu". For an employment with concurrency, the cap uses
                    ' the aggregate days or, when there are no concurrent days, its own
                    ' non-concurrent days.
                    If SubehPracovnePomery.ContainsKey(in_PracPomer.Oid.ToString()) Then
                        If SubehPracovnePomery("Spolu").PocetDniSubehu > 0 Then
                            lMaxVZ = Int(lMaxVZ / pocDnKalFond * 100) / 100 * (SubehPracovnePomery("Spolu").PocetDniSubehu + SubehPracovnePomery("Spolu").pocetDniMimoSubeh)
                        Else
                            lMaxVZ = Int(lMaxVZ / pocDnKalFond * 100) / 100 * SubehPracovnePomery(in_PracPomer.Oid.ToString()).pocetDniMimoSubeh
                        End If
                    Else
                        ' Without concurrency data the cap is scaled by this employment's insured
                        ' days.
                        lMaxVZ = Int(lMaxVZ / pocDnKalFond * 100) / 100 * RedukcibillityDays
                    End If
                End If
            End If
            ' Whenever the dictionary is not empty, the "Spolu" key must exist, because it is
            ' indexed here without a check.
            If SubehPracovnePomery.Count > 0 Then
                lVZ_MaxVZ = Int(lVZ_MaxVZ / pocDnKalFond * 100) / 100 * (SubehPracovnePomery("Spolu").PocetDniSubehu + SubehPracovnePomery("Spolu").pocetDniMimoSubeh)
            End If
        End If

        'Vymeriavaci zaklad pre potravinarov
        VZ_Potraviny = 0
        ' The YYYYMM key of the target month drives the date window for the food-industry base.
        __key = CInt(VypRok.ToString() & CStr(VypMesiac).PadLeft(2, "0"c))
        ' Reset first so that a skipped or out-of-window case never leaves a value from an earlier
        ' call on the record.
        in_PamMzdyVypocetAktual.VZSocPoistZtelPotravin = 0

        Dim odvodyPoistSP As Decimal
        ' Runs only for a positive base and a social insurer flagged PotravinovaSpolocnost.
        If lVZ > 0 AndAlso in_PracPomer.Zamestnanec.SocPoistovna IsNot Nothing AndAlso
           in_PracPomer.Zamestnanec.SocPoistovna.PotravinovaSpolocnost Then
            ' The window covers keys 202308 to 202401 and 202403 to 202412; 202402 and every other
            ' month give a food-industry base of 0.
            If (__key > 202307 AndAlso __key < 202402) OrElse (__key > 202402 AndAlso __key <= 202412) Then
                odvodyPoistSP = 0

                ' For irregular income the fund's employer base already stored in attachments for
                ' the same back period is added. Only attachments in the current Rok with an
                ' earlier Mesiac are summed, so the cap applies to the running total for that back
                ' period.
                If in_PracPomer.NepravidelnyPrijem Then
                    Select Case in_FondSP
                        Case enumFondSP.Nemocenské
                            odvodyPoistSP = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZNPZamestnavatel")),
                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"),
                                                                        in_PracPomer.Oid, VypMesiac, VypRok, Rok, Mesiac)))

                        Case enumFondSP.Starobné
                            odvodyPoistSP = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZSPZamestnavatel")),
                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"),
                                                                        in_PracPomer.Oid, VypMesiac, VypRok, Rok, Mesiac)))

                        Case enumFondSP.Invalidné
                            odvodyPoistSP = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZIPZamestnavatel")),
                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"),
                                                                        in_PracPomer.Oid, VypMesiac, VypRok, Rok, Mesiac)))

                        Case enumFondSP.VNezamestnanosti
                            odvodyPoistSP = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZPvNZamestnavatel")),
                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"),
                                                                        in_PracPomer.Oid, VypMesiac, VypRok, Rok, Mesiac)))

                        Case enumFondSP.FinPodpora
                            odvodyPoistSP = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZPfpZamestnavatel")),
                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"),
                                                                        in_PracPomer.Oid, VypMesiac, VypRok, Rok, Mesiac)))

                        Case enumFondSP.RezervnýFond
                            odvodyPoistSP = CDec(EditUOW.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse(String.Format("SUM({0})", "VZRFSZamestnavatel")),
                                                 CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}<?", "PracovnyPomer", "MesiacSpatne", "RokSpatne", "Rok", "Mesiac"),
                                                                        in_PracPomer.Oid, VypMesiac, VypRok, Rok, Mesiac)))

                    End Select
                End If

                ' For example, a base of 500 with 700 already reported gives 1200, which is then
                ' limited to lMaxVZ.
                VzCast = lVZ + odvodyPoistSP
                If VzCast > lMaxVZ Then
                    VzCast = lMaxVZ
                End If

                ' Úrazové and Garančné never get a food-industry base. The other funds subtract a
                ' deduction chosen from the current parameters: students (except type ZECDVSP),
                ' seasonal type ZECDVSP, or everyone else.
                If in_FondSP = enumFondSP.Úrazové OrElse in_FondSP = enumFondSP.Garančné Then
                    VZ_Potraviny = 0
                ElseIf in_PracPomer.Parametre.VynimkaStudent AndAlso in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP <> "ZECDVSP" Then
                    ' For students who are not of type ZECDVSP the student food-industry deduction
                    ' applies.
                    VZ_Potraviny = VzCast - OdpocetPotravinariStudent
                ElseIf in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDVSP" Then
                    If in_FondSP = enumFondSP.Starobné OrElse in_FondSP = enumFondSP.VNezamestnanosti Then
                        VZ_Potraviny = VzCast - OdpocetPotravinarisezonny
                    Else
                        VZ_Potraviny = VzCast - OdpocetPotravinarisezonny - OdpocitatelnaPolozkaVSP
                    End If
                Else
                    VZ_Potraviny = VzCast - OdpocetPotravinari
                End If

                ' Deductions larger than the base give zero instead of a negative base.
                If VZ_Potraviny < 0 Then VZ_Potraviny = 0
            Else
                VZ_Potraviny = 0
            End If

            ' The value stored here comes before the later zero-base reset; that reset only
            ' affects the local copies used for the attachment.
            in_PamMzdyVypocetAktual.VZSocPoistZtelPotravin = VZ_Potraviny

        End If

        'Minimalny vymeriavaci zaklad pre jednotlive poistne zlozky
        lMinVZ = CDec(in_OdvodyDoSocPoistovne.GetMemberValue(DajStringFonduSP(in_FondSP) & "MinimalnyVZ"))

        ' A base below the fund minimum is raised to it. Because this happens after proration, a
        ' small prorated base is lifted to the full monthly minimum.
        If lVZ < lMinVZ Then
            lVZ = lMinVZ
        End If

        ' ZnizMaxVZ is a class field subtracted from the cap; the result is clamped at zero.
        lMaxVZ = lMaxVZ - ZnizMaxVZ 'Znizenie maximalneho VZ

        If lMaxVZ < 0 Then lMaxVZ = 0

        Dim Rok1 As Integer = Rok
        ' Uses the processing year Rok, not the target year. The exemption is subtracted after the
        ' minimum was applied, so the result can end below the minimum but not below zero.
        If Rok1 >= 2019 Then
            lVZ -= in_PamMzdyVypocetAktual.OslobodeneZP14Plat
            If lVZ < 0 Then lVZ = 0
        End If

        ' -1 marks that the concurrency entry was not changed; any other value is the original to
        ' restore afterwards.
        Dim pocetDniSubehu As Integer = -1
        Dim obd As Decimal = 0

        ' For Úrazové, an employment whose own entry has zero concurrent and zero non-concurrent
        ' days would get no share. Its non-concurrent days are temporarily set to the counted
        ' days, and the entry is written back to the dictionary.
        If in_FondSP = enumFondSP.Úrazové AndAlso SubehPracovnePomery.Count > 0 AndAlso
           SubehPracovnePomery.Keys.Contains(in_PracPomer.Oid.ToString()) AndAlso
           SubehPracovnePomery(in_PracPomer.Oid.ToString()).PocetDniSubehu = 0 AndAlso
           SubehPracovnePomery(in_PracPomer.Oid.ToString()).pocetDniMimoSubeh = 0 Then
            ' Saves the original non-concurrent days (zero here) so they can be restored after the
            ' split.
            Dim pp = SubehPracovnePomery(in_PracPomer.Oid.ToString())
            pocetDniSubehu = pp.pocetDniMimoSubeh
            pp.pocetDniMimoSubeh = __pocet_dni_pp
            SubehPracovnePomery(in_PracPomer.Oid.ToString()) = pp 'Priradenie hodnoty
        End If

        'VZ pripadajuci na subeh
        If SubehPracovnePomery.ContainsKey(in_PracPomer.Oid.ToString()) Then
            ' With no non-concurrent days the whole base is concurrent. Otherwise it is split by
            ' days; for example a base of 900 over 30 days with 10 concurrent days gives obd 300
            ' and obd2 600.
            If SubehPracovnePomery(in_PracPomer.Oid.ToString()).pocetDniMimoSubeh = 0 Then
                obd = lVZ
            Else
                ' Guards against zero month days; if that happens, obd stays 0 and the whole base
                ' becomes non-concurrent.
                If __pocet_dni_mp > 0 Then
                    obd = lVZ / __pocet_dni_mp * SubehPracovnePomery(in_PracPomer.Oid.ToString()).PocetDniSubehu
                End If
            End If
        Else
            ' An employment missing from a non-empty dictionary uses the aggregate "Spolu" days
            ' instead of its own.
            If SubehPracovnePomery.Count > 0 Then
                If SubehPracovnePomery("Spolu").PocetDniSubehu > 0 AndAlso SubehPracovnePomery("Spolu").pocetDniMimoSubeh = 0 Then
                    obd = lVZ
                Else
                    If __pocet_dni_mp > 0 Then
                        obd = lVZ / __pocet_dni_mp * SubehPracovnePomery("Spolu").PocetDniSubehu
                    End If
                End If
            End If
        End If

        'VZ mimo subehu
        Dim obd2 As Decimal = lVZ - obd

        ' The novyVZ values are the employee bases. They start equal to the employer bases but can
        ' be raised to the minimum or lowered by the running totals below, while obd and obd2 stay
        ' as employer bases.
        Dim novyVZ_NaMinOdvod As Decimal = obd
        Dim novyVZ_mimosubehPP_NaMinOdvod As Decimal = obd2

        Dim VZ_Max As Decimal = 0
        Dim VZ_Max_MimoSubeh As Decimal = 0
        Dim VZ_Min As Decimal = 0
        Dim VZ_Min_MimoSubeh As Decimal = 0

        ' Caps and minimums are split between concurrent and non-concurrent days the same way as
        ' the base. Each part is the daily amount truncated to cents times days, truncated to
        ' cents again.
        If SubehPracovnePomery.ContainsKey("Spolu") Then
            ' When every day is concurrent, the full cap belongs to the concurrent part.
            If SubehPracovnePomery("Spolu").PocetDniSubehu > 0 AndAlso SubehPracovnePomery("Spolu").pocetDniMimoSubeh = 0 Then
                VZ_Max = lMaxVZ
            Else
                If __pocet_dni_mp > 0 Then
                    VZ_Max = Math.Floor(Math.Floor(lMaxVZ / __pocet_dni_mp * 100) / 100 * SubehPracovnePomery("Spolu").PocetDniSubehu * 100) / 100
                End If
            End If

            ' With no concurrent cap, the non-concurrent part gets the full cap.
            If VZ_Max = 0 Then
                VZ_Max_MimoSubeh = lMaxVZ
            Else
                If __pocet_dni_mp > 0 Then
                    VZ_Max_MimoSubeh = Math.Floor(Math.Floor(lMaxVZ / __pocet_dni_mp * 100) / 100 * SubehPracovnePomery("Spolu").pocetDniMimoSubeh * 100) / 100
                End If
            End If

            ' Minimums are split by days with no whole-month shortcut.
            If __pocet_dni_mp > 0 Then
                VZ_Min = Math.Floor(Math.Floor(lMinVZ / __pocet_dni_mp * 100) / 100 * SubehPracovnePomery("Spolu").PocetDniSubehu * 100) / 100
                VZ_Min_MimoSubeh = Math.Floor(Math.Floor(lMinVZ / __pocet_dni_mp * 100) / 100 * SubehPracovnePomery("Spolu").pocetDniMimoSubeh * 100) / 100
            End If

            ' The employer bases are limited to their partial caps before the totals are added up.
            If obd > VZ_Max Then
                obd = VZ_Max
            End If

            If obd2 > VZ_Max_MimoSubeh Then
                obd2 = VZ_Max_MimoSubeh
            End If

            novyVZ_NaMinOdvod = obd
            novyVZ_mimosubehPP_NaMinOdvod = obd2

            ' Min a Max VZ pre subeh
            in_SumMaxSubeh(in_FondSP) += novyVZ_NaMinOdvod

            ' The running concurrent total across calls may not exceed VZ_Max. For example, with
            ' VZ_Max 3000, an earlier total of 2500 and this share of 800, the total becomes 3300
            ' and this share is cut by 300 to 500.
            If in_SumMaxSubeh(in_FondSP) > VZ_Max Then
                novyVZ_NaMinOdvod = novyVZ_NaMinOdvod - (in_SumMaxSubeh(in_FondSP) - VZ_Max)
                If novyVZ_NaMinOdvod < 0 Then novyVZ_NaMinOdvod = 0
            End If

            ' A positive share that keeps the concurrent minimum unmet is raised to the whole
            ' minimum, and the minimum total is set to that value rather than added to it.
            If novyVZ_NaMinOdvod + in_SumMinSubeh(in_FondSP) < VZ_Min AndAlso novyVZ_NaMinOdvod > 0 Then
                novyVZ_NaMinOdvod = VZ_Min
                in_SumMinSubeh(in_FondSP) = novyVZ_NaMinOdvod
            End If

            ' Min a Max VZ mimo subehu
            in_SumMaxMimoSubeh(in_FondSP) += novyVZ_mimosubehPP_NaMinOdvod

            If in_SumMaxMimoSubeh(in_FondSP) > VZ_Max_MimoSubeh AndAlso novyVZ_mimosubehPP_NaMinOdvod > 0 AndAlso lVZ_MaxVZ < in_SumMaxMimoSubeh(in_FondSP) Then
                novyVZ_mimosubehPP_NaMinOdvod = novyVZ_mimosubehPP_NaMinOdvod - (in_SumMaxMimoSubeh(in_FondSP) - novyVZ_mimosubehPP_NaMinOdvod)
            End If

            ' The non-concurrent minimum is raised the same way, but without requiring a positive
            ' share.
            If novyVZ_mimosubehPP_NaMinOdvod + in_SumMinMimoSubeh(in_FondSP) < VZ_Min_MimoSubeh Then
                novyVZ_mimosubehPP_NaMinOdvod = VZ_Min_MimoSubeh
                in_SumMinMimoSubeh(in_FondSP) = novyVZ_mimosubehPP_NaMinOdvod
            End If
        End If

        ' Restores the concurrency entry changed for Úrazové, so later calls see the original
        ' days.
        If pocetDniSubehu > -1 Then
            Dim pp = SubehPracovnePomery(in_PracPomer.Oid.ToString())
            pp.pocetDniMimoSubeh = pocetDniSubehu
            SubehPracovnePomery(in_PracPomer.Oid.ToString()) = pp 'Priradenie hodnoty spat
        End If

        Dim odvodZamestnanec As Decimal = 0
        Dim odvodZamestnanecMimoSubeh As Decimal = 0
        Dim odvodOsp As Decimal = 0
        Dim odvodOspMimoSubeh As Decimal = 0
        Dim odvodZamestnavatel As Decimal = 0
        Dim odvodZamestnavatelMimoSubeh As Decimal = 0

        ' For every fund except Úrazové, all four bases are limited to the cap, which has already
        ' been reduced by ZnizMaxVZ.
        If obd > lMaxVZ AndAlso in_FondSP <> enumFondSP.Úrazové Then
            obd = lMaxVZ
        End If
        If obd2 > lMaxVZ AndAlso in_FondSP <> enumFondSP.Úrazové Then
            obd2 = lMaxVZ
        End If
        If novyVZ_NaMinOdvod > lMaxVZ AndAlso in_FondSP <> enumFondSP.Úrazové Then
            novyVZ_NaMinOdvod = lMaxVZ
        End If
        If novyVZ_mimosubehPP_NaMinOdvod > lMaxVZ AndAlso in_FondSP <> enumFondSP.Úrazové Then
            novyVZ_mimosubehPP_NaMinOdvod = lMaxVZ
        End If

        ' The prefix is used to build member names such as OdvodZamestnanec and to exclude the
        ' employer-only prefixes Up, Gp and Rfs below.
        Dim FondSPStr As String = DajStringFonduSP(in_FondSP)

        ' YYYYMM of the back period. With in_Spatne left at Nothing (1.1.0001) this gives
        ' "1"&"01", which is 101.
        Dim RetazZObdobiPrijmu = CInt(in_Spatne.Year.ToString() & in_Spatne.Month.ToString().PadLeft(2, "0"c))

        ' FinPodpora is not computed for back periods before 202202.
        If in_FondSP = enumFondSP.FinPodpora AndAlso RetazZObdobiPrijmu < 202202 AndAlso in_Spatne <> Nothing Then
            Exit Sub
        End If

        ' rozsahSP is a class field. A "0"c at index 3 stops VNezamestnanosti for back periods.
        If in_FondSP = enumFondSP.VNezamestnanosti AndAlso rozsahSP(3) = "0"c AndAlso in_Spatne <> Nothing Then
            Exit Sub
        End If

        ' A zero total base also cancels the food-industry contribution, so no food-industry
        ' amount is recorded without a base.
        lVZSocPoistZtelPotravin = VZ_Potraviny
        If obd + obd2 = 0 Then
            lVZSocPoistZtelPotravin = 0
            VZ_Potraviny = 0
        End If

        'Odvod zamestnavatela
        If (in_FondSP = enumFondSP.FinPodpora OrElse in_FondSP = enumFondSP.VNezamestnanosti) AndAlso (in_PracPomer.PoistenecPFP AndAlso RetazZObdobiPrijmu > 202202) AndAlso in_Spatne <> Nothing Then

            ' This branch covers back periods after 202202 for holders of PoistenecPFP. Rates are
            ' in percent, and the final division by 100 turns 0.5 into half a percent. A back
            ' period of exactly 202202 does not match here and falls to the general branch.
            odvodZamestnavatel = obd * 0.5D
            odvodZamestnavatelMimoSubeh = obd2 * 0.5D

            ' For example, a food-industry base of 1000 gives floor(500)/100 = 5.00, which is
            ' added to the PFP total; for VNezamestnanosti it is added to the PvN total.
            If VZ_Potraviny > 0 AndAlso in_FondSP = enumFondSP.FinPodpora Then
                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.PfpOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * 0.5D) / 100
                odvodPotPfp = Math.Floor(VZ_Potraviny * 0.5D) / 100
            ElseIf in_FondSP = enumFondSP.VNezamestnanosti Then
                in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * 0.5D) / 100
                odvodPotPvN = Math.Floor(VZ_Potraviny * 0.5D) / 100
            End If

        ElseIf (in_FondSP = enumFondSP.FinPodpora OrElse in_FondSP = enumFondSP.VNezamestnanosti) AndAlso in_PracPomer.PoistenecPFP AndAlso in_Spatne = Nothing Then

            ' This is the same half-percent calculation for the current period.
            odvodZamestnavatel = obd * 0.5D
            odvodZamestnavatelMimoSubeh = obd2 * 0.5D

            If VZ_Potraviny > 0 AndAlso in_FondSP = enumFondSP.FinPodpora Then
                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.PfpOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * 0.5D) / 100
                odvodPotPfp = Math.Floor(VZ_Potraviny * 0.5D) / 100
            ElseIf in_FondSP = enumFondSP.VNezamestnanosti Then
                in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * 0.5D) / 100
                odvodPotPvN = Math.Floor(VZ_Potraviny * 0.5D) / 100
            End If

        Else

            ' The general rate is read by name from the insurer record. A reduced rate replaces it
            ' for the five listed health statuses, but the food-industry part below always uses
            ' the standard rate.
            Dim sadzbaZamestnavatel As Decimal = CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnavatel"))

            Select Case in_ZdravStav
                Case enumZdravotnyStav.Zdravotne_znevýhodnený, enumZdravotnyStav.ZZ_Človek_ZŤPP, enumZdravotnyStav.ZŤP_Zdravotne_ZŤažkým_postihnutím, enumZdravotnyStav.Invalidný_nad_70, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                    odvodZamestnavatel = obd * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnavatelZnizeny"))
                    odvodZamestnavatelMimoSubeh = obd2 * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnavatelZnizeny"))
                Case Else
                    odvodZamestnavatel = obd * sadzbaZamestnavatel
                    odvodZamestnavatelMimoSubeh = obd2 * sadzbaZamestnavatel
            End Select

            'Odvod zamestnavatela za potravinarov
            If VZ_Potraviny > 0 Then
                ' The food-industry contribution is truncated to cents and added to the fund's Pot
                ' total on the record. Funds not listed here keep their local value at 0.
                Select Case in_FondSP
                    Case enumFondSP.Nemocenské
                        in_PamMzdyVypocetAktual.NpOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.NpOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                        odvodPotNP = Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                    Case enumFondSP.Starobné
                        in_PamMzdyVypocetAktual.SpOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.SpOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                        odvodPotSP = Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                    Case enumFondSP.Invalidné
                        in_PamMzdyVypocetAktual.IpOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.IpOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                        odvodPotIP = Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                    Case enumFondSP.VNezamestnanosti
                        in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.PvnOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                        odvodPotPvN = Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                    Case enumFondSP.RezervnýFond
                        in_PamMzdyVypocetAktual.RfsOdvodZamestnavatelPot = in_PamMzdyVypocetAktual.RfsOdvodZamestnavatelPot + Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                        odvodPotRFS = Math.Floor(VZ_Potraviny * sadzbaZamestnavatel) / 100
                End Select
            End If

        End If

        'Odvod zamestnanca
        Select Case in_ZdravStav
            ' Employee contributions use the novyVZ bases. Prefixes Up, Gp and Rfs are
            ' employer-only, so no employee share is computed for them.
            Case enumZdravotnyStav.Zdravotne_znevýhodnený, enumZdravotnyStav.ZZ_Človek_ZŤPP, enumZdravotnyStav.ZŤP_Zdravotne_ZŤažkým_postihnutím, enumZdravotnyStav.Invalidný_nad_70, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                If FondSPStr <> "Up" And FondSPStr <> "Gp" And FondSPStr <> "Rfs" Then
                    odvodZamestnanec = novyVZ_NaMinOdvod * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnanecZnizeny"))
                    odvodZamestnanecMimoSubeh = novyVZ_mimosubehPP_NaMinOdvod * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnanecZnizeny"))
                End If
                'obecni policajti
                If in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné Then
                    ' The extra contribution for ObecPolicajt applies only to Starobné and uses
                    ' the class rate PercentoOdvoduObecPolicajt.
                    odvodOsp = novyVZ_NaMinOdvod * PercentoOdvoduObecPolicajt
                    odvodOspMimoSubeh = novyVZ_mimosubehPP_NaMinOdvod * PercentoOdvoduObecPolicajt
                End If
            Case Else
                If FondSPStr <> "Up" And FondSPStr <> "Gp" And FondSPStr <> "Rfs" Then
                    odvodZamestnanec = novyVZ_NaMinOdvod * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnanec"))
                    odvodZamestnanecMimoSubeh = novyVZ_mimosubehPP_NaMinOdvod * CDec(in_OdvodyDoSocPoistovne.GetMemberValue(FondSPStr & "OdvodZamestnanec"))
                End If
                'obecni policajti
                If in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné Then
                    odvodOsp = novyVZ_NaMinOdvod * PercentoOdvoduObecPolicajt
                    odvodOspMimoSubeh = novyVZ_mimosubehPP_NaMinOdvod * PercentoOdvoduObecPolicajt
                End If
        End Select

        ' Products are base times percent, so Floor then /100 gives money truncated to cents; for
        ' example 1234.56 at 4 gives 4938.24, floored to 4938, which is 49.38.
        odvodZamestnavatel = odvodZamestnavatel + odvodZamestnavatelMimoSubeh
        odvodZamestnavatel = Math.Floor(odvodZamestnavatel) / 100
        odvodZamestnanec = odvodZamestnanec + odvodZamestnanecMimoSubeh
        odvodZamestnanec = Math.Floor(odvodZamestnanec) / 100
        ' This truncates to cents a second time; values already on whole cents stay unchanged.
        odvodZamestnavatel = Math.Floor(odvodZamestnavatel * 100) / 100
        odvodZamestnanec = Math.Floor(odvodZamestnanec * 100) / 100
        If odvodZamestnanec < 0 Then odvodZamestnanec = 0

        ' FinPodpora has no employee side, so both the contribution and the employee bases
        ' recorded below are zero.
        If in_FondSP = enumFondSP.FinPodpora Then
            odvodZamestnanec = 0
            novyVZ_NaMinOdvod = 0
            novyVZ_mimosubehPP_NaMinOdvod = 0
        End If

        ' The ObecPolicajt contribution is combined and truncated to cents in the same way as the
        ' other contributions.
        If in_PracPomer.Parametre.ObecPolicajt AndAlso in_FondSP = enumFondSP.Starobné Then
            odvodOsp = odvodOsp + odvodOspMimoSubeh
            odvodOsp = Math.Floor(odvodOsp) / 100
            odvodOsp = Math.Floor(odvodOsp * 100) / 100
            If odvodOsp < 0 Then odvodOsp = 0
        End If

        'Priloha vykazu pre nepravidelny prijem
        Dim vykazNepravidelny As tVykazSocialnaPoistovnaNepravidelny = Nothing
        ' These are only filled for a back period. In the current period they stay Nothing and are
        ' not touched.
        Dim prilohaNepravidelny As tVykazSocPoistPrilNepravidelny = Nothing

        ' The attachment is identified by employment, the push period PushRok/PushMesiac and the
        ' back period.
        If in_Spatne <> Nothing Then
            prilohaNepravidelny = CType(EditUOW.FindObject(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? And Mesiac=? And RokSpatne=? And MesiacSpatne=?", in_PracPomer.Oid, PushRok, PushMesiac, in_Spatne.Year, in_Spatne.Month)), tVykazSocPoistPrilNepravidelny)
            ' When the attachment is missing, the report of the employee's social insurer for the
            ' push period is looked up, and if it is missing too the report is generated first.
            If IsNothing(prilohaNepravidelny) Then
                vykazNepravidelny = CType(EditUOW.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "SocPoistovna", "Oid", "Rok", "Mesiac"), in_PracPomer.Zamestnanec.SocPoistovna.Oid, PushRok, PushMesiac)), tVykazSocialnaPoistovnaNepravidelny)
                If vykazNepravidelny Is Nothing Then
                    ' After VypocetVykazZamestnavatelNepravidelny runs, the report is looked up
                    ' again; it can still be Nothing, in which case the attachment is created
                    ' without a Vykaz.
                    Dim vypocetVykazu As New VypocetVykazuSP(EditUOW)
                    vypocetVykazu.VypocetVykazZamestnavatelNepravidelny(in_PracPomer.Zamestnanec.SocPoistovna)
                    vykazNepravidelny = CType(EditUOW.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "SocPoistovna", "Oid", "Rok", "Mesiac"), in_PracPomer.Zamestnanec.SocPoistovna.Oid, PushRok, PushMesiac)), tVykazSocialnaPoistovnaNepravidelny)
                End If

                ' The new attachment lives in EditUOW and is saved at the end of the method.
                prilohaNepravidelny = New tVykazSocPoistPrilNepravidelny(EditUOW)
                If vykazNepravidelny IsNot Nothing Then prilohaNepravidelny.Vykaz = vykazNepravidelny
                prilohaNepravidelny.iRok = PushRok
                prilohaNepravidelny.iMesiac = PushMesiac
                prilohaNepravidelny.RokSpatne = in_Spatne.Year
                prilohaNepravidelny.MesiacSpatne = in_Spatne.Month
                ' The employment and employee are re-fetched by Oid through EditUOW so that the
                ' references belong to the same unit of work as the attachment.
                prilohaNepravidelny.PracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", in_PracPomer.Oid))
                prilohaNepravidelny.Zamestnanec = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("Oid=?", in_PracPomer.Zamestnanec.Oid))
                ' Insured days of the back period as summed above, or from the record when the
                ' back period is the current month.
                prilohaNepravidelny.KalenarneDni = RedukcibillityDays
            End If

            ' Each call sets only the food-industry field of its own fund, so the other funds'
            ' values on an existing attachment remain as they are.
            If in_FondSP = enumFondSP.Nemocenské Then prilohaNepravidelny.NPZamestnavatelPot = odvodPotNP
            If in_FondSP = enumFondSP.Starobné Then prilohaNepravidelny.SPZamestnavatelPot = odvodPotSP
            If in_FondSP = enumFondSP.Invalidné Then prilohaNepravidelny.IPZamestnavatelPot = odvodPotIP
            If in_FondSP = enumFondSP.VNezamestnanosti Then prilohaNepravidelny.PvNZamestnavatelPot = odvodPotPvN
            If in_FondSP = enumFondSP.FinPodpora Then prilohaNepravidelny.PfpZamestnavatelPot = odvodPotPfp
            If in_FondSP = enumFondSP.RezervnýFond Then prilohaNepravidelny.RFSZamestnavatelPot = odvodPotRFS
            prilohaNepravidelny.VZSocPoistZtelPotravin = lVZSocPoistZtelPotravin
            ' OOP is stored only when a deduction was actually applied; otherwise any earlier
            ' value is kept.
            If uplatnenieOOP > 0 Then prilohaNepravidelny.UplatneneOOP = uplatnenieOOP

            ' Hours are reported only when there are insured days.
            If RedukcibillityDays > 0 Then
                prilohaNepravidelny.OdpracovaneHodiny = DajOdpracovaneHodinyPreSP(in_PracPomer, in_PamMzdyVypocetAktual, in_Spatne)
            Else
                prilohaNepravidelny.OdpracovaneHodiny = 0
            End If

            prilohaNepravidelny.RozsahSPstr = in_PamMzdyVypocetAktual.RozsahSP
            prilohaNepravidelny.VynimkaVZ = in_PamMzdyVypocetAktual.VynimkaVZ.ToString()

            ' PoSkonceni is set when the employment ends before the first day of the month after
            ' the push period.
            If in_PracPomer.Koniec <> Nothing AndAlso in_PracPomer.Koniec < New DateTime(PushRok, PushMesiac, 1).AddMonths(1) Then
                prilohaNepravidelny.PoSkonceni = 1
            End If
            ' It is also set when parental-leave hours equal the planned hours of the month.
            If prilohaNepravidelny.PoSkonceni = 0 AndAlso Nepritomnost_RodicovskaDovolenka = PlanovanyFondHodiny Then prilohaNepravidelny.PoSkonceni = 1
        End If

        ' This is the same YYYYMM key as RetazZObdobiPrijmu (101 when in_Spatne is Nothing), used
        ' for the PFP date limit.
        Dim kluc As Integer = CInt(in_Spatne.Year.ToString() & in_Spatne.Month.ToString().PadLeft(2, "0"c))

        ' Every fund follows one pattern. For a back period the values go into the attachment
        ' field and are added to the record totals; for the current period they are added to the
        ' record only when OdvodyNepravidelnyPrijem is above -1. Employer bases are obd+obd2 and
        ' employee bases are the novyVZ sum.
        Select Case in_FondSP

            Case enumFondSP.Nemocenské
                ' On the attachment the values are assigned rather than added, while the record
                ' totals add each call's amounts.
                If in_Spatne <> Nothing Then  ' znamy udaj na SP
                    prilohaNepravidelny.VZNPZamestnanec = novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod
                    in_PamMzdyVypocetAktual.VymeriavaciZakladNPZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladNPZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                    prilohaNepravidelny.VZNPZamestnavatel = obd2 + obd
                    in_PamMzdyVypocetAktual.VymerZakladNPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladNPZamestnavatel + (obd2 + obd)
                    prilohaNepravidelny.NPZamestnanec = odvodZamestnanec
                    in_PamMzdyVypocetAktual.NpOdvodZamestnanec = in_PamMzdyVypocetAktual.NpOdvodZamestnanec + odvodZamestnanec
                    prilohaNepravidelny.NPZamestnavatel = odvodZamestnavatel
                    in_PamMzdyVypocetAktual.NpOdvodZamestnavatel = in_PamMzdyVypocetAktual.NpOdvodZamestnavatel + odvodZamestnavatel
                Else
                    ' A value of -1 keeps the current-period contributions off the record.
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        in_PamMzdyVypocetAktual.NpOdvodZamestnavatel = in_PamMzdyVypocetAktual.NpOdvodZamestnavatel + odvodZamestnavatel
                        in_PamMzdyVypocetAktual.NpOdvodZamestnanec = in_PamMzdyVypocetAktual.NpOdvodZamestnanec + odvodZamestnanec
                        in_PamMzdyVypocetAktual.VymerZakladNPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladNPZamestnavatel + (obd2 + obd)
                        in_PamMzdyVypocetAktual.VymeriavaciZakladNPZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladNPZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                    End If
                End If

            Case enumFondSP.Starobné
                If in_Spatne <> Nothing Then  ' znamy udaj na SP
                    prilohaNepravidelny.VZSPZamestnanec = novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod
                    in_PamMzdyVypocetAktual.VymeriavaciZakladSPZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladSPZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                    prilohaNepravidelny.VZSPZamestnavatel = obd2 + obd
                    in_PamMzdyVypocetAktual.VymerZakladSPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladSPZamestnavatel + (obd2 + obd)
                    prilohaNepravidelny.SPZamestnanec = odvodZamestnanec
                    in_PamMzdyVypocetAktual.SpOdvodZamestnanec = in_PamMzdyVypocetAktual.SpOdvodZamestnanec + odvodZamestnanec
                    prilohaNepravidelny.SPZamestnavatel = odvodZamestnavatel
                    in_PamMzdyVypocetAktual.SpOdvodZamestnavatel = in_PamMzdyVypocetAktual.SpOdvodZamestnavatel + odvodZamestnavatel

                    ' For ObecPolicajt, the Starobné employee base is also reported as its base,
                    ' together with the extra contribution.
                    If in_PracPomer.Parametre.ObecPolicajt Then
                        prilohaNepravidelny.VZOspZamestnanec = novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod
                        in_PamMzdyVypocetAktual.VZOspZamestnanec = in_PamMzdyVypocetAktual.VZOspZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                        prilohaNepravidelny.OSPZamestnanec = odvodOsp
                        in_PamMzdyVypocetAktual.OspOdvodZamestnanec = in_PamMzdyVypocetAktual.OspOdvodZamestnanec + odvodOsp
                    End If
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        in_PamMzdyVypocetAktual.SpOdvodZamestnavatel = in_PamMzdyVypocetAktual.SpOdvodZamestnavatel + odvodZamestnavatel
                        in_PamMzdyVypocetAktual.SpOdvodZamestnanec = in_PamMzdyVypocetAktual.SpOdvodZamestnanec + odvodZamestnanec
                        in_PamMzdyVypocetAktual.VymerZakladSPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladSPZamestnavatel + (obd2 + obd)
                        in_PamMzdyVypocetAktual.VymeriavaciZakladSPZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladSPZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                        If in_PracPomer.Parametre.ObecPolicajt Then
                            in_PamMzdyVypocetAktual.OspOdvodZamestnanec = in_PamMzdyVypocetAktual.OspOdvodZamestnanec + odvodOsp
                            in_PamMzdyVypocetAktual.VZOspZamestnanec = in_PamMzdyVypocetAktual.VZOspZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                        End If
                    End If
                End If

            Case enumFondSP.Invalidné
                If in_Spatne <> Nothing Then  ' znamy udaj na SP
                    prilohaNepravidelny.VZIPZamestnanec = novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod
                    in_PamMzdyVypocetAktual.VymeriavaciZakladIPZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladIPZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                    prilohaNepravidelny.VZIPZamestnavatel = obd2 + obd
                    in_PamMzdyVypocetAktual.VymerZakladIPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladIPZamestnavatel + (obd2 + obd)
                    prilohaNepravidelny.IPZamestnanec = odvodZamestnanec
                    in_PamMzdyVypocetAktual.IpOdvodZamestnanec = in_PamMzdyVypocetAktual.IpOdvodZamestnanec + odvodZamestnanec
                    prilohaNepravidelny.IPZamestnavatel = odvodZamestnavatel
                    in_PamMzdyVypocetAktual.IpOdvodZamestnavatel = in_PamMzdyVypocetAktual.IpOdvodZamestnavatel + odvodZamestnavatel
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        in_PamMzdyVypocetAktual.IpOdvodZamestnavatel = in_PamMzdyVypocetAktual.IpOdvodZamestnavatel + odvodZamestnavatel
                        in_PamMzdyVypocetAktual.IpOdvodZamestnanec = in_PamMzdyVypocetAktual.IpOdvodZamestnanec + odvodZamestnanec
                        in_PamMzdyVypocetAktual.VymerZakladIPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladIPZamestnavatel + (obd2 + obd)
                        in_PamMzdyVypocetAktual.VymeriavaciZakladIPZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladIPZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                    End If
                End If

            ' VNezamestnanosti and FinPodpora share this case. Whether PFP was requested (directly
            ' or through the class field lPovodny_in_PoistenieFP) decides if the amounts go to the
            ' PFP fields or to the PvN fields.
            Case enumFondSP.VNezamestnanosti, enumFondSP.FinPodpora

                ' in_PoistenieFP is the original argument; only in_FondSP was rewritten to
                ' FinPodpora at the start.
                If in_PoistenieFP OrElse lPovodny_in_PoistenieFP Then

                    ' With fixed fund settings and PfPodpory off, nothing is recorded for PFP.
                    If _PP_Parametre.FondyPevneNastavenie And Not _PP_Parametre.PfPodpory Then

                    Else
                        If in_Spatne <> Nothing Then
                            ' PFP values are written for back periods after 202202 only, matching
                            ' the earlier exit for back periods before 202202.
                            If kluc > 202202 Then
                                prilohaNepravidelny.VZPfpZamestnavatel = obd2 + obd
                                in_PamMzdyVypocetAktual.VymerZakladPFPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladPFPZamestnavatel + (obd2 + obd)
                                prilohaNepravidelny.PfpZamestnavatel = odvodZamestnavatel
                                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatel = in_PamMzdyVypocetAktual.PfpOdvodZamestnavatel + odvodZamestnavatel
                            End If
                        Else
                            If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                                in_PamMzdyVypocetAktual.PfpOdvodZamestnavatel = in_PamMzdyVypocetAktual.PfpOdvodZamestnavatel + odvodZamestnavatel
                                in_PamMzdyVypocetAktual.VymerZakladPFPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladPFPZamestnavatel + (obd2 + obd)
                            End If
                        End If
                    End If

                Else
                    ' Without PFP the case records unemployment insurance for both employer and
                    ' employee.
                    If in_Spatne <> Nothing Then  ' znamy udaj na SP
                        prilohaNepravidelny.VZPvNZamestnanec = novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod
                        in_PamMzdyVypocetAktual.VymeriavaciZakladPvnZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladPvnZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                        prilohaNepravidelny.VZPvNZamestnavatel = obd2 + obd
                        in_PamMzdyVypocetAktual.VymerZakladPvNZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladPvNZamestnavatel + (obd2 + obd)
                        prilohaNepravidelny.PvNZamestnanec = odvodZamestnanec
                        in_PamMzdyVypocetAktual.PvnOdvodZamestnanec = in_PamMzdyVypocetAktual.PvnOdvodZamestnanec + odvodZamestnanec
                        prilohaNepravidelny.PvNZamestnavatel = odvodZamestnavatel
                        in_PamMzdyVypocetAktual.PvnOdvodZamestnavatel = in_PamMzdyVypocetAktual.PvnOdvodZamestnavatel + odvodZamestnavatel
                    Else
                        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                            in_PamMzdyVypocetAktual.PvnOdvodZamestnavatel = in_PamMzdyVypocetAktual.PvnOdvodZamestnavatel + odvodZamestnavatel
                            in_PamMzdyVypocetAktual.PvnOdvodZamestnanec = in_PamMzdyVypocetAktual.PvnOdvodZamestnanec + odvodZamestnanec
                            in_PamMzdyVypocetAktual.VymerZakladPvNZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladPvNZamestnavatel + (obd2 + obd)
                            in_PamMzdyVypocetAktual.VymeriavaciZakladPvnZamestnanec = in_PamMzdyVypocetAktual.VymeriavaciZakladPvnZamestnanec + (novyVZ_mimosubehPP_NaMinOdvod + novyVZ_NaMinOdvod)
                        End If
                    End If

                End If

            ' Úrazové and Garančné are employer-only, so only employer bases and contributions are
            ' recorded.
            Case enumFondSP.Úrazové
                If in_Spatne <> Nothing Then  ' znamy udaj na SP
                    prilohaNepravidelny.VZUPZamestnavatel = obd2 + obd
                    in_PamMzdyVypocetAktual.VymerZakladUPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladUPZamestnavatel + (obd2 + obd)
                    prilohaNepravidelny.UPZamestnavatel = odvodZamestnavatel
                    in_PamMzdyVypocetAktual.UpOdvodZamestnavatel = in_PamMzdyVypocetAktual.UpOdvodZamestnavatel + odvodZamestnavatel
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        in_PamMzdyVypocetAktual.UpOdvodZamestnavatel = in_PamMzdyVypocetAktual.UpOdvodZamestnavatel + odvodZamestnavatel
                        in_PamMzdyVypocetAktual.VymerZakladUPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladUPZamestnavatel + (obd2 + obd)
                    End If
                End If

            Case enumFondSP.Garančné
                If in_Spatne <> Nothing Then
                    prilohaNepravidelny.VZGPZamestnavatel = obd2 + obd
                    in_PamMzdyVypocetAktual.VymerZakladGPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladGPZamestnavatel + (obd2 + obd)
                    prilohaNepravidelny.GPZamestnavatel = odvodZamestnavatel
                    in_PamMzdyVypocetAktual.GpOdvodZamestnavatel = in_PamMzdyVypocetAktual.GpOdvodZamestnavatel + odvodZamestnavatel
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        in_PamMzdyVypocetAktual.GpOdvodZamestnavatel = in_PamMzdyVypocetAktual.GpOdvodZamestnavatel + odvodZamestnavatel
                        in_PamMzdyVypocetAktual.VymerZakladGPZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladGPZamestnavatel + (obd2 + obd)
                    End If
                End If

            ' RezervnýFond is employer-only as well.
            Case enumFondSP.RezervnýFond
                If in_Spatne <> Nothing Then
                    ' Unlike the other funds, the attachment base for RezervnýFond is added to the
                    ' stored value instead of being replaced.
                    prilohaNepravidelny.VZRFSZamestnavatel = prilohaNepravidelny.VZRFSZamestnavatel + (obd2 + obd)
                    in_PamMzdyVypocetAktual.VymerZakladRFSZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladRFSZamestnavatel + (obd2 + obd)
                    prilohaNepravidelny.RFSZamestnavatel = odvodZamestnavatel
                    in_PamMzdyVypocetAktual.RfsOdvodZamestnavatel = in_PamMzdyVypocetAktual.RfsOdvodZamestnavatel + odvodZamestnavatel
                Else
                    If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > -1 Then
                        in_PamMzdyVypocetAktual.RfsOdvodZamestnavatel = in_PamMzdyVypocetAktual.RfsOdvodZamestnavatel + odvodZamestnavatel
                        in_PamMzdyVypocetAktual.VymerZakladRFSZamestnavatel = in_PamMzdyVypocetAktual.VymerZakladRFSZamestnavatel + (obd2 + obd)
                    End If
                End If

        End Select

        ' Only the attachment is saved here. The record changes are left on
        ' in_PamMzdyVypocetAktual for the caller.
        If in_Spatne <> Nothing Then prilohaNepravidelny.Save()
    End Sub

End Class

End Namespace
