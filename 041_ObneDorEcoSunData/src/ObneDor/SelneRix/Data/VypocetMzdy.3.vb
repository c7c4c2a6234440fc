' Turns the basic wage items of one employment relation into computed pay items for the month
' given by Rok and Mesiac, and builds the relation's tariff wage. PrepocitajUlozMzdovePolozky
' reloads the relation in EditUOW and limits its basic wage items to those overlapping the month.
' It then walks those items in collection order. Each item either only fills a shared percentage
' or amount field, or becomes a PamMzdyVypocetPolozky whose amount comes from
' VratZakladnuVypocitanuPolozku, VratZakladnuVypocitanuPolozkuDohoda or a direct multiplication.
' Non-zero results are appended to the list kept under the relation's Oid in
' DictPamMzdyVypocetPolozky, and TarifnaMzda is set at the end.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraExport.Helpers
Imports ObneDor.SelneRix.Data.LibLek
Imports System.Data.OleDb
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace Global.ObneDor.EcoSun.Data
Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Premenné"
#End Region

#Region "Metódy"
    ''' <summary>
    ''' Reads Rok, Mesiac, OdpracovaneDni, OdpracovaneHodiny, PamCas and DictPamCas as they stand
    ''' when called, so these must already describe the same employee and month.
    ''' in_PocetNadcasovychHodin is the overtime handed to each item. Calling the method twice for
    ''' the same Oid appends a second set of items to the existing list.
    ''' </summary>
    Public Sub PrepocitajUlozMzdovePolozky(in_PracPomer As tPamPracovnyPomer, in_PocetNadcasovychHodin As Decimal)
        Dim xtPracPomer As tPamPracovnyPomer
        ' Shared results are cleared first, so a relation without M006, M0061, M002, M003 or M005
        ' items leaves zero here instead of the previous relation's value. ZakladnaMzda is cleared
        ' but not set again in this method.
        PercentoM006 = 0
        PercentoM0061 = 0
        HodnotaM002 = 0
        HodnotaM003 = 0
        HodnotaM005 = 0
        ZakladnaMzda = 0
        ' The relation is looked up again in EditUOW by Oid, so the collection filter and the
        ' items read below belong to that unit of work.
        xtPracPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", in_PracPomer.Oid))

        Dim llOdpracovaneHodiny As Decimal = 0
        Dim llOdpracovaneDni As Decimal = 0
        Dim lbVypocitatPoistenie As Boolean = False
        Dim ldPrvyDenVMesiaci = New DateTime(Rok, Mesiac, 1)
        ' The last day of the month is the first of the following month minus one day. When Mesiac
        ' equals PamCas_PVsNahradouNesledovane, the following month is January of Rok + 1;
        ' otherwise it is Mesiac + 1 of Rok.
        Dim ldPoslednyDenVMesiaci As DateTime = New DateTime(CType(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), Integer), CType(IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), Integer), 1)
        ldPoslednyDenVMesiaci = ldPoslednyDenVMesiaci.AddDays(-1.0)
        ' Keeps items whose validity overlaps the month: they start on or before its last day and
        ' either end on or after its first day or have no end. Example for June: an item valid 20
        ' May to 3 June passes, while one ending 31 May does not.
        Dim lcriteriaPresahuj = CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))", "PlatnostOd", "PlatnostDo", "PlatnostDo"), ldPoslednyDenVMesiaci, ldPrvyDenVMesiaci)
        If IsNothing(xtPracPomer.ZakladneMzdovePolozky.Criteria) Then
            xtPracPomer.ZakladneMzdovePolozky.Criteria = lcriteriaPresahuj
        Else
            ' Any filter already on the collection is kept, and this overlap clause is AND-ed onto
            ' it, so the collection is narrowed further rather than replaced.
            xtPracPomer.ZakladneMzdovePolozky.Criteria = xtPracPomer.ZakladneMzdovePolozky.Criteria And lcriteriaPresahuj
        End If
        ' Results are grouped under the relation's Oid. An existing list is reused, so entries
        ' from earlier calls stay and new ones are appended.
        If Not DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then
            DictPamMzdyVypocetPolozky.Add(in_PracPomer.Oid, New System.Collections.Generic.List(Of PamMzdyVypocetPolozky))
        End If

        Dim lzoznamvypocitanychpoloziek As System.Collections.Generic.List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky.Item(in_PracPomer.Oid)
        ' Sum of the tariff components picked by the DruhPracovnehoPomeru switch in the loop; it
        ' becomes TarifnaMzda after the loop.
        Dim ldTarifnaMzda As Decimal = 0
        Dim lPocetNadcasovychHodin As Decimal = 0
        ' The raise flag lives outside the loop and starts True. The Select at the end of the loop
        ' resets it after most computations, so the value passed for an item depends on which
        ' codes came before it in collection order.
        Dim lbVypocitatZvysovanie As Boolean = True
        Dim ciastka As Decimal = 0
        ' The relation's contribution amount and percentage are copied into class fields, and the
        ' monthly planned fund is reset.
        HodnotaPrispevokNaZPztel = xtPracPomer.PrispevokZPtel
        PercentPrispevokNaZPztel = xtPracPomer.PrispevokZPtelPerc
        lPlanovanyPracFondZaMesiac = 0
        For Each lolItem As tPamMzdove In xtPracPomer.ZakladneMzdovePolozky
            ' These six codes are skipped entirely. Contains is a substring test on the
            ' comma-joined text, so a code that is a fragment of that text also matches.
            If lolItem.MzdovaPolozka IsNot Nothing AndAlso "M033186,M033196,M033206,M033216,M033226,M033236".Contains(lolItem.MzdovaPolozka?.Kod) Then
                Continue For
            End If

            ciastka = lolItem.Ciastka
            ' Nacitaj percento pre vypocet nemocenskeho
            Dim xoVypocitanePolozky As PamMzdyVypocetPolozky
            If Not IsNothing(lolItem.MzdovaPolozka?.Kod) Then
                ' Codes in this group first fill shared fields: M006 and M0061 store a percentage,
                ' and M002, M003 and M005 store an amount. M045, M012, M006, M0061, M1_029 and
                ' M0_3296 then stop and produce no item, while M002, M003 and M005 go on to be
                ' computed. Example: an M006 item with Ciastka 10 sets PercentoM006 = 10 and adds
                ' nothing to the list.
                If "M045,M012,M006,M0061,M002,M003,M1_029,M005,M0_3296".Contains(lolItem.MzdovaPolozka?.Kod) Then
                    'Po úprave je to percento
                    Select Case lolItem.MzdovaPolozka?.Kod
                        Case "M006"
                            PercentoM006 = ciastka
                        Case "M0061"
                            PercentoM0061 = ciastka
                        Case "M002"
                            HodnotaM002 = ciastka
                        Case "M003"
                            HodnotaM003 = ciastka
                        Case "M005"
                            HodnotaM005 = ciastka
                    End Select
                    'ak je uz vypočítaná, nedoväzujeme na hodnoty, ktoré ideme vypocitat (percento)
                    If ("M045,M012,M006,M0061,M1_029,M0_3296".Contains(lolItem.MzdovaPolozka?.Kod)) Then
                        Continue For
                    End If
                End If
            End If

            ' Worked days restart from the month total for every item and are then reduced by the
            ' qualifying days outside that item's validity.
            llOdpracovaneDni = OdpracovaneDni
            ' When the item starts after the 1st, each earlier day is removed if it has zero in
            ' PamCas rows 2 and PamCas_Nepritomny and a row 1 value above -1. Example: an item
            ' from the 10th checks days 1 to 9; if six qualify, 21 worked days become 15.
            ' PlatnostDo = Nothing means an unset date, DateTime.MinValue.
            If lolItem.PlatnostOd > ldPrvyDenVMesiaci And (lolItem.PlatnostDo = Nothing Or lolItem.PlatnostDo > lolItem.PlatnostOd) Then
                For i As Integer = CInt(ldPrvyDenVMesiaci.Day) To lolItem.PlatnostOd.Day - 1
                    If (PamCas(2)(i) = 0 And PamCas(PamCas_Nepritomny)(i) = 0 And PamCas(1)(i) > -1) Then
                        llOdpracovaneDni -= 1
                    End If
                Next i
            End If

            ' For an item ending inside the month, the same test runs from its end day up to the
            ' day before the month's last day. An open-ended item has PlatnostDo = MinValue, so
            ' PlatnostOd < PlatnostDo fails and no days are removed.
            If lolItem.PlatnostDo < ldPoslednyDenVMesiaci And lolItem.PlatnostOd < lolItem.PlatnostDo Then
                For i As Integer = lolItem.PlatnostDo.Day To ldPoslednyDenVMesiaci.Day - 1
                    If (PamCas(2)(i) = 0 And PamCas(PamCas_Nepritomny)(i) = 0 And PamCas(1)(i) > -1) Then
                        llOdpracovaneDni -= 1
                    End If
                Next i
            End If

            llOdpracovaneHodiny = OdpracovaneHodiny

            xoVypocitanePolozky = New PamMzdyVypocetPolozky
            xoVypocitanePolozky.Mesiac = Mesiac
            ' The year comes from the application's current year setting, while the month is this
            ' calculation's Mesiac.
            xoVypocitanePolozky.Rok = AplikaciaData.ROT.AppRok.Rok
            ' The result is filed under the parent wage type. The M129/M3229 check below therefore
            ' reads the parent's code, while the pay switches read the item's own code.
            xoVypocitanePolozky.MzdovaPolozka = lolItem.MzdovaPolozka?.RodicMzdovejPolozky
            xoVypocitanePolozky.ZMZakladnaCiastka = lolItem.Ciastka

            ' These branches use the lPrvyDenVMesiaci and lPoslednyDenVMesiaci members, not the
            ' local bounds computed above. Proration is marked when the item starts inside the
            ' month (unless that start is the relation's Zaciatok), ends inside it, or both;
            ' otherwise the whole month applies without proration. Example: a start on the 15th,
            ' open-ended, with the relation begun earlier gives PlatiOD the 15th and PlatiDO the
            ' month's last day. If the relation itself began on the 15th, the else branch applies.
            If (lolItem.PlatnostOd > lPrvyDenVMesiaci AndAlso lolItem.PlatnostOd < lPoslednyDenVMesiaci) AndAlso
                    (lolItem.PlatnostDo >= lPoslednyDenVMesiaci OrElse lolItem.PlatnostDo = Nothing) AndAlso lolItem.PlatnostOd <> xtPracPomer.Zaciatok Then
                xoVypocitanePolozky.ZMPrepocitavat = True
                xoVypocitanePolozky.PlatiOD = lolItem.PlatnostOd
                xoVypocitanePolozky.PlatiDO = lPoslednyDenVMesiaci
            ElseIf (lolItem.PlatnostOd <= lPrvyDenVMesiaci AndAlso lolItem.PlatnostDo < lPoslednyDenVMesiaci) AndAlso (lolItem.PlatnostDo <> Nothing) Then
                xoVypocitanePolozky.ZMPrepocitavat = True
                xoVypocitanePolozky.PlatiOD = lPrvyDenVMesiaci
                xoVypocitanePolozky.PlatiDO = lolItem.PlatnostDo
            ElseIf (lolItem.PlatnostOd >= lPrvyDenVMesiaci AndAlso lolItem.PlatnostOd <= lPoslednyDenVMesiaci) AndAlso lolItem.PlatnostDo < lPoslednyDenVMesiaci AndAlso (lolItem.PlatnostDo <> Nothing) Then
                xoVypocitanePolozky.ZMPrepocitavat = True
                xoVypocitanePolozky.PlatiOD = lolItem.PlatnostOd
                xoVypocitanePolozky.PlatiDO = lolItem.PlatnostDo
            Else
                ''Mimo časové obdobie
                xoVypocitanePolozky.ZMPrepocitavat = False
                xoVypocitanePolozky.PlatiOD = lPrvyDenVMesiaci
                xoVypocitanePolozky.PlatiDO = lPoslednyDenVMesiaci
            End If

            ''ak je načítaná polozka M129 alebo M3229, vypocitaj poistenie, inak nie
            If xoVypocitanePolozky.MzdovaPolozka?.Kod = "M129" OrElse xoVypocitanePolozky.MzdovaPolozka?.Kod = "M3229" Then
                lbVypocitatPoistenie = True
            Else
                lbVypocitatPoistenie = False
            End If
            xoVypocitanePolozky.Zaklad = ciastka

            'Polozky s hod. sadzbou uz nechceme nasobit poctom hodin
            If lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny Then
                xoVypocitanePolozky.HodinovaSadzba = True
            End If

            ' Overtime is restored from the argument for each item, because the monthly tariff
            ' codes below set it to zero for their own computation.
            lPocetNadcasovychHodin = in_PocetNadcasovychHodin

            ' For monthly pay, the listed codes and M005 add their Ciastka, and the listed codes
            ' (not M005) also compute with zero overtime. For hourly and piece-rate pay, only M003
            ' adds. Example: monthly M002 = 1200 and M005 = 150 give ldTarifnaMzda = 1350.
            Select Case xtPracPomer.Parametre.DruhPracovnehoPomeru
                Case enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                    Select Case lolItem.MzdovaPolozka?.Kod
                        Case "M002", "M1_002", "M1_010", "M1_013", "M008", "M011", "M062", "M0622", "M063", "M064", "M1_009", "M1_011", "M1_012"
                            ldTarifnaMzda += ciastka
                            lPocetNadcasovychHodin = 0
                        Case "M005"
                            ldTarifnaMzda += ciastka
                    End Select
                Case enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný, enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
                    If lolItem.MzdovaPolozka.Kod = "M003" Then
                        ldTarifnaMzda += ciastka
                    End If
            End Select

            ' For the three agreement types, M0187 is priced by
            ' VratZakladnuVypocitanuPolozkuDohoda and kept by the empty M0187 case below, and
            ' M0187S is rate times hours. Both need positive hours and days. Example for M0187S:
            ' 6.25 × 37.5 = 234.375, rounded away from zero to 234.38.
            If xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Or xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti Or xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce Then
                If lolItem.MzdovaPolozka.Kod = "M0187" AndAlso llOdpracovaneHodiny > 0 AndAlso llOdpracovaneDni > 0 Then
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozkuDohoda(xoVypocitanePolozky, xtPracPomer, lolItem, llOdpracovaneHodiny, lPocetNadcasovychHodin, llOdpracovaneDni, True, True, False)
                ElseIf lolItem.MzdovaPolozka.Kod = "M0187S" AndAlso llOdpracovaneHodiny > 0 AndAlso llOdpracovaneDni > 0 Then
                    xoVypocitanePolozky.Ciastka = Math.Round(ciastka * llOdpracovaneHodiny, 2, MidpointRounding.AwayFromZero)
                End If
            ElseIf xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then
                ' For vocational training, M0787 and M090 take the amount as is, and M0787H
                ' multiplies it by hours worked. M092 multiplies only when the agreement pay is
                ' hourly. All four codes have an empty case in the Select below, so these values
                ' are final.
                If (lolItem.MzdovaPolozka.Kod = "M0787") Then
                    xoVypocitanePolozky.Ciastka = ciastka
                ElseIf (lolItem.MzdovaPolozka.Kod = "M0787H") Then
                    xoVypocitanePolozky.Ciastka = Math.Round(ciastka * llOdpracovaneHodiny, 2, MidpointRounding.AwayFromZero)
                ElseIf (lolItem.MzdovaPolozka.Kod = "M090") Then
                    xoVypocitanePolozky.Ciastka = ciastka
                ElseIf (lolItem.MzdovaPolozka.Kod = "M092") Then
                    If xtPracPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný Then
                        xoVypocitanePolozky.Ciastka = Math.Round(llOdpracovaneHodiny * ciastka, 2, MidpointRounding.AwayFromZero)
                    Else
                        xoVypocitanePolozky.Ciastka = ciastka
                    End If
                End If
            ElseIf xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný Then
            ElseIf xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
                'Nasobime vratane doplatku "nahrada prijmu pocas choroby hradena zamestnavatelom"
                If lolItem.MzdovaPolozka.Kod = "M003" Then Continue For
            ElseIf xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
            End If

            'Zvysovanie cez DM: pri vypocte polozky priznat zvysenie kvoli ak zvysuje
            Select Case lolItem.MzdovaPolozka.Kod
                Case "M1_0501"
                    ' M1_0501 is computed with the flag as earlier items left it, then turns
                    ' raising back on for the items after it. Overtime is passed as 0 whenever the
                    ' parent code is in ListOfNezvysovat, the same rule used in most calls below.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    lbVypocitatZvysovanie = True
                Case "M090", "M092", "M0787H", "M0787"
                    'Zvysovanie DM (cez 10% alebo bez) konci pri DM -> oddelit sem roto
                Case "M063", "M007", "M0072", "M064", "M1_009", "M1_012", "M1_011", "M0_30116"
                    'Ak ide o M018 v ZRU nepriznavam zvysenie kvoli zamestnanci zo zvysenim
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    ' After any of these codes, the following items are computed without raising
                    ' until a code sets the flag back to True.
                    lbVypocitatZvysovanie = False
                Case "M005", "M008", "M011"
                    ' Hours for these codes add the sums of the PamCas_NahradneVolno and
                    ' PamCas_PracovneVolnoBezNahrady rows from DictPamCas. With no entry for the
                    ' Oid, only worked hours are used. Example: 160 worked + 8 + 4 gives 172.
                    Dim ldVratVsetkeHodiny As Decimal = 0
                    If DictPamCas.ContainsKey(xtPracPomer.Oid) Then
                        ldVratVsetkeHodiny += DictPamCas.Item(xtPracPomer.Oid)(PamCas_NahradneVolno).Sum()
                        ldVratVsetkeHodiny += DictPamCas.Item(xtPracPomer.Oid)(PamCas_PracovneVolnoBezNahrady).Sum()
                    End If
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny + ldVratVsetkeHodiny, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    lbVypocitatZvysovanie = False
                Case "M0622"
                    ' M0622 adds PocetHodNahrZaSviatok to the worked hours before computing.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny + PocetHodNahrZaSviatok, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    lbVypocitatZvysovanie = False
                Case "M0052", "M0_20112", "M0_20116"
                    ' Overtime, or 0 for a ListOfNezvysovat parent, is folded into the hours
                    ' argument, and 0 is passed as overtime. The raise flag is left as it is.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny + CDec(IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin)), 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                Case "M1_091"
                    ' For monthly pay, overtime goes into both the hours and the overtime argument
                    ' (unless ListOfNezvysovat applies). For other pay types, it enters only the
                    ' hours.
                    If xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                        xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny + lPocetNadcasovychHodin, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    Else
                        xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny + lPocetNadcasovychHodin, 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    End If
                Case "M003"
                    ' No overtime is passed for M003. For piece-rate pay this case is not reached,
                    ' because of the Continue For above.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                Case "M062"
                    ' M062 always computes with raising on, whatever earlier items left, and then
                    ' switches raising off for the items after it.
                    lbVypocitatZvysovanie = True
                    If xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
                        xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    Else
                        xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    End If
                    lbVypocitatZvysovanie = False
                Case "M02_20115", "M02_0116"
                    ' The daily rate is multiplied by the month's full OdpracovaneDni, not by the
                    ' per-item reduced count. Example: 5.00 × 21 = 105.00.
                    xoVypocitanePolozky.Ciastka = Math.Round(ciastka * OdpracovaneDni, 2, MidpointRounding.AwayFromZero)
                Case "M7_0310"
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                ' This case is left empty so the agreement amount set above is kept.
                Case "M0187"
                Case "M3_0388", "M3_0488", "M03900"
                    ' Only this group uses llOdpracovaneDni, the days reduced to the item's
                    ' validity. It also turns off insurance and raising regardless of the flags.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, lPocetNadcasovychHodin, llOdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, False, False, False)
                Case "M027", "M028"
                    ' M027 and M028 get no overtime, insurance or raising.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, 0, OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, False, False, False)
                Case "M6_0188", "M006", "M0061", "M0188", "M0190", "M0341", "M2_091", "M3_03388", "M3_03488"
                    ' These codes are computed with the current flag, then raising is turned back
                    ' on for the items that follow.
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    lbVypocitatZvysovanie = True
                Case Else
                    'POSUN NA DALSI MESIAC NESMIE ZVYSOVAT BRALI SME IBA ZAKLADNE
                    xoVypocitanePolozky.Ciastka = VratZakladnuVypocitanuPolozku(xoVypocitanePolozky, xtPracPomer, lolItem.MzdovaPolozka?.SposobVypoctuVstupneMzdove, ciastka, llOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lolItem.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lPocetNadcasovychHodin), OdpracovaneDni, xtPracPomer.Parametre.DruhPracovnehoPomeru, lbVypocitatPoistenie, lbVypocitatZvysovanie, False)
                    ' Any other code turns raising off for the items after it.
                    lbVypocitatZvysovanie = False
            End Select

            ' Items whose amount came out as zero are not stored, including agreement items with
            ' no hours or days.
            If xoVypocitanePolozky.Ciastka <> 0 Then
                lzoznamvypocitanychpoloziek.Add(xoVypocitanePolozky)
            End If
        Next

        ' This writes back the same list object taken from the dictionary before the loop, so its
        ' contents were already visible there.
        Me.DictPamMzdyVypocetPolozky.Item(in_PracPomer.Oid) = lzoznamvypocitanychpoloziek
        ' For hourly and piece-rate pay, the summed rate is multiplied by PlanovanyFondHodiny;
        ' other types keep the summed amount. Example: an M003 rate of 8.50 with 168 planned hours
        ' gives 1428.00.
        If xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný Or xtPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
            TarifnaMzda = ldTarifnaMzda * PlanovanyFondHodiny
        Else
            TarifnaMzda = ldTarifnaMzda
        End If
    End Sub
#End Region

End Class
End Namespace
