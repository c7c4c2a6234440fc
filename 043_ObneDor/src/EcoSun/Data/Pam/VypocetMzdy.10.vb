' Computes one social-insurance fund's contribution (chosen by in_FondSP) for an employment
' relationship in the payroll month Rok/Mesiac, then passes it to VypocitajOdvodSub.
' DajVymeriavaciZakladPreSP builds the assessment base from the relationship's payroll items. The
' base is then reduced for dividends and certain item codes, and pro-rated when the fund digits in
' RozsahSP changed during the month. When the record has irregular-income contributions, the base
' is split over the months in ZoznamMesiacovPreRozratanieVZ. VypocitajOdvodSub then runs once per
' month, with each month's concurrency sums cached in DictSumSubehNepravid across calls.
Imports ObneDor.Fw.Win
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Data.Pam

    Partial Public Class VypocetMzdy
        Implements IDisposable

        Private Sub VypocitajOdvod(in_PoistenieFP As Boolean, in_FondSP As enumFondSP, in_PracPomer As tPamPracovnyPomer, in_ZdravStav As enumZdravotnyStav,
                                    ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody,
                                    in_SumMaxSubeh As Decimal(),
                                    in_SumMaxMimoSubeh As Decimal(),
                                    in_SumMinSubeh As Decimal(),
                                    in_SumMinMimoSubeh As Decimal(),
                                    in_SumMaxSubehNepravid As Decimal(),
                                    in_SumMaxMimoSubehNepravid As Decimal(),
                                    in_SumMinSubehNepravid As Decimal(),
                                    in_SumMinMimoSubehNepravid As Decimal(),
                                    Optional ByVal in_Dividendy As Boolean = False,
                                    Optional ByVal in_PocetDni As Integer = 0)
            'Pre mesiac ktorý nie je aktuálny musím načítať UnitOfWork podľa roka aktuálneho výpočtu
            Dim UOW As UnitOfWorkEcoSun = EditUOW
            ' A separate unit of work for year Rok is opened only when Rok differs from PushRok.
            ' It is used only by DajVymeriavaciZakladPreSP and is disposed at the end; every other
            ' query here goes through EditUOW.
            If PushRok <> Rok Then UOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, Rok, CType(PamCas_SprevadzanieClenaRodiny, eAplikaciaTyp), "1")


            ' Stays zero when the relationship has no payroll items or the fund matches no case
            ' below, and a zero base is still passed on to VypocitajOdvodSub.
            Dim VymeriavaciZaklad As Decimal = 0

            Dim OdvodyDoSocPoistovne As tSocPoistovnaOdvody = in_OdvodyDoSocPoistovne
            Dim OdvodyRovnakyStatSocPoistovna As Boolean = True
            ' Only an insurer record whose state code is "SK" counts as same-state; the flag goes
            ' to DajVymeriavaciZakladPreSP for every fund.
            If in_OdvodyDoSocPoistovne.OdvodPreStat.Skratka2 <> "SK" Then
                OdvodyRovnakyStatSocPoistovna = False
            End If

            Dim PamMzdyVypocetPolozkyPracPomer As List(Of PamMzdyVypocetPolozky)
            ' Items are looked up by the relationship's Oid, and the base and all its deductions
            ' are computed only when that key exists.
            If DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then
                PamMzdyVypocetPolozkyPracPomer = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

                ' Each fund maps to the name string DajVymeriavaciZakladPreSP takes; that call is
                ' the only place here where the base can get a value.
                Select Case in_FondSP
                    Case enumFondSP.Nemocenské
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "Nemocenske", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case enumFondSP.Starobné
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "Starobne", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case enumFondSP.Invalidné
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "Invalidne", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case enumFondSP.VNezamestnanosti
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "VNezamestnanosti", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case enumFondSP.Úrazové
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "Urazove", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case enumFondSP.Garančné
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "Garancne", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case enumFondSP.RezervnýFond
                        DajVymeriavaciZakladPreSP(VymeriavaciZaklad, lNepravid, in_PracPomer, in_PamMzdyVypocetAktual, "RezervnyFond", OdvodyRovnakyStatSocPoistovna, OdvodyDoSocPoistovne, UOW, PamMzdyVypocetPolozkyPracPomer)
                    Case Else
                End Select

                ' For dividend runs, VymeriavaciZakladZPDividendy and the month's
                ' Nemocenske-flagged items coded M2_197 or M2_297 are taken out of the base, with
                ' no floor at zero.
                If in_Dividendy Then
                    VymeriavaciZaklad -= in_PamMzdyVypocetAktual.VymeriavaciZakladZPDividendy

                    Dim vymeriavaciZakladZSubehov As Decimal = (From Referencia In PamMzdyVypocetPolozkyPracPomer Where Referencia.Rok = Rok And Referencia.Mesiac = Mesiac And Referencia.MzdovaPolozka.Nemocenske And (Referencia.MzdovaPolozka.Kod = "M2_197" Or Referencia.MzdovaPolozka.Kod = "M2_297") Select Referencia.Ciastka).Sum
                    VymeriavaciZaklad -= vymeriavaciZakladZSubehov
                End If

                ' Applies only from period 202203 onward, only to Starobné, and only when both
                ' PoistenecPFP on the relationship and the global KurzArOdpustSPPoistenie are on.
                ' Items coded M4174, M4175 and M4180 for Rok/Mesiac are then removed from the
                ' base.
                If in_PracPomer.PoistenecPFP AndAlso PamNastaveniaGlobal.KurzArOdpustSPPoistenie AndAlso in_FondSP = enumFondSP.Starobné AndAlso Not EditUOW.AplikaciaData.ROT.ObdobieRokMesiac < 202203 Then
                    Dim vymeriavaciZakladZVianocnychPrispevkov As Decimal = (From Referencia In PamMzdyVypocetPolozkyPracPomer Where Referencia.Rok = Rok And Referencia.Mesiac = Mesiac And (Referencia.MzdovaPolozka.Kod = "M4174" Or Referencia.MzdovaPolozka.Kod = "M4175" Or Referencia.MzdovaPolozka.Kod = "M4180") Select Referencia.Ciastka).Sum
                    VymeriavaciZaklad -= vymeriavaciZakladZVianocnychPrispevkov
                    ' Unlike the dividend deduction, this one cannot leave the base negative.
                    If VymeriavaciZaklad < 0 Then VymeriavaciZaklad = 0
                End If

            End If

            'Prorata výpočet základu SP, ak je rozsahSP zmenené
            Dim DatumObdobie As Date = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStavOd
            ' Pro-rating happens only when ZdravotnyStavOd falls in the PushRok/PushMesiac month.
            ' The relationship must also have no end date or end on or after that month's first
            ' day.
            If (DatumObdobie.Month = PushMesiac AndAlso DatumObdobie.Year = PushRok) And (in_PracPomer.Koniec = Nothing Or in_PracPomer.Koniec >= New Date(PushRok, PushMesiac, 1)) Then
                Dim DateAkt As New Date(Rok, Mesiac, 1)
                Dim DateAktPred As Date = DateAkt.AddMonths(-1)
                Dim Od, OkresAkt As Integer
                ' DniSpolu is the last day of the Rok/Mesiac month. For Rok 2023 and Mesiac 4,
                ' DateAktPred is 1 March; two months later is 1 May, and one day back gives 30
                ' April, so 30.
                OkresAkt = 0
                'Dni Spolu v mesiaci
                Dim DniSpolu As Integer = New Date(DateAktPred.AddMonths(2).Year, DateAktPred.AddMonths(2).Month, 1).AddDays(-1).Day
                DatumObdobie = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStavOd
                Od = DatumObdobie.Day - 1
                ' Od counts the days before the change date and OkresAkt the days from it to month
                ' end; a change on the 11th of a 30-day month gives Od 10 and OkresAkt 20.
                OkresAkt = DniSpolu - Od
                Dim Rozsah As String = ""

                ' The previous month's payroll record supplies the RozsahSP to compare against; if
                ' that record is absent or its value is empty, no pro-rating is done.
                Dim MzdyVypocetPred As tPamMzdyVypocet = EditUOW.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse("PracPomer.Oid=? And Mesiac=? And Rok=?",
                                                 in_PracPomer.Oid, DateAktPred.Month, DateAktPred.Year))

                If MzdyVypocetPred IsNot Nothing Then
                    Rozsah = MzdyVypocetPred.RozsahSP
                    If Not String.IsNullOrEmpty(Rozsah) Then
                        Dim znak As Integer = 0
                        ' Both strings must be exactly seven characters long. The numeric value of
                        ' in_FondSP is used as the character index, so each fund reads its own
                        ' digit.
                        If rozsahSP.Length = 7 And Rozsah.Length = 7 Then
                            ' znak is the previous month's digit minus the current one for this
                            ' fund; a non-digit character makes CInt throw.
                            znak = CInt(Rozsah.Substring(in_FondSP, 1)) - CInt(rozsahSP.Substring(in_FondSP, 1))
                            ' Relationships flagged PoistenecPFP keep the full base even when the
                            ' digits differ.
                            If DniSpolu > 0 AndAlso Not in_PracPomer.PoistenecPFP Then
                                If znak < 0 Then
                                    ' A rise in the digit keeps the share for the days from the
                                    ' change onward, floored to cents. Base 1000, DniSpolu 30 and
                                    ' OkresAkt 20 give 666.666..., so 666.66.
                                    VymeriavaciZaklad = Math.Floor(VymeriavaciZaklad / DniSpolu * OkresAkt * 100) / 100
                                ElseIf znak > 0 Then
                                    ' A drop keeps the share for the days before the change; with
                                    ' the same base and Od 10 the result is 333.33.
                                    VymeriavaciZaklad = Math.Floor(VymeriavaciZaklad / DniSpolu * Od * 100) / 100
                                Else
                                    'Nezmenilo sa nič - neriešim
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            'na nepravidelný príjem
            ZnizMaxVZ = 0


            ' A positive OdvodyNepravidelnyPrijem on the current record switches to splitting the
            ' base over several months. Otherwise the whole base goes to a single
            ' VypocitajOdvodSub call.
            Dim OdvodyNepravidelnyPrijemPred As Integer = in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem

            If OdvodyNepravidelnyPrijemPred > 0 Then
                ' ucinnosti totals the per-month "UP" counts for Úrazové and the "SP" counts for
                ' any other fund, and the base is divided by that total. If the list is empty, the
                ' base stays undivided and the loop below makes no call.
                If ZoznamMesiacovPreRozratanieVZ.Count > 0 Then
                    Dim ucinnosti As Integer = 0
                    If in_FondSP = enumFondSP.Úrazové Then
                        For Each obdobie As KeyValuePair(Of Date, Dictionary(Of String, Integer)) In ZoznamMesiacovPreRozratanieVZ
                            ucinnosti += obdobie.Value("UP")
                        Next
                    Else
                        For Each obdobie As KeyValuePair(Of Date, Dictionary(Of String, Integer)) In ZoznamMesiacovPreRozratanieVZ
                            ucinnosti += obdobie.Value("SP")
                        Next
                    End If
                    ' A zero total sets the base to zero instead of dividing by zero.
                    If ucinnosti = 0 Then
                        VymeriavaciZaklad = 0
                    Else
                        VymeriavaciZaklad = VymeriavaciZaklad / ucinnosti
                    End If
                End If

                ' Int truncates each month's share to cents, so 1000 over three months gives
                ' 333.33 per month. The parts can therefore sum to less than the base.
                VymeriavaciZaklad = Int(VymeriavaciZaklad * 100) / 100

                ' The original flag is kept in a field because the loop overwrites the parameter;
                ' it is restored for each month and again after the loop.
                lPovodny_in_PoistenieFP = in_PoistenieFP
                For Each obdobie As KeyValuePair(Of Date, Dictionary(Of String, Integer)) In ZoznamMesiacovPreRozratanieVZ

                    Dim DatumObdobia As Date = obdobie.Key
                    ' Months whose count for the relevant key is zero get no contribution.
                    If in_FondSP = enumFondSP.Úrazové Then
                        If obdobie.Value("UP") = 0 Then Continue For
                    Else
                        If obdobie.Value("SP") = 0 Then Continue For
                    End If

                    in_PoistenieFP = lPovodny_in_PoistenieFP
                    ' For months before March 2022, the call runs as if in_PoistenieFP were False.
                    If in_PoistenieFP AndAlso DatumObdobia < New Date(2022, 3, 1) Then
                        in_PoistenieFP = False
                    End If

                    Dim DictZistiSubehUlynuleMesiace As Dictionary(Of String, Decimal())
                    ' For in_FondSP values 0 to 3, ZnizMaxVZ starts from ZnizMaximalnyVZzNepravid.
                    ' The inner Select can add the employee base already stored on this
                    ' relationship's tPamMzdyVypocet records for Nemocenské, Starobné, Invalidné
                    ' or VNezamestnanosti.
                    If in_FondSP >= 0 AndAlso in_FondSP <= 3 Then
                        ZnizMaxVZ = ZnizMaximalnyVZzNepravid(in_FondSP, in_PracPomer, DatumObdobia.Year, DatumObdobia.Month, Rok, Mesiac)

                        ' Months are compared as yyyymm numbers, so 2023 and "03" give 202303,
                        ' below 202304. Stored bases are added only for such earlier months, and
                        ' only when the relationship is not flagged NepravidelnyPrijem.
                        If CDec(DatumObdobia.Year & DatumObdobia.Month.ToString.PadLeft(2, "0")) < CDec(Rok & Mesiac.ToString.PadLeft(2, "0")) AndAlso
                                in_PracPomer.NepravidelnyPrijem = False Then
                            Select Case in_FondSP
                                Case enumFondSP.Nemocenské
                                    ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec))),
                                        CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Oid, DatumObdobia.Year, DatumObdobia.Month)))
                                Case enumFondSP.Starobné
                                    ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladSPZamestnanec))),
                                        CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Oid, DatumObdobia.Year, DatumObdobia.Month)))
                                Case enumFondSP.Invalidné
                                    ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladIPZamestnanec))),
                                        CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Oid, DatumObdobia.Year, DatumObdobia.Month)))
                                Case enumFondSP.VNezamestnanosti
                                    ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymeriavaciZakladPvNZamestnanec))),
                                        CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Oid, DatumObdobia.Year, DatumObdobia.Month)))
                            End Select
                        End If
                    Else
                        ' In this branch only Garančné and RezervnýFond add a stored employer
                        ' base; for any other fund ZnizMaxVZ is just what ZnizMaximalnyVZzNepravid
                        ' returns.
                        ZnizMaxVZ = ZnizMaximalnyVZzNepravid(in_FondSP, in_PracPomer, DatumObdobia.Year, DatumObdobia.Month, Rok, Mesiac)

                        If CDec(DatumObdobia.Year & DatumObdobia.Month.ToString.PadLeft(2, "0")) < CDec(Rok & Mesiac.ToString.PadLeft(2, "0")) AndAlso
                                in_PracPomer.NepravidelnyPrijem = False Then
                            Select Case in_FondSP
                                Case enumFondSP.Garančné
                                    ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymerZakladGPZamestnavatel))),
                                        CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Oid, DatumObdobia.Year, DatumObdobia.Month)))
                                Case enumFondSP.RezervnýFond
                                    ZnizMaxVZ += CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocet.VymerZakladRFSZamestnavatel))),
                                        CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? And Mesiac=?", in_PracPomer.Oid, DatumObdobia.Year, DatumObdobia.Month)))

                            End Select
                        End If
                    End If

                    ' For a month other than Rok/Mesiac, the settings valid on that month's date
                    ' for the employee insurer's state replace the ones passed in. The cached
                    ' irregular-income sums are used instead of the current-month ones.
                    If DatumObdobia.Month <> Mesiac OrElse DatumObdobia.Year <> Rok Then
                        'Nájdi aplikovateľné odvody Do sociálnej poisťovne - aplikuj posledné zvolené pre mesiac, ktorý nie je aktuálny
                        OdvodyDoSocPoistovne = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, DatumObdobia, CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tSocPoistovnaOdvody.OdvodPreStat), NameOf(tSocPoistovnaOdvody.Oid)), in_PracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody)

                        ' Runs for the employee and that month before the cached sums are looked
                        ' up.
                        ZistiSubehUlynuleMesiace(in_PracPomer.Zamestnanec.Oid, DatumObdobia.Year, DatumObdobia.Month)
                        ' Sums already cached for the month are reused, so a later fund for the
                        ' same month continues from the same arrays.
                        If DictSumSubehNepravid.ContainsKey(DatumObdobia) = True Then
                            in_SumMaxSubehNepravid = DictSumSubehNepravid(DatumObdobia)("SumMaxSubehNepravid")
                            in_SumMaxMimoSubehNepravid = DictSumSubehNepravid(DatumObdobia)("SumMaxMimoSubehNepravid")
                            in_SumMinSubehNepravid = DictSumSubehNepravid(DatumObdobia)("SumMinSubehNepravid")
                            in_SumMinMimoSubehNepravid = DictSumSubehNepravid(DatumObdobia)("SumMinMimoSubehNepravid")
                        Else
                            ' Otherwise four zero-filled arrays with indices 0 to 8 are started;
                            ' ReDim replaces only the local parameters, so the caller's arrays are
                            ' untouched.
                            ReDim in_SumMaxSubehNepravid(8)
                            ReDim in_SumMaxMimoSubehNepravid(8)
                            ReDim in_SumMinSubehNepravid(8)
                            ReDim in_SumMinMimoSubehNepravid(8)
                        End If

                        VypocitajOdvodSub(in_PoistenieFP, VymeriavaciZaklad, in_FondSP,
                                in_PracPomer, in_ZdravStav,
                                in_PamMzdyVypocetAktual, OdvodyDoSocPoistovne, in_SumMaxSubehNepravid, in_SumMaxMimoSubehNepravid,
                                                      in_SumMinSubehNepravid, in_SumMinMimoSubehNepravid,
                                                      DatumObdobia, in_Dividendy, in_PocetDni)

                        ' The month's arrays are stored after the call, added the first time and
                        ' overwritten later, so the next fund for that month picks them up.
                        If DictSumSubehNepravid.ContainsKey(DatumObdobia) = False Then
                            DictZistiSubehUlynuleMesiace = New Dictionary(Of String, Decimal())
                            DictZistiSubehUlynuleMesiace.Add("SumMaxSubehNepravid", in_SumMaxSubehNepravid)
                            DictZistiSubehUlynuleMesiace.Add("SumMaxMimoSubehNepravid", in_SumMaxMimoSubehNepravid)
                            DictZistiSubehUlynuleMesiace.Add("SumMinSubehNepravid", in_SumMinSubehNepravid)
                            DictZistiSubehUlynuleMesiace.Add("SumMinMimoSubehNepravid", in_SumMinMimoSubehNepravid)
                            DictSumSubehNepravid.Add(DatumObdobia, DictZistiSubehUlynuleMesiace)
                        Else
                            DictSumSubehNepravid(DatumObdobia)("SumMaxSubehNepravid") = in_SumMaxSubehNepravid
                            DictSumSubehNepravid(DatumObdobia)("SumMaxMimoSubehNepravid") = in_SumMaxMimoSubehNepravid
                            DictSumSubehNepravid(DatumObdobia)("SumMinSubehNepravid") = in_SumMinSubehNepravid
                            DictSumSubehNepravid(DatumObdobia)("SumMinMimoSubehNepravid") = in_SumMinMimoSubehNepravid
                        End If
                    Else
                        ' The current month uses the caller's current-month concurrency arrays
                        ' rather than the cached irregular-income ones.
                        VypocitajOdvodSub(in_PoistenieFP, VymeriavaciZaklad, in_FondSP,
                                in_PracPomer, in_ZdravStav, in_PamMzdyVypocetAktual, OdvodyDoSocPoistovne,
                                    in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh,
                                         DatumObdobia, in_Dividendy, in_PocetDni)
                    End If

                Next

                ' Restores the parameter and clears the field, so no later call sees a saved flag
                ' from this one.
                in_PoistenieFP = lPovodny_in_PoistenieFP
                lPovodny_in_PoistenieFP = False

                ' Changes from the split are committed to EditUOW here; the single-month branch
                ' below does not commit.
                EditUOW.CommitChanges()
            Else
                ' ZistiSubehUlynuleMesiace runs here only when both Mesiac and Rok differ from
                ' lPushAktualnyMesiac.
                If Mesiac <> lPushAktualnyMesiac AndAlso Rok <> lPushAktualnyMesiac Then ZistiSubehUlynuleMesiace(in_PracPomer.Zamestnanec.Oid, Rok, Mesiac)
                ' No period date is passed, and the contribution settings and concurrency arrays
                ' are exactly the ones the caller supplied.
                VypocitajOdvodSub(in_PoistenieFP, VymeriavaciZaklad, in_FondSP,
                              in_PracPomer, in_ZdravStav, in_PamMzdyVypocetAktual, in_OdvodyDoSocPoistovne,
                              in_SumMaxSubeh, in_SumMaxMimoSubeh, in_SumMinSubeh, in_SumMinMimoSubeh, Nothing, in_Dividendy, in_PocetDni)
            End If


            ' Disposes only the unit of work opened above for a different year; EditUOW stays
            ' open.
            If PushRok <> Rok Then UOW.Dispose()

        End Sub

    End Class

End Namespace
