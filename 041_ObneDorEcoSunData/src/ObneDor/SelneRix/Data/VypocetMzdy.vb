' Builds part of a monthly payroll run for the period held in Rok and Mesiac, working through
' EditUOW and the shared dictionaries DictPamMzdyVypocet and DictPamMzdyVypocetPolozky.
' KontoPracovnehoCasu turns a month's deviation records into a chain of working-time account
' records, using the hourly rate from DajHodnotuKontaCasu, which in turn can fall back to
' MinimalnaHodinovaSadzbaStupenRezim. KontrolaMinimalnehoVZpreZP compares an employee's combined
' health insurance payments with a monthly minimum, pro-rates that minimum by covered days, and
' stores any shortfall on one employment. Two leave routines adjust gross pay and add M142 items,
' and NastavRozsahOdvodov writes contribution range strings into the rozsahZP and rozsahSP fields,
' which NastavRozsahOdvodovPreRozdelenie reads and then restores. The dictionary entries for the
' employee and the employment must already exist, because the code indexes them directly.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
    Partial Public Class VypocetMzdy
        Implements IDisposable

        ' Fields and constants of this class are declared in its EcoSun half (VypocetMzdy.vb, .14, .19, .21 in the part's root).

        Private Sub KontoPracovnehoCasu(ByRef lPracPomerOid As Guid)
            Dim oPamPP As tPamPracovnyPomer
            ' The next line dereferences the result, so an employment with this Oid must exist.
            ' The Guid is passed ByRef but is never changed.
            oPamPP = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Oid)}=?", lPracPomerOid))
            If Not oPamPP.SledovatKontoPracCasu Then
                Exit Sub
            End If

            Dim datAktualnyMesiac As Date

            datAktualnyMesiac = New Date(Rok, Mesiac, 1)
            ' The first day of the next month is used as an exclusive upper bound when looking up
            ' the latest earlier account record.
            datAktualnyMesiac = datAktualnyMesiac.AddMonths(1)

            Dim crtmultPamOdchylky As CriteriaOperator
            ' The criteria filter on the employment and the month number only. Sorting by Hodnota2
            ' ascending makes the records, and so the cumulative chain, follow the day order.
            crtmultPamOdchylky = CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(eparamOdchylky.Kod)} IN ('701','711','712')", oPamPP.Oid, Mesiac)
            Dim multiPamOdchylky As XPCollectionSun
            multiPamOdchylky = New XPCollectionSun(EditUOW, GetType(tPamOdchylky), crtmultPamOdchylky, New SortProperty(NameOf(tPamOdchylky.Hodnota2), SortingDirection.Ascending))

            If multiPamOdchylky.Count > 0 Then
                ' Max returns nothing when no earlier record exists, and CDate of Nothing gives
                ' Date.MinValue. In that case the lookup on the next lines is skipped and
                ' oPamKPCPredchadzajuciMesiac stays Nothing.
                Dim datPoslednaVaelticaKPC As Date = CDate(EditUOW.Evaluate(GetType(tPamKontoPracCasu), CriteriaOperator.Parse($"Max({NameOf(tPamKontoPracCasu.Datum)})"), CriteriaOperator.Parse($"{NameOf(tPamKontoPracCasu.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamKontoPracCasu.Datum)}<?", oPamPP.Oid, datAktualnyMesiac)))
                Dim oPamKPCPredchadzajuciMesiac As tPamKontoPracCasu = Nothing
                If datPoslednaVaelticaKPC > Date.MinValue Then
                    oPamKPCPredchadzajuciMesiac = EditUOW.FindObject(GetType(tPamKontoPracCasu), CriteriaOperator.Parse($"{NameOf(tPamKontoPracCasu.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamKontoPracCasu.Datum)}=?", oPamPP.Oid, datPoslednaVaelticaKPC))
                End If
                Dim decAktualnaHodnotaKPC As Decimal
                decAktualnaHodnotaKPC = 0

                Dim decAktualnaCiastkaKPC As Decimal
                decAktualnaCiastkaKPC = 0

                Dim datPrvyMesiac = New Date(Rok, Mesiac, 1)

                ' Despite its name, this holds the last day of the processed month: month 2 of a
                ' leap year gives the 29th.
                Dim datPrvyDenNasledujucehoMesiaca = datPrvyMesiac.AddMonths(1).AddDays(-1)

                '7. 1. 2026 Priprava na zmenu modulu Pracovny cas
                '17. 9. 2025 SelneRix-0961 Základ pre priradenie sadzby v KPC pri nástupe SMC
                Dim oPamKPCSMCBihomMesiaca As tPamKontoPCDohoda

                ' Finds an agreement that overlaps the month, meaning it starts on or before the
                ' month's last day and either ends on or after the first day or has no end.
                oPamKPCSMCBihomMesiaca = EditUOW.FindObject(GetType(tPamKontoPCDohoda), CriteriaOperator.Parse($"{NameOf(tPamKontoPCDohoda.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamKontoPCDohoda.Zaciatok)}<=? And ({NameOf(tPamKontoPCDohoda.Koniec)}>=? Or Isnull({NameOf(tPamKontoPCDohoda.Koniec)}))", oPamPP.Oid, datPrvyDenNasledujucehoMesiaca, datPrvyMesiac))

                If oPamKPCSMCBihomMesiaca IsNot Nothing Then
                    ' Both the month and the year of PocStavDatum must match the processed period
                    ' before the agreement's initial state replaces the carried balance.
                    If oPamKPCSMCBihomMesiaca.PocStavDatum.Month = Mesiac AndAlso oPamKPCSMCBihomMesiaca.PocStavDatum.Year = Rok Then
                        decAktualnaCiastkaKPC = oPamKPCSMCBihomMesiaca.PocStavCiastka
                        decAktualnaHodnotaKPC = oPamKPCSMCBihomMesiaca.PocStavHodiny
                        'aktuálny mesiac cerpania je prvym mesiacom aktualnej dohody o SMC, jej zaciatok a nie predchadzajuci stav predoslej dohody!!!
                    Else 'vyplň údaje pre prvý mesiac dohody o SMC, kde je ocakavaný zaciatočný stav KPC
                        ' An agreement that began earlier continues from the last account record.
                        ' Its own initial state is used only when no record exists yet.
                        If Not oPamKPCPredchadzajuciMesiac Is Nothing Then
                            decAktualnaHodnotaKPC = oPamKPCPredchadzajuciMesiac.KumulativneHodiny
                            decAktualnaCiastkaKPC = oPamKPCPredchadzajuciMesiac.KumulativneCiastka
                        Else
                            decAktualnaHodnotaKPC = oPamKPCSMCBihomMesiaca.PocStavHodiny
                            decAktualnaCiastkaKPC = oPamKPCSMCBihomMesiaca.PocStavCiastka
                        End If
                    End If
                Else
                    ' Without an agreement, the opening balance is the last record's cumulative
                    ' values, or zero if there are none.
                    If Not oPamKPCPredchadzajuciMesiac Is Nothing Then
                        decAktualnaHodnotaKPC = oPamKPCPredchadzajuciMesiac.KumulativneHodiny
                        decAktualnaCiastkaKPC = oPamKPCPredchadzajuciMesiac.KumulativneCiastka
                    End If
                End If


                Dim oPamKPCPPMesiac As tPamKontoPracCasu = Nothing
                ' The opening record is created only for a nonzero balance. Its Datum of
                ' Date.MinValue sets it apart from the day records, and its fund and rate fields
                ' are zeroed.
                If decAktualnaHodnotaKPC <> 0 OrElse decAktualnaCiastkaKPC <> 0 Then
                    oPamKPCPPMesiac = New tPamKontoPracCasu(EditUOW) With {
                    .Datum = Date.MinValue,
                    .PracovnyPomer = oPamPP,
                    .Mesiac = Mesiac,
                    .Rok = Rok,
                    .KumulativneHodiny = decAktualnaHodnotaKPC,
                    .KumulativneCiastka = decAktualnaCiastkaKPC,
                        .HodinovaSadzba = 0,
                        .MesacnyHodinovyFond = 0,
                        .MesacnaMzda = 0,
                        .MesacnyDnovyFond = 0,
                        .DennyPracovnyFond = 0
                    }
                End If

                '17. 9. 2025 SelneRix-0961 Základ pre priradenie sadzby v KPC pri nástupe SMC
                Dim decHodinovaSadzba = DajHodnotuKontaCasu(oPamPP)

                Dim datDatum As Date
                For Each oPamOdchylka As tPamOdchylky In multiPamOdchylky
                    ' A Hodnota2 of 0 is skipped, because it is used as the day of the month below
                    ' and as the key into PamCas(0), and day 0 would make New Date throw.
                    If oPamOdchylka.Hodnota2 = 0 Then
                        Continue For
                    End If

                    If oPamOdchylka.Odchylka.Kod = "713" Then
                        datDatum = New Date(Rok, Mesiac, Convert.ToInt32(oPamOdchylka.Hodnota1))
                    Else
                        ' Hodnota2 must be a valid day number for the month, otherwise the Date
                        ' constructor throws ArgumentOutOfRangeException.
                        datDatum = New Date(Rok, Mesiac, Convert.ToInt32(oPamOdchylka.Hodnota2))
                    End If

                    oPamKPCPPMesiac = New tPamKontoPracCasu(EditUOW) With {
                        .Datum = datDatum,
                        .PracovnyPomer = oPamPP,
                        .Mesiac = Mesiac,
                        .Rok = Rok
                    }
                    With oPamKPCPPMesiac
                        Select Case oPamOdchylka.Odchylka.Kod
                            ' Example: Hodnota1 = 9 worked hours, PamCas(0)(Hodnota2) = 8 and rate
                            ' 10.50 give worked 94.50, paid 84.00 and a difference of 1 hour or
                            ' 10.50. The amount difference rounds the hour difference times the
                            ' rate, not the difference of the two rounded amounts.
                            Case "701"

                                .OdpracovaneHodiny = oPamOdchylka.Hodnota1
                                .OdpracovaneCiastka = Math.Round(oPamOdchylka.Hodnota1 * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                                .VyplateneHodiny = PamCas(0)(oPamOdchylka.Hodnota2)
                                .VyplateneCiastka = Math.Round(PamCas(0)(oPamOdchylka.Hodnota2) * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)


                                .RozdielHodiny = oPamOdchylka.Hodnota1 - PamCas(0)(oPamOdchylka.Hodnota2)
                                .RozdielCiastka = Math.Round((.OdpracovaneHodiny - .VyplateneHodiny) * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                            ' Here Hodnota1 is added on top of PamCas(0)(Hodnota2). With 8 and 2,
                            ' worked is 10 hours, paid is 8 hours and the difference is +2 hours.
                            Case "711"

                                .OdpracovaneHodiny = PamCas(0)(oPamOdchylka.Hodnota2) + oPamOdchylka.Hodnota1
                                .OdpracovaneCiastka = Math.Round(.OdpracovaneHodiny * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                                .VyplateneHodiny = PamCas(0)(oPamOdchylka.Hodnota2)
                                .VyplateneCiastka = Math.Round(PamCas(0)(oPamOdchylka.Hodnota2) * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                                .RozdielHodiny = oPamOdchylka.Hodnota1
                                .RozdielCiastka = Math.Round(oPamOdchylka.Hodnota1 * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                            ' Here Hodnota1 is subtracted. In the difference the PamCas(0) terms
                            ' cancel, so with 8 and 2, worked is 6 hours and the difference is -2
                            ' hours.
                            Case "712"

                                .OdpracovaneHodiny = PamCas(0)(oPamOdchylka.Hodnota2) - oPamOdchylka.Hodnota1
                                .OdpracovaneCiastka = Math.Round(.OdpracovaneHodiny * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                                .VyplateneHodiny = PamCas(0)(oPamOdchylka.Hodnota2)
                                .VyplateneCiastka = Math.Round(PamCas(0)(oPamOdchylka.Hodnota2) * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)


                                .RozdielHodiny = PamCas(0)(oPamOdchylka.Hodnota2) - oPamOdchylka.Hodnota1 - PamCas(0)(oPamOdchylka.Hodnota2)
                                .RozdielCiastka = Math.Round(.RozdielHodiny * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)

                        End Select
                        ' Each record's cumulative values are the running balance plus this
                        ' record's difference. The running balance then moves forward, so each
                        ' later record builds on the one before it.
                        .KumulativneHodiny = decAktualnaHodnotaKPC + .RozdielHodiny
                        .KumulativneCiastka = decAktualnaCiastkaKPC + .RozdielCiastka

                        .HodinovaSadzba = decHodinovaSadzba
                        .MesacnyHodinovyFond = PlanovanyFondHodiny
                        ' MesacnaMzda is the planned monthly hour fund times the rate, rounded
                        ' half away from zero. For example, 168 h at 10.00 gives 1680.00.
                        .MesacnaMzda = Math.Round(PlanovanyFondHodiny * decHodinovaSadzba, 2, MidpointRounding.AwayFromZero)
                        .MesacnyDnovyFond = PlanovanyFondDni
                        .DennyPracovnyFond = PamCas(0)(oPamOdchylka.Hodnota2)

                        decAktualnaHodnotaKPC = .KumulativneHodiny
                        decAktualnaCiastkaKPC = .KumulativneCiastka

                        ' The indexers throw if the employee or the employment is missing from
                        ' DictPamMzdyVypocet. The entry is written back so the change holds even
                        ' if PamMzdyVypocet is a value type, and after the loop it holds the last
                        ' record's date and totals.
                        Dim oPamMzdyVypocetAktualnyv3 As PamMzdyVypocet = DictPamMzdyVypocet(oPamPP.Zamestnanec.Oid)(oPamPP.Oid)
                        oPamMzdyVypocetAktualnyv3.PoslednyDatumKPC = .Datum
                        oPamMzdyVypocetAktualnyv3.KumulativneHodinyKPC = .KumulativneHodiny
                        oPamMzdyVypocetAktualnyv3.KumulatinveCiastkaKPC = .KumulativneCiastka
                        DictPamMzdyVypocet(oPamPP.Zamestnanec.Oid)(oPamPP.Oid) = oPamMzdyVypocetAktualnyv3

                    End With
                Next oPamOdchylka
            End If
        End Sub

        ''' <summary>
        ''' Returns the hourly rate for the account. For monthly-paid employments it is salary
        ''' divided by the planned hour fund; for other employments it is the M003 item raised to a
        ''' minimum.
        ''' </summary>
        Private Function DajHodnotuKontaCasu(ByRef in_pracPomer As tPamPracovnyPomer) As Decimal
            Dim decHodinovaSadzba As Decimal = 0

            Dim datPrvyDenMesiaca As New Date(Rok, Mesiac, 1)
            Dim datPrvyMesiacNasledujuciRok As New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1)
            ' datMax, the day before the computed following date, is the upper bound of the
            ' validity window used in both salary queries below.
            Dim datMax As Date = datPrvyMesiacNasledujuciRok.AddDays(-1)
            If in_pracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                ' With a zero planned fund, no division is made and the rate stays 0.
                If PlanovanyFondHodiny <> 0 Then
                    Dim decSucetMzdySadzba As Decimal = 0
                    'nacitam vsetky zalozky sadzba v roku a mesiaci... Povodny ciastkovy mechanizmus zaloziek...
                    decSucetMzdySadzba = CDec(EditUOW.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse($"SUM({NameOf(tPamMzdove.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdove.PamPracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And ({NameOf(tPamMzdove.PlatnostOd)}<=? And({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))) And {NameOf(tPamMzdove.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)} IN ('M002', 'M1_002', 'M1_010', 'M1_013')", in_pracPomer.Oid, datMax, datPrvyDenMesiaca)))
                    ' If the employment ends in the processed month, the sum is replaced by the
                    ' total of this month's already computed M129 items.
                    If in_pracPomer.Koniec IsNot Nothing AndAlso in_pracPomer.Koniec <> Date.MinValue AndAlso in_pracPomer.Koniec.Value.Month = Mesiac AndAlso in_pracPomer.Koniec.Value.Year = Rok Then
                        Dim switchMzdoveNahrady As List(Of PamMzdyVypocetPolozky)

                        ' The employment must have an entry in DictPamMzdyVypocetPolozky, or the
                        ' indexer throws.
                        switchMzdoveNahrady = (DictPamMzdyVypocetPolozky(in_pracPomer.Oid)).FindAll(Function(c) c.Rok = Rok And c.Mesiac = Mesiac And c.MzdovaPolozka.Kod = "M129")
                        decSucetMzdySadzba = switchMzdoveNahrady.Sum(Function(v) v.Ciastka)
                    End If
                    ' Example: a sum of 1680 over a fund of 168 hours gives a rate of 10.
                    decHodinovaSadzba = (decSucetMzdySadzba) / PlanovanyFondHodiny
                End If
            Else 'ostatné úväzky platené za splnenie pracovného úkolu
                ' Reads Ciastka of an M003 item valid in the window. When none matches, CDec of
                ' Nothing gives 0, and the minimum below then applies.
                decHodinovaSadzba = CDec(EditUOW.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse($"{NameOf(tPamMzdove.Ciastka)}"), CriteriaOperator.Parse($"{NameOf(tPamMzdove.PamPracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And ({NameOf(tPamMzdove.PlatnostOd)}<=? And({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))) And {NameOf(tPamMzdove.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)}=?", in_pracPomer.Oid, datMax, datPrvyDenMesiaca, "M003")))
                Dim decMinimalnaHodinovaSadzba As Decimal

                ' Passing 1 fixes the difficulty level, so only the regime is derived from the
                ' employment.
                decMinimalnaHodinovaSadzba = MinimalnaHodinovaSadzbaStupenRezim(in_pracPomer, PamNastaveniaGlobal, 1)
                If decHodinovaSadzba < decMinimalnaHodinovaSadzba Then decHodinovaSadzba = decMinimalnaHodinovaSadzba
            End If
            Return decHodinovaSadzba
        End Function

        ''' <summary>
        ''' Looks up a minimum hourly rate in the global settings by difficulty level and regime. A
        ''' 0 argument means the value is derived from the employment.
        ''' </summary>
        Private Function MinimalnaHodinovaSadzbaStupenRezim(ByRef in_PracovnyPomer As tPamPracovnyPomer,
                                                    ByRef in_PamNastaveniaGlobal As tNastaveniaPamGlobal,
                                                    Optional ByVal in_StupenNarocnosti As Integer = 0,
                                                    Optional ByVal in_Rezim As Integer = 0) As Decimal

            '25. 8. 2025 SelneRix-0950 Chyba v urceni rezimu !!! Uvazok PP s 20 h nie je rezim 1 pri 5.5 tyzdennej pacovnej dobe v zavislosti od roku !!!
            If in_Rezim = 0 Then
                in_Rezim = 1
                ' The regime is 3 or 2 when the employment's weekly hours equal the matching
                ' threshold in the settings, and 1 otherwise. Rezim3Hod is tested first.
                If (in_PracovnyPomer.Parametre.UvazokHodinZP = PamNastaveniaGlobal.Rezim3Hod) Then
                    in_Rezim = 3
                ElseIf (in_PracovnyPomer.Parametre.UvazokHodinZP = PamNastaveniaGlobal.Rezim2Hod) Then
                    in_Rezim = 2
                End If
            End If
            If in_StupenNarocnosti = 0 Then
                ' A derived level is clamped to the range 1 to 6. For example, a stored 0 becomes
                ' 1 and a stored 9 becomes 6.
                in_StupenNarocnosti = in_PracovnyPomer.Parametre.StupenNarocnosti
                If in_StupenNarocnosti < 1 Then in_StupenNarocnosti = 1
                If in_StupenNarocnosti > 6 Then in_StupenNarocnosti = 6
            End If

            ' The property name is built from both values: level 2 with regime 3 reads
            ' StupNaroc2Rezim3. The thresholds above come from the PamNastaveniaGlobal field,
            ' while the value is read from the parameter.
            Dim DecMinimalnaHodinovaSadzba As Decimal = in_PamNastaveniaGlobal.GetMemberValue($"StupNaroc{in_StupenNarocnosti}Rezim{in_Rezim}")
            Return DecMinimalnaHodinovaSadzba
        End Function

        Private Function DajRokMesiacAkoCislo(ByVal in_Datum As Date) As Integer
            Dim lMesiac As String = in_Datum.Month.ToString.PadLeft(2, "0")
            Dim lRok As String = in_Datum.Year.ToString
            ' The month is padded to two digits and the concatenated text is converted implicitly
            ' to Integer. Month 3 yields the year's digits followed by 03.
            DajRokMesiacAkoCislo = lRok & lMesiac
        End Function

        ''' <summary>
        ''' Deducts the still unrecovered overdrawn leave (in_Precerpana minus in_Zrazena) from
        ''' gross pay, but never below zero, and records the amount actually deducted as a negative
        ''' M142 item.
        ''' </summary>
        Private Sub ZrazitPrecerpanuDovolenku(ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, ByVal in_Precerpana As Decimal, ByVal in_Zrazena As Decimal)
            Dim lPamMzdoveVypocetPolozky As List(Of PamMzdyVypocetPolozky)
            lPamMzdoveVypocetPolozky = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

            Dim lZostatokZrazky As Decimal = in_Precerpana - in_Zrazena
            Dim decNahradaKrat As Decimal = lZostatokZrazky
            ' Example: gross 100 with 150 still to recover deducts only 100 and leaves gross at 0.
            ' Gross 200 deducts the full 150.
            If in_PamMzdyVypocetAktual.HrubaMzda >= lZostatokZrazky Then
                in_PamMzdyVypocetAktual.HrubaMzda = in_PamMzdyVypocetAktual.HrubaMzda - lZostatokZrazky
            Else
                decNahradaKrat = in_PamMzdyVypocetAktual.HrubaMzda
                in_PamMzdyVypocetAktual.HrubaMzda = 0

            End If
            Dim oDefinPolozka As tDefiniciaMzdovaPolozka
            oDefinPolozka = VytvorAktualnuDefiniciuMzdovejPolozky("M142", Nothing, 0, 0)
            ' The deduction is stored as a negative amount on the employment's item list taken
            ' from DictPamMzdyVypocetPolozky.
            TestVytvorenieMzdovejPolozky(lPamMzdoveVypocetPolozky, oDefinPolozka, decNahradaKrat * (-1), 0)
            in_PamMzdyVypocetAktual.PrecerpanaDovZrazene = decNahradaKrat
        End Sub

        ''' <summary>
        ''' Acts only when the leave amount is negative. Zero or positive amounts return at once.
        ''' </summary>
        Private Sub KontrolaPrecerpaniaDovolenky(ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, ByRef in_PamMZdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByVal in_CiastkaZaDovolenku As Decimal)
            If in_CiastkaZaDovolenku >= 0 Then
                Exit Sub
            End If

            Dim castkaNaVrateniePrecerpaneDovolenky As Decimal = Math.Abs(in_PamMzdyVypocetAktual.HrubaMzda)
            Dim decCiastkaZaDovolenkuAbs As Decimal = Math.Abs(in_CiastkaZaDovolenku)
            ' When gross is at most the absolute leave amount, its absolute value is added back. A
            ' gross of -50 gains 50 and ends at 0, and that 50 is recorded as PrecerpanaDovolenka
            ' and as a positive M142 item.
            If in_PamMzdyVypocetAktual.HrubaMzda <= decCiastkaZaDovolenkuAbs Then
                in_PamMzdyVypocetAktual.HrubaMzda = in_PamMzdyVypocetAktual.HrubaMzda + castkaNaVrateniePrecerpaneDovolenky
                decCiastkaZaDovolenkuAbs = decCiastkaZaDovolenkuAbs - castkaNaVrateniePrecerpaneDovolenky
                in_PamMzdyVypocetAktual.PrecerpanaDovolenka = castkaNaVrateniePrecerpaneDovolenky
                Dim oMzdovaPolozkaDefin As tDefiniciaMzdovaPolozka
                oMzdovaPolozkaDefin = VytvorAktualnuDefiniciuMzdovejPolozky("M142", Nothing, 0, 0)
                TestVytvorenieMzdovejPolozky(in_PamMZdyVypocetPolozky, oMzdovaPolozkaDefin, castkaNaVrateniePrecerpaneDovolenky, 0)
                Dim decCiastkaDoslednoSpotrebovana As Decimal = 0
            End If
        End Sub

        ''' <summary>
        ''' Tops up health insurance to the monthly minimum. It totals employee and employer
        ''' payments over all of the employee's employments, pro-rates the minimum by insured days,
        ''' and stores the shortfall on the first eligible employment.
        ''' </summary>
        Private Sub KontrolaMinimalnehoVZpreZP(ByVal in_Zamestnanec As tPamKmen)
            Dim decOdvodZP As Decimal
            'SelneRix - Pre všetkenu ukladané dohody a úväzky o výkone prác a aj pre výkon prác vykonávaný mimo pracovného pomeru na základe § 228 
            'ods. 3 zákona č. 311/2001 Z. z. v znení neskorších predpisov rozdeľovať vymeriavací základ podľa vzťahovaných mesiacov, 
            'nakoľko Sociálna poisťovňa túto skutočnosť zisťuje od každého dňa kalendárneho mesiaca a nie všetky dňa od nástupu do práce.
            MinOdvodDoZdravPoist = DajMinimalnyOdvodDoZP(EditUOW.AplikaciaData.ROT.ObdobieRokMesiac)
            decOdvodZP = 0

            For lPamVypocetInd As Integer = 0 To DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys.Count - 1
                decOdvodZP = decOdvodZP + DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamVypocetInd)).ZdravotnePoistenieZamestnanec
                decOdvodZP = decOdvodZP + DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamVypocetInd)).ZdravotnePoistenieZamestnavatel
            Next

            ' The top-up is considered only when the total is below the minimum and insured-day
            ' data exist for the employee.
            If decOdvodZP < MinOdvodDoZdravPoist AndAlso DictDniZdravotnehoPoistenia.ContainsKey(in_Zamestnanec.Oid) Then
                Dim lPocetDniVMesiaci As Integer
                lPocetDniVMesiaci = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
                Dim lDictDniZdravotnehoPoistenia As Dictionary(Of Guid, Integer())
                Dim lDictDniNemocenskehoPoistenia As Dictionary(Of Guid, Integer())

                lDictDniZdravotnehoPoistenia = DictDniZdravotnehoPoistenia(in_Zamestnanec.Oid)
                lDictDniNemocenskehoPoistenia = DictDniNemocenskehoPoistenia(in_Zamestnanec.Oid)
                Dim lPocetDniVMesiaciPracovnehPomeru As Integer = 0

                If lDictDniZdravotnehoPoistenia.Count > 0 Then
                    ' Counts each calendar day at most once, when some employment has nonzero
                    ' values in both the health and the sickness day arrays for that day. Day
                    ' numbers run from 1, so each array needs at least days+1 slots.
                    For lDenCount As Integer = 1 To lPocetDniVMesiaci
                        For lPamPP As Integer = 0 To lDictDniZdravotnehoPoistenia.Count - 1
                            ' An employment with irregular income that is not an agreement worker
                            ' adds nothing on ordinary days. It makes the day count only on the
                            ' month's last day. Employments are matched to the day arrays by key
                            ' position, so both dictionaries need the same key order.
                            If DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamPP)).NepravidelnyPrijem = True AndAlso DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamPP)).Dohodar = False Then
                                If lDenCount = lPocetDniVMesiaci Then
                                    lPocetDniVMesiaciPracovnehPomeru += 1
                                    Exit For
                                End If
                                Continue For
                            End If
                            If lDictDniZdravotnehoPoistenia(lDictDniZdravotnehoPoistenia.Keys(lPamPP))(lDenCount) <> 0 AndAlso lDictDniNemocenskehoPoistenia(lDictDniZdravotnehoPoistenia.Keys(lPamPP))(lDenCount) <> 0 Then
                                lPocetDniVMesiaciPracovnehPomeru += 1
                                Exit For
                            End If
                        Next
                    Next
                End If
                ' Example: a minimum of 40.00, a 30-day month and 15 covered days give 40.00 / 30
                ' × 15 = 20.00. The result is truncated, not rounded, to cents.
                If lPocetDniVMesiaci > lPocetDniVMesiaciPracovnehPomeru Then
                    'SelneRix - Pre všetkenu ukladané dohody a úväzky o výkone prác a aj pre výkon prác vykonávaný mimo pracovného pomeru na základe § 228 
                    'ods. 3 zákona č. 311/2001 Z. z. v znení neskorších predpisov rozdeľovať vymeriavací základ podľa vzťahovaných mesiacov, 
                    'nakoľko Sociálna poisťovňa túto skutočnosť zisťuje od každého dňa kalendárneho mesiaca a nie všetky dňa od nástupu do práce.
                    MinOdvodDoZdravPoist = (Math.Floor(((MinOdvodDoZdravPoist / CDec(lPocetDniVMesiaci)) * CDec(lPocetDniVMesiaciPracovnehPomeru)) * 100)) / 100

                End If

                Dim decDopocetDoMinPreZPZnec As Decimal

                decDopocetDoMinPreZPZnec = MinOdvodDoZdravPoist - decOdvodZP

                ' Only a positive shortfall is stored. It goes to the first employment flagged
                ' Prvy that is not skipped by the check below, and the loop then stops.
                If decDopocetDoMinPreZPZnec > 0 Then
                    For lPamVypocetInd As Integer = 0 To DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys.Count - 1
                        Dim oPamPP As tPamPracovnyPomer = EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Oid)}=?", DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamVypocetInd)))
                        ' Employments whose employee is not in the socially insured state, or
                        ' whose SP employee type is one of the listed codes, never receive the
                        ' top-up.
                        If oPamPP.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Sociálne_poistený OrElse "|ZECD3|ZECD3N|ZECODV|".Contains("|" & oPamPP.Parametre.DruhRLFO.TypZamestnancaSP & "|") Then
                            Continue For
                        End If
                        If DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamVypocetInd)).Prvy Then
                            Dim lPamMzdyVypocetAktual As PamMzdyVypocet
                            lPamMzdyVypocetAktual = DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamVypocetInd))
                            lPamMzdyVypocetAktual.DopocetDoMinPreZPZnec = decDopocetDoMinPreZPZnec
                            ' The modified entry is stored back into the dictionary so the change
                            ' holds even if PamMzdyVypocet is a value type.
                            DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(lPamVypocetInd)) = lPamMzdyVypocetAktual
                            Exit For
                        End If
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' The argument is a year-month number such as the result of DajRokMesiacAkoCislo. Cases
        ''' are checked from the highest threshold down, so the first one reached applies, and a
        ''' value below every threshold returns 0.
        ''' </summary>
        Private Function DajMinimalnyOdvodDoZP(ByVal in_Rok As Integer) As Decimal
            Dim DecMinimalnyOdvodDoZP As Decimal

            DecMinimalnyOdvodDoZP = 0

            Select Case in_Rok
                Case Is >= 202601
                    DecMinimalnyOdvodDoZP = 45.45D

                Case Is >= 202501
                    DecMinimalnyOdvodDoZP = 41.08D

                Case Is >= 202403
                    DecMinimalnyOdvodDoZP = 40.32D
                Case Is >= 202401
                    DecMinimalnyOdvodDoZP = 40.32D
                Case Is >= 202308
                    DecMinimalnyOdvodDoZP = 32.81D
                Case Is >= 202301
                    DecMinimalnyOdvodDoZP = 32.81D
            End Select

            Return DecMinimalnyOdvodDoZP
        End Function

        ''' <summary>
        ''' Sets rozsahZP to one character and rozsahSP to seven characters, built from the pozicie
        ''' array.
        ''' </summary>
        Public Sub NastavRozsahOdvodov(in_PracPomer As tPamPracovnyPomer, in_ZdravotnyStav As enumZdravotnyStav, Optional in_Zamestnanec As tPamKmen = Nothing)
            Dim lPamKmenParam As tPamKmenParametre
            Dim lPamPPParam As tPamPracovnyPomerParametre
            Dim pozicie() As String

            ' This employment kind gets all-zero ranges and skips the rest of the logic.
            If in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then
                rozsahZP = "0"
                rozsahSP = "0000000"
            Else
                rozsahZP = "1"
                pozicie = {"1", "1", "1", "1", "1", "0", "1"}

                lPamPPParam = in_PracPomer.Parametre
                ' The employee parameters come from the employment. The optional in_Zamestnanec is
                ' used only when those are missing.
                lPamKmenParam = in_PracPomer?.Zamestnanec?.PamKmenParametre
                If IsNothing(lPamKmenParam) AndAlso IsNothing(in_Zamestnanec) = False Then
                    lPamKmenParam = in_Zamestnanec.PamKmenParametre
                End If

                ' Two SP employee type numbers replace the default positions and clear the health
                ' range. The second check runs after the first, so if both matched, the second
                ' would win.
                If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PamCas_PracovneVolnoBezNahrady Then
                    rozsahZP = "0"
                    pozicie = {"0", "0", "0", "0", "1", "1", "0"}
                End If

                If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PamCas_SprevadzanieClenaRodiny Then
                    rozsahZP = "0"
                    pozicie = {"0", "1", "0", "0", "0", "0", "0"}
                End If


                ' The enum's numeric value, as text, is searched for in the list: a value of 20
                ' gives "20", which is found.
                If "10,20,30,".Contains(CInt(lPamPPParam.DruhPracovnehoPomeru).ToString) Then
                    If lPamPPParam.FondyPevneNastavenie = False Then
                        ' The helper routines receive the pozicie array itself, so any change they
                        ' make to its elements ends up in rozsahSP.
                        NastaveniaPodlaDruhuZamestnania(pozicie, in_PracPomer, in_ZdravotnyStav, in_Zamestnanec)

                    Else
                        PevneNastavenie(pozicie, lPamPPParam)

                    End If
                Else
                    If lPamPPParam.FondyPevneNastavenie Then
                        PevneNastavenie(pozicie, lPamPPParam)
                    Else
                        DohodariNastavenie(pozicie, lPamPPParam, lPamKmenParam, in_ZdravotnyStav)
                        DohodariNastavenieZP(pozicie, lPamPPParam, lPamKmenParam, in_ZdravotnyStav)
                    End If
                End If
                '-----------------------------------------
                rozsahSP = String.Empty
                ' Concatenates the seven positions in order. For example, the default array gives
                ' "1111101".
                For i As Integer = 0 To pozicie.Length - 1
                    rozsahSP &= pozicie(i)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Computes the ranges for one employment and stores them in slot 1, when in_Poradie is 1,
        ''' or in slot 2, for any other value, of that employment's PamRozsahSP record. The
        ''' class-level range fields are left unchanged.
        ''' </summary>
        Private Sub NastavRozsahOdvodovPreRozdelenie(ByVal in_Poradie As Integer, ByVal in_PracPomer As tPamPracovnyPomer, in_ZdravotnyStav As enumZdravotnyStav, Optional in_Zamestnanec As tPamKmen = Nothing)
            Dim lRozsahSPZaloha As String
            Dim lRozsahZPZaloha As String

            '4.10.2022 Zapisat prvy aj druhy rozsah na prvy a aj na dalsi PP
            lRozsahSPZaloha = rozsahSP
            lRozsahZPZaloha = rozsahZP

            NastavRozsahOdvodov(in_PracPomer, in_ZdravotnyStav, in_Zamestnanec)
            Dim Zaznam As PamRozsahSP
            ' The indexers throw if the employee or the employment is missing from
            ' dictPamRozsahPreSP. A record of Nothing is skipped and nothing is stored.
            Zaznam = dictPamRozsahPreSP(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)
            If Not IsNothing(Zaznam) Then
                If in_Poradie = 1 Then
                    Zaznam.RozsahPreSP1 = rozsahSP
                    Zaznam.ZdravStav1 = in_ZdravotnyStav
                Else
                    Zaznam.RozsahPreSP2 = rozsahSP
                    Zaznam.ZdravStav2 = in_ZdravotnyStav
                End If
                dictPamRozsahPreSP(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid) = Zaznam
            End If
            ' Restoring the fields keeps the caller's ranges unchanged, because the computed
            ' values were needed only for the stored record.
            rozsahSP = lRozsahSPZaloha
            rozsahZP = lRozsahZPZaloha
        End Sub

    End Class
End Namespace
