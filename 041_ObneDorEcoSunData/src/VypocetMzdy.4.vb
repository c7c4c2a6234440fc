' Computes the contribution of one social insurance fund for an employment in the processed month.
' VypocitajOdvod first builds the fund's base from the employment's payroll items through
' DajVymeriavaciZakladPreSP. It then trims that base for in_Dividendy, for selected items under a
' global setting, for the OOP_Rodic amount, and for a change dated by ZdravotnyStavOd. When the
' month holds irregular income, the base is spread over the months in
' ZoznamMesiacovPreRozratanieVZ and VypocitajOdvodSub runs once per month; concurrency sums are
' cached per month in DictSumSubehNepravid and EditUOW is committed afterwards. Otherwise
' VypocitajOdvodSub runs once for the processed month, with ZnizMaxVZ and lPovodny_in_PoistenieFP
' as shared class state.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' NACITAVANIE UVAZOVANIE OHLADOM OD DO PRE VYPOCET VZ Z NEPRAVIDELNYCH PRIJMOV
    ''' </summary>
    Private Sub VypocitajOdvod(ByVal in_PoistenieFP As Boolean, ByVal in_FondSP As enumFondSP, ByVal in_PracPomer As tPamPracovnyPomer, ByVal in_ZdravStav As enumZdravotnyStav, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, ByVal in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody, ByVal in_SumMaxSubeh() As Decimal, ByVal in_SumMaxMimoSubeh() As Decimal, ByVal in_SumMinSubeh() As Decimal, ByVal in_SumMinMimoSubeh() As Decimal, ByVal in_SumMaxSubehNepravid() As Decimal, ByVal in_SumMaxMimoSubehNepravid() As Decimal, ByVal in_SumMinSubehNepravid() As Decimal, ByVal in_SumMinMimoSubehNepravid() As Decimal, Optional ByVal in_Dividendy As Boolean = False, Optional in_PocetDni As Integer = 0)
        ' Uses the shared EditUOW when the pushed year equals the processed year; for any other
        ' year a separate unit of work is opened for Rok and disposed at the end of the method.
        ' Only DajVymeriavaciZakladPreSP receives LocUOW; every other lookup here goes through
        ' EditUOW.
        Dim LocUOW As UnitOfWorkEcoSun
        If PushRok = Rok Then
            LocUOW = EditUOW
        Else
            LocUOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, Rok)
        End If

        ' Stays 0 when no payroll items exist for this employment or the fund matches no case
        ' below, so such calls go on with a zero base.
        Dim VymeriavaciZakladFonduSP As Decimal = 0D
        ' Starts as the caller's rate record; in the irregular-income loop it is replaced by the
        ' record valid for each recalculated month.
        Dim in_OdvodyDoSocPoistovneNepravid As tSocPoistovnaOdvody = in_OdvodyDoSocPoistovne
        Dim lOdvodyDoSocPoistovneNepravid_PrepsatRA As Boolean = True

        ' The flag handed to DajVymeriavaciZakladPreSP is cleared when the insurer's state code
        ' Skratka2 is anything other than "SK".
        If in_OdvodyDoSocPoistovne.OdvodPreStat.Skratka2 <> "SK" Then lOdvodyDoSocPoistovneNepravid_PrepsatRA = False

        Dim lFiltered As List(Of PamMzdyVypocetPolozky)

        ' Payroll items are cached per employment Oid; without an entry, base building and every
        ' deduction in this block are skipped.
        If DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then
            lFiltered = DictPamMzdyVypocetPolozky.Item(in_PracPomer.Oid)

            ' Each fund passes its own name string; the first argument is the variable that the
            ' rest of the method adjusts.
            Select Case in_FondSP
                Case enumFondSP.Nemocenské
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "Nemocenske", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case enumFondSP.Starobné
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "Starobne", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case enumFondSP.Invalidné
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "Invalidne", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case enumFondSP.VNezamestnanosti
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "VNezamestnanosti", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case enumFondSP.Úrazové
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "Urazove", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case enumFondSP.Garančné
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "Garancne", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case enumFondSP.RezervnýFond
                    DajVymeriavaciZakladPreSP(VymeriavaciZakladFonduSP, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, in_FondSP, "RezervnyFond", lOdvodyDoSocPoistovneNepravid_PrepsatRA, in_OdvodyDoSocPoistovneNepravid, LocUOW, lFiltered)
                Case Else

            End Select
            ' With in_Dividendy set, the base drops by the stored dividend base and by the
            ' processed month's items flagged Nemocenske and coded M2_197 or M2_297.
            If in_Dividendy Then
                VymeriavaciZakladFonduSP = (VymeriavaciZakladFonduSP - in_PamMzdyVypocetAktual.VymeriavaciZakladZPDividendy)
                VymeriavaciZakladFonduSP = (VymeriavaciZakladFonduSP - lFiltered.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Nemocenske = True And (x.MzdovaPolozka.Kod = "M2_197" Or x.MzdovaPolozka.Kod = "M2_297")).Sum(Function(c) c.Ciastka))
            End If
            If in_PracPomer.PoistenecPFP = True Then
                If PamNastaveniaGlobal.KurzArOdpustSPPoistenie Then
                    If in_FondSP = enumFondSP.Starobné Then
                        ' ObdobieRokMesiac is compared as a yyyymm number, so 202203 means the
                        ' deduction applies from March 2022 on; the result is floored at 0.
                        If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                            VymeriavaciZakladFonduSP = (VymeriavaciZakladFonduSP - lFiltered.FindAll(Function(x) x.Rok = Rok And x.Mesiac = Mesiac And (x.MzdovaPolozka.Kod = "M4174" Or x.MzdovaPolozka.Kod = "M4175" Or x.MzdovaPolozka.Kod = "M4180")).Sum(Function(c) c.Ciastka))
                            If VymeriavaciZakladFonduSP < 0 Then VymeriavaciZakladFonduSP = 0
                        End If
                    End If
                End If
            End If
        End If

        ' Applies only to employment type code "009" and only for the Starobné, Invalidné and
        ' RezervnýFond funds.
        If in_PracPomer.Parametre.OOPRodica = True AndAlso in_PracPomer.TrenerRFO = False Then
            If in_PracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                Select Case in_FondSP
                    Case enumFondSP.Starobné, enumFondSP.Invalidné, enumFondSP.RezervnýFond
                        ' The window is the processed month, narrowed to the employment start when
                        ' a start mark exists and the start is later, and to the employment end
                        ' when an end mark exists and the end is earlier.
                        Dim lOOPRodic_Od As Date = lPrvyDenVMesiaci
                        If in_PracPomer.OznZacOOPRodic <> Nothing Then
                            If in_PracPomer.Zaciatok > lOOPRodic_Od Then lOOPRodic_Od = in_PracPomer.Zaciatok
                        End If
                        Dim lOOPRodic_Do As Date = lPoslednyDenVMesiaci
                        If in_PracPomer.OznKonOOPRodic <> Nothing AndAlso in_PracPomer.Koniec <> CDate(Nothing) AndAlso in_PracPomer.Koniec < lOOPRodic_Do Then lOOPRodic_Do = in_PracPomer.Koniec.Value
                        ' OOP_Rodic is subtracted when neither mark is set, or when the start mark
                        ' lies on or before the window start and the end mark is absent or on or
                        ' after the window end. A mark that falls inside the month leaves the base
                        ' untouched, and the base is then floored at 0.
                        If in_PracPomer.OznZacOOPRodic = Nothing AndAlso in_PracPomer.OznKonOOPRodic = Nothing Then
                            VymeriavaciZakladFonduSP = (VymeriavaciZakladFonduSP - OOP_Rodic)
                        ElseIf in_PracPomer.OznZacOOPRodic <> Nothing AndAlso in_PracPomer.OznZacOOPRodic <= lOOPRodic_Od AndAlso (in_PracPomer.OznKonOOPRodic = Nothing OrElse (in_PracPomer.OznKonOOPRodic >= lOOPRodic_Do)) Then
                            VymeriavaciZakladFonduSP = (VymeriavaciZakladFonduSP - OOP_Rodic)
                        End If
                        If VymeriavaciZakladFonduSP < 0 Then VymeriavaciZakladFonduSP = 0
                End Select

            End If
        End If

        ' Runs when ZdravotnyStavOd falls in the pushed month and the employment did not end
        ' before that month's first day; a missing or default end date counts as still running.
        If in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.Month = PushMesiac AndAlso in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.Year = PushRok AndAlso (If(in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> CDate(Nothing) AndAlso in_PracPomer.Koniec < New DateTime(PushRok, PushMesiac, 1), False, True)) Then
            'Osoba, ktora prehlasila clena domacnosti neskor Alebo bol v tej sadzbe len cast mesiaca, bude prepocet
            Dim lRozsahSPPredchMesiac As String = String.Empty

            Dim lPredchadzajuciMesiac As Date = New DateTime(Rok, Mesiac, 1).AddMonths(-1)
            ' The previous month plus two months minus one day is the last day of the processed
            ' month, so this is its day count; e.g. Rok 2024, Mesiac 3 gives 1 Feb, then 1 Apr,
            ' then 31 Mar, so 31.
            Dim lPocetDniVMesiaci As Integer = lPredchadzajuciMesiac.AddMonths(2).AddDays(-1).Day
            ' Counts the days before the change and the days from it on: ZdravotnyStavOd on the
            ' 11th of a 31-day month gives 10 and 21.
            Dim NaRozpocetDni As Integer = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.Day - 1
            Dim PredNemNavysDni As Integer = lPocetDniVMesiaci - NaRozpocetDni
            ' Loads the previous month's calculation for the same employment to read its RozsahSP
            ' string.
            Dim lMzdy As tPamMzdyVypocet = CType(EditUOW.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Mesiac", "Rok"), in_PracPomer.Oid, lPredchadzajuciMesiac.Month, lPredchadzajuciMesiac.Year)), tPamMzdyVypocet)
            If lMzdy IsNot Nothing Then
                lRozsahSPPredchMesiac = lMzdy.RozsahSP
                If Not String.IsNullOrEmpty(lRozsahSPPredchMesiac) Then
                    Dim lRozsahRozdielNerovnaky As Integer = 0
                    ' Both strings must be 7 characters long; the enum value of in_FondSP is used
                    ' as the character index, and each character is read as a digit.
                    If Me.rozsahSP.Length = 7 And lRozsahSPPredchMesiac.Length = 7 Then
                        lRozsahRozdielNerovnaky = CInt(lRozsahSPPredchMesiac.Substring(in_FondSP, 1)) - CInt(Me.rozsahSP.Substring(in_FondSP, 1))
                        If lPocetDniVMesiaci > 0 AndAlso Not in_PracPomer.PoistenecPFP Then
                            ' A negative difference (previous digit smaller) keeps the share for
                            ' PredNemNavysDni, a positive one keeps the share for NaRozpocetDni,
                            ' and equal digits leave the base as is; the step is skipped for
                            ' PoistenecPFP. The result is truncated to cents, e.g. 1000 / 31 * 21
                            ' = 677.419... becomes 677.41.
                            If lRozsahRozdielNerovnaky < 0 Then     'Predch. mesiac ma vacsi rozsah ako aktualny
                                VymeriavaciZakladFonduSP = Math.Floor(VymeriavaciZakladFonduSP / lPocetDniVMesiaci * PredNemNavysDni * 100) / 100
                            ElseIf lRozsahRozdielNerovnaky > 0 Then 'Predch. mesiac ma mensi rozsah ako aktualny
                                VymeriavaciZakladFonduSP = Math.Floor(VymeriavaciZakladFonduSP / lPocetDniVMesiaci * NaRozpocetDni * 100) / 100
                            Else
                                'Už je zarátaný
                            End If

                        End If
                    End If
                End If
            End If

        End If

        ' ZnizMaxVZ is class-level state; it is zeroed here and set again only inside the
        ' irregular-income loop, so the regular path below runs with 0.
        ZnizMaxVZ = 0
        If in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem > 0D Then
            ' Each entry maps a yyyymm key to day counts under "UP" (used for Úrazové) and "SP"
            ' (used for all other funds); their total is the divisor for the base.
            If ZoznamMesiacovPreRozratanieVZ.Count > 0 Then
                Dim zahrnuteDniNepravidelneVsetkyMesiace As Integer = 0
                If in_FondSP = enumFondSP.Úrazové Then
                    For Each lItemNepra In ZoznamMesiacovPreRozratanieVZ
                        zahrnuteDniNepravidelneVsetkyMesiace += lItemNepra.Value("UP")
                    Next
                Else
                    For Each LItemNepra In ZoznamMesiacovPreRozratanieVZ
                        ' Before 2026, an employment whose TypZamestnancaSP is "ZECN" counts each
                        ' month as 1 instead of its SP days.
                        If Rok < 2026 AndAlso in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECN" Then
                            zahrnuteDniNepravidelneVsetkyMesiace += 1
                        Else
                            zahrnuteDniNepravidelneVsetkyMesiace += LItemNepra.Value("SP")
                        End If
                    Next
                End If

                ' A zero total zeroes the base instead of dividing by zero; otherwise, e.g., a
                ' base of 600 over months with 20 and 10 SP days gives 20.
                If zahrnuteDniNepravidelneVsetkyMesiace = 0 Then
                    VymeriavaciZakladFonduSP = 0
                Else
                    VymeriavaciZakladFonduSP = VymeriavaciZakladFonduSP / zahrnuteDniNepravidelneVsetkyMesiace
                End If
            End If

            ' Cuts the value to two decimals, e.g. 20.456 becomes 20.45; this per-unit value is
            ' passed unchanged to every month below.
            VymeriavaciZakladFonduSP = Int(VymeriavaciZakladFonduSP * 100) / 100
            ' The original in_PoistenieFP is kept in a class field because the loop may switch it
            ' off for some months; it is restored on each iteration, and the field is reset to
            ' False after the loop.
            lPovodny_in_PoistenieFP = in_PoistenieFP
            For Each lItem As KeyValuePair(Of Integer, Dictionary(Of String, Integer)) In ZoznamMesiacovPreRozratanieVZ
                ' Splits the key as yyyymm, e.g. 202311 becomes 1 November 2023.
                Dim lDatPrepocet As New Date(lItem.Key.ToString.Substring(0, 4).ToInteger, lItem.Key.ToString.Substring(4, 2).ToInteger, 1)

                ' Months with no days for the fund are skipped entirely, so no VypocitajOdvodSub
                ' call and no cache entry is made for them.
                If in_FondSP = enumFondSP.Úrazové Then
                    If lItem.Value("UP") = 0 Then
                        Continue For
                    End If
                Else
                    If lItem.Value("SP") = 0 Then
                        Continue For
                    End If
                End If
                in_PoistenieFP = lPovodny_in_PoistenieFP

                ' Months before March 2022 are computed with in_PoistenieFP switched off.
                If in_PoistenieFP AndAlso lDatPrepocet < New Date(2022, 3, 1) Then in_PoistenieFP = False

                ' Funds whose enum values lie from Nemocenské to VNezamestnanosti add the
                ' employee-side base already stored for that month. In the other branch, only
                ' Garančné and RezervnýFond add a stored employer-side base on top of
                ' ZnizMaximalnyVZzNepravid.
                If in_FondSP >= enumFondSP.Nemocenské AndAlso in_FondSP <= enumFondSP.VNezamestnanosti Then
                    ZnizMaxVZ = ZnizMaximalnyVZzNepravid(in_FondSP, in_PracPomer, lDatPrepocet.Year, lDatPrepocet.Month, Rok, Mesiac)
                    ' Year and zero-padded month are joined into a yyyymm number, e.g. 202311 <
                    ' 202401. Only months before the processed one add their stored base, and only
                    ' when the employment is not flagged NepravidelnyPrijem.
                    If CDec(lDatPrepocet.Year & CStr(lDatPrepocet.Month).PadLeft(2, "0"c)) < CDec(Rok & CStr(Mesiac).PadLeft(2, "0"c)) AndAlso in_PracPomer.NepravidelnyPrijem = False Then
                        Select Case in_FondSP
                            Case enumFondSP.Nemocenské
                                ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymeriavaciZakladNPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lDatPrepocet.Year, lDatPrepocet.Month)))
                            Case enumFondSP.Starobné
                                ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymeriavaciZakladSPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lDatPrepocet.Year, lDatPrepocet.Month)))
                            Case enumFondSP.Invalidné
                                ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymeriavaciZakladIPZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lDatPrepocet.Year, lDatPrepocet.Month)))
                            Case enumFondSP.VNezamestnanosti
                                ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymeriavaciZakladPvNZamestnanec")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lDatPrepocet.Year, lDatPrepocet.Month)))

                        End Select
                    End If

                Else
                    ZnizMaxVZ = ZnizMaximalnyVZzNepravid(in_FondSP, in_PracPomer, lDatPrepocet.Year, lDatPrepocet.Month, Rok, Mesiac)
                    If CDec(lDatPrepocet.Year & CStr(lDatPrepocet.Month).PadLeft(2, "0"c)) < CDec(Rok & CStr(Mesiac).PadLeft(2, "0"c)) AndAlso in_PracPomer.NepravidelnyPrijem = False Then
                        Select Case in_FondSP
                            Case enumFondSP.Garančné
                                ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymerZakladGPZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lDatPrepocet.Year, lDatPrepocet.Month)))
                            Case enumFondSP.RezervnýFond
                                ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VymerZakladRFSZamestnavatel")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Oid", "Rok", "Mesiac"), in_PracPomer.Oid, lDatPrepocet.Year, lDatPrepocet.Month)))

                        End Select
                    End If

                End If

                ' The processed month uses the caller's concurrency arrays and
                ' in_OdvodyDoSocPoistovneNepravid as it stands at that point, which is the
                ' caller's record unless an earlier iteration replaced it.
                If lDatPrepocet.Month = Mesiac AndAlso lDatPrepocet.Year = Rok Then
                    VypocitajOdvodSub(in_PoistenieFP, VymeriavaciZakladFonduSP, in_FondSP, in_PracPomer, in_ZdravStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovneNepravid, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, lDatPrepocet, in_Dividendy, in_PocetDni)
                Else
                    ' Any other month loads the rate record valid on its first day for the state
                    ' of the employee's insurer, then refreshes the concurrency data for that
                    ' month.
                    in_OdvodyDoSocPoistovneNepravid = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, lDatPrepocet, CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), in_PracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody)
                    ZistiSubehUlynuleMesiace(in_PracPomer.Zamestnanec.Oid, lDatPrepocet.Year, lDatPrepocet.Month)
                    ' Concurrency sums are cached per month across calls; a month seen for the
                    ' first time starts from four zeroed 9-element arrays (upper bound 8).
                    If DictSumSubehNepravid.ContainsKey(lDatPrepocet) Then
                        in_SumMaxSubehNepravid = DictSumSubehNepravid(lDatPrepocet)("SumMaxSubehNepravid")
                        in_SumMaxMimoSubehNepravid = DictSumSubehNepravid(lDatPrepocet)("SumMaxMimoSubehNepravid")
                        in_SumMinSubehNepravid = DictSumSubehNepravid(lDatPrepocet)("SumMinSubehNepravid")
                        in_SumMinMimoSubehNepravid = DictSumSubehNepravid(lDatPrepocet)("SumMinMimoSubehNepravid")
                    Else
                        in_SumMaxSubehNepravid = New Decimal(8) {}
                        in_SumMaxMimoSubehNepravid = New Decimal(8) {}
                        in_SumMinSubehNepravid = New Decimal(8) {}
                        in_SumMinMimoSubehNepravid = New Decimal(8) {}
                    End If
                    VypocitajOdvodSub(in_PoistenieFP, VymeriavaciZakladFonduSP, in_FondSP, in_PracPomer, in_ZdravStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovneNepravid, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid, in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid, lDatPrepocet, in_Dividendy, in_PocetDni)

                    ' The arrays are stored by reference, so whatever VypocitajOdvodSub left in
                    ' them is what the next fund's call for the same month starts from.
                    If Not DictSumSubehNepravid.ContainsKey(lDatPrepocet) Then
                        Dim itDict As New Dictionary(Of String, Decimal())
                        itDict.Add("SumMaxSubehNepravid", in_SumMaxSubehNepravid)
                        itDict.Add("SumMaxMimoSubehNepravid", in_SumMaxMimoSubehNepravid)
                        itDict.Add("SumMinSubehNepravid", in_SumMinSubehNepravid)
                        itDict.Add("SumMinMimoSubehNepravid", in_SumMinMimoSubehNepravid)
                        DictSumSubehNepravid.Add(lDatPrepocet, itDict)
                    Else
                        DictSumSubehNepravid(lDatPrepocet)("SumMaxSubehNepravid") = in_SumMaxSubehNepravid
                        DictSumSubehNepravid(lDatPrepocet)("SumMaxMimoSubehNepravid") = in_SumMaxMimoSubehNepravid
                        DictSumSubehNepravid(lDatPrepocet)("SumMinSubehNepravid") = in_SumMinSubehNepravid
                        DictSumSubehNepravid(lDatPrepocet)("SumMinMimoSubehNepravid") = in_SumMinMimoSubehNepravid
                    End If
                End If
            Next

            in_PoistenieFP = lPovodny_in_PoistenieFP
            lPovodny_in_PoistenieFP = False
            ' Changes made on EditUOW during the spread are committed only on this path.
            EditUOW.CommitChanges()

        Else
            ' ZistiSubehUlynuleMesiace runs here only when neither Mesiac nor Rok equals
            ' lPushAktualnyMesiac; the default date passed next marks that no recalculation month
            ' applies.
            If Not Mesiac = lPushAktualnyMesiac AndAlso Not Rok = lPushAktualnyMesiac Then ZistiSubehUlynuleMesiace(in_PracPomer.Zamestnanec.Oid, Rok, Mesiac)
            VypocitajOdvodSub(in_PoistenieFP, VymeriavaciZakladFonduSP, in_FondSP, in_PracPomer, in_ZdravStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne, in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, CDate(Nothing), in_Dividendy, in_PocetDni)

        End If
        ' Only the unit of work opened for another year is disposed; EditUOW is left open.
        If Not PushRok = Rok Then LocUOW.Dispose()
    End Sub


End Class
