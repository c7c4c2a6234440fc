' Fills a document's item list from a purchase/sales order (tDokladOPF) and copies related data
' such as attachments and route fields. NaplnPolozkyZObj walks the order rows in row order. For
' each row it finds or creates a tPolFS according to the link mode and imports the row's
' properties. It then restores price, discounts or quantities that the chosen modes keep from this
' document, works out the issue or receipt quantity, and adds or drops the item. A second pass
' remaps product links and related component quantities, then totals are recalculated. Items
' switch their application logic (AplikacnaLogikaVypnuta) off and on around groups of assignments
' so property setters run only where recalculation is wanted.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

    ''' <summary>
    ''' Quantities of earlier rows reduce what later rows of the same stock card may take. Row order
    ''' therefore decides which rows are cut first when stock is short. The optional StringBuilder
    ''' is appended to only under the Kaktus flag.
    ''' </summary>
    Public Sub NaplnPolozkyZObj _
(ByVal Objednavka As tDokladOPF,
ByVal lZoznamVybranych As ArrayList,
ByVal sposobNapojenia As eSposobNapojeniaObj,
ByVal sposobOcenenia As eSposobOceneniaPoloziekObj,
ByVal sposobUplatneniaZliav As eSposobUplateniaZliav,
ByVal OPF2FS As tDokladOPF2FS,
ByVal NovaObjednavka As Boolean,
Optional ByVal nekopirovatPolSNulovymMnozstvom As Boolean = False,
Optional ByVal vystrahaRozdielPolozky As Text.StringBuilder = Nothing,
Optional pMusiSedietMnozstvo As Boolean = False
)

        OverKopirovanieMaterialuLorreRex(Objednavka, lZoznamVybranych)


        ' Keyed by stock card OID, this holds the sum of Vydaj_mj already placed on items during
        ' this call. Example: if a first row of a card takes 5, a later row of that card sees
        ' dostupneMnozstvo = 5, and a MozneDodat_mj of 8 leaves it 3.
        Dim zostatkyObjednavok As New Dictionary(Of Guid, Decimal)
        Dim oSorting As New SortingCollection

        ' The order rows are sorted ascending by PoradieRiadku so the main loop, and with it the
        ' running per-card totals, follows the order's row sequence.
        oSorting.Add(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        Objednavka.Polozky.Sorting = oSorting

        Dim vybranySklad As tSklad = Nothing

        Dim dostupneMnozstvo As Decimal
        Dim safetyArray() As String

        Dim safety As Boolean = False


        Dim vystrahaNepreneslaSa As Boolean = False
        Dim zoznampolozekOPF As List(Of tPolOPF) = New List(Of tPolOPF)

        ' Only for a transfer type on a tDokladVI document: its warehouse is remembered so the
        ' loop can skip rows whose card belongs to another warehouse.
        If (Typ?.JePrevod And SomVi) Then vybranySklad = DirectCast(Me, tDokladVI).Sklad
        Dim pocHodnotaNovePolUi As Integer = 0

        ' Maps the order-row Oid of each set-type (Sada) row to the Oid of the item created for
        ' it. The second loop uses it to redirect VyrobokOid links.
        Dim initialVyrobokOID As New Dictionary(Of Guid, Guid)

        Dim oglobal As tNastaveniaOasisGlobal = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' For Jaldebex with an order type code containing "HOT" or "FA", a selection function may
        ' narrow the rows. If it returns Nothing, the whole fill is abandoned before any item is
        ' touched. Without a function, every order row counts as selected.
        If AplikaciaDataEcoSun.SpolocneAppData.Jaldebex AndAlso (Objednavka.Typ.Kod.Contains("HOT") Or Objednavka.Typ.Kod.Contains("FA")) Then
            If Objednavka.FuncVyberPolozky IsNot Nothing Then
                zoznampolozekOPF = Objednavka.FuncVyberPolozky(Objednavka)
                If zoznampolozekOPF Is Nothing Then
                    Exit Sub
                End If
            Else
                zoznampolozekOPF = Objednavka.Polozky.Cast(Of tPolOPF).ToList
            End If

        End If


        ' Evaluated once for the whole order; it decides below whether each item's DphSadzba is
        ' taken again from its stock card.
        Dim trebaBracKvoliPreddavku As Boolean = DataSpolfunEcoSun.TrebaZmenitSadzbuDphKvoliPreddavkom(Objednavka)
        Dim kontrola_scan As String = Objednavka.KontrolaScan


        For Each polOPF As tPolOPF In Objednavka.Polozky

            ' Rows left out by the selection function from the block above are skipped, under the
            ' same flag and type-code test.
            If AplikaciaDataEcoSun.SpolocneAppData.Jaldebex AndAlso (Objednavka.Typ.Kod.Contains("HOT") Or Objednavka.Typ.Kod.Contains("FA")) AndAlso Not zoznampolozekOPF.Contains(polOPF) Then
                Continue For
            End If
            If Not JePolozkaUrcenaNaImport(lZoznamVybranych, polOPF) Then
                Continue For
            End If

            If Typ?.JePrevod And SomVi AndAlso vybranySklad IsNot Nothing AndAlso polOPF.SkladKarta IsNot Nothing Then
                If polOPF.SkladKarta.Sklad IsNot vybranySklad Then Continue For
            End If

            ' The sum Prijem + Vydaj is tested, not each value, so any row whose two quantities
            ' add up to zero is skipped.
            If nekopirovatPolSNulovymMnozstvom AndAlso polOPF.Prijem + polOPF.Vydaj = 0 Then Continue For

            Dim oPol As tPolFS = Nothing

            ' In Napojit mode an existing item of this document is reused. Without
            ' pMusiSedietMnozstvo, the match is by row number alone.
            If sposobNapojenia = eSposobNapojeniaObj.Napojit Then
                If Not pMusiSedietMnozstvo Then
                    oPol = Polozky.Cast(Of tPolFS).Where(Function(pol) DirectCast(pol, tPol).iPoradieRiadku = polOPF.iPoradieRiadku).FirstOrDefault
                Else
                    ' When quantities must agree, the first item with a nonzero quantity and the
                    ' same catalog OID is taken. Its base or unit quantity must equal the order
                    ' row's unit quantity.
                    If TpohVydaj Then 'vydajk
                        oPol = Polozky.Cast(Of tPolFS).Where(Function(pol) (pol.Prijem <> 0 Or pol.Vydaj <> 0) AndAlso (pol.Vydaj_mj = polOPF.Vydaj_mj OrElse pol.Vydaj = polOPF.Vydaj_mj) AndAlso (pol.SkladKarta.Katalog.OID = polOPF.SkladKarta.Katalog.OID)).FirstOrDefault
                    Else 'prijemk
                        oPol = Polozky.Cast(Of tPolFS).Where(Function(pol) (pol.Prijem <> 0 OrElse pol.Vydaj <> 0) AndAlso ((pol.Prijem_mj = polOPF.Prijem_mj) OrElse (pol.Prijem = polOPF.Prijem_mj)) AndAlso pol.SkladKarta.Katalog.OID = polOPF.SkladKarta.Katalog.OID).FirstOrDefault
                    End If
                    If oPol Is Nothing Then
                        ' Fallback: the first item with a nonzero quantity that refers to the very
                        ' same stock card object.
                        oPol = Polozky.Cast(Of tPolFS).Where(Function(pol) (pol.Prijem <> 0 Or pol.Vydaj <> 0) AndAlso pol.SkladKarta Is polOPF.SkladKarta).FirstOrDefault
                    End If
                End If
            ElseIf sposobNapojenia = eSposobNapojeniaObj.Pripojit Then
                ' In Pripojit mode a fresh item is created on this document. Any other mode leaves
                ' oPol Nothing, and the row is skipped just below.
                oPol = New tPolFS(Me.Uow) With {.DokladFS = Me}
            End If


            If oPol Is Nothing Then Continue For
            ' Counts rows that produced an item, including items deleted later in this iteration.
            ' A value of 0 at the end means no row matched.
            pocHodnotaNovePolUi += 1

            oPol.HsFaPol = polOPF.Hs
            If (polOPF.OtazkaPodPriemernuCenu IsNot Nothing) Then oPol.OtazkaPodPriemernuCenu = polOPF.OtazkaPodPriemernuCenu
            ' Snapshot of the item's own values before ImportPropertyFromPol overwrites them. They
            ' are put back below when the link or valuation mode says this document's values win.
            ' For a new item they are its defaults.
            Dim prijem_PO_NOVOM As Decimal = oPol.Prijem
            Dim prijem_mj_PO_NOVOM As Decimal = oPol.Prijem_mj
            Dim vydaj_PO_NOVOM As Decimal = oPol.Vydaj
            Dim vydaj_mj_PO_NOVOM As Decimal = oPol.Vydaj_mj
            Dim cenaBezDph_PO_NOVOM As Decimal = oPol.CenaBezDph
            Dim zlavaIndividPercento_PO_NOVOM As Decimal = oPol.ZlavaIndividPercento
            Dim zlavaMnozstevnaPercento_PO_NOVOM As Decimal = oPol.ZlavaMnozstevnaPercento
            Dim zlavaTovarOdberPercento_PO_NOVOM As Decimal = oPol.ZlavaTovarOdberPercento

            ' Logic is off during the import so setters do not recalculate prices or units from
            ' half-copied values.
            oPol.AplikacnaLogikaVypnuta = True
            oPol.ImportPropertyFromPol(polOPF, True)

            If (trebaBracKvoliPreddavku) Then

                Dim uplatnil_v_OPF As Boolean? = Nothing


                ' True when the order row's DphSadzba percent is 20 or 10. If the row has no rate,
                ' the nullable result is Nothing, and the If below treats that as not met.
                uplatnil_v_OPF = polOPF.DphSadzba?.Percento = 20 Or polOPF.DphSadzba?.Percento = 10

                If uplatnil_v_OPF And Typ.TypPohybu.Kod <> 219 Then
                    If (TypeOf Me Is tDokladPEVE) Then CType(Me, tDokladPEVE).GenerovatKorekcnePolozkyPreDPH = True 'Pri prevodke oasisovy DPH pohyb uz vygeneruje primarne !!

                    ' Logic is switched on only for this assignment so that setting DphSadzba runs
                    ' its usual recalculation, then switched off again.
                    oPol.AplikacnaLogikaVypnuta = False

                    oPol.DphSadzba = oPol.SkladKarta.DajDphSadzba()

                    oPol.AplikacnaLogikaVypnuta = True

                End If


            End If
            ' If no unit price with tax was imported, it is derived from CenaBezDph.
            If oPol.Cena_mj = 0 Then oPol.NastavCenuSDphOnChanged(oPol.CenaBezDph)

            ' Ak nová karta tak nie je v dicu po otvoreni dokladu...tu sa pridala
            If Not oPol.SkladKarta Is Nothing AndAlso Not zostatkyObjednavok Is Nothing AndAlso zostatkyObjednavok.ContainsKey(oPol.SkladKarta.OID) Then
                ' The card's quantity already placed by earlier rows of this call; it lowers what
                ' this row may still take.
                Dim vydajObjPol As Decimal = zostatkyObjednavok(oPol.SkladKarta.OID)
                dostupneMnozstvo = vydajObjPol
            Else
                dostupneMnozstvo = 0
            End If

            If oPol.SkladKarta?.Typ = eTypKarty.Sada Then
                initialVyrobokOID.Add(polOPF.Oid, oPol.Oid) 'pre kontrolu ci uz spracoval suvisiace karty
            End If


            If oPol.SkladKarta IsNot Nothing Then oPol.SkladKarta.SomOPF = False

            ' Logic is on for the link, price and discount assignments so their setters
            ' recalculate. Quantities are set with logic off afterwards.
            oPol.AplikacnaLogikaVypnuta = False


            oPol.PolozkaOPF = polOPF.Oid
            oPol.DokladOPF = polOPF.DokladOPF
            oPol.BlokovanaCena = polOPF.BlokovanaCena

            ' Under PodlaFA the discounts of this document, taken before the import, replace those
            ' copied from the order.
            If sposobUplatneniaZliav = eSposobUplateniaZliav.PodlaFA Then
                oPol.ZlavaIndividPercento = zlavaIndividPercento_PO_NOVOM
                oPol.ZlavaMnozstevnaPercento = zlavaMnozstevnaPercento_PO_NOVOM
                oPol.ZlavaTovarOdberPercento = zlavaTovarOdberPercento_PO_NOVOM
            End If

            ' Under PodlaFA the document's own net price replaces the order price; otherwise the
            ' imported order price stays.
            If sposobOcenenia = eSposobOceneniaPoloziekObj.PodlaFA Then
                oPol.CenaBezDph = cenaBezDph_PO_NOVOM
            End If

            ' Quantities are set with logic off so that writing one quantity does not recompute
            ' its pair; each pair is set explicitly below.
            oPol.AplikacnaLogikaVypnuta = True

            ' For a receipt, a linked item keeps its earlier quantities, and a new item gets the
            ' quantity still to be delivered.
            If TpohPrijem Then  'prijemka
                If sposobNapojenia = eSposobNapojeniaObj.Napojit Then
                    oPol.Prijem = prijem_PO_NOVOM
                    oPol.Prijem_mj = prijem_mj_PO_NOVOM
                Else
                    oPol.Prijem = polOPF.PotrebneDodat
                    oPol.Prijem_mj = polOPF.PotrebneDodat_mj
                    ' With Wood and a scan check other than "Bez kontroly", the unit quantity
                    ' comes from the scanned amount. The base quantity uses the order row's ratio.
                    ' Example: order Prijem 10, Prijem_mj 20, scan 8 gives Prijem_mj 8 and Prijem
                    ' 4. The scanned amount is then reset to 0.
                    If oAplikaciaData.SpolocneAppData.Wood Then
                        If kontrola_scan <> "Bez kontroly" Then
                            oPol.Prijem_mj = polOPF.MnozstvoScan
                            oPol.Prijem = oPol.Prijem_mj / (polOPF.Prijem_mj / polOPF.Prijem)
                            polOPF.MnozstvoScan = 0
                        End If
                    End If
                End If

            Else
                'vydajka
                If sposobNapojenia = eSposobNapojeniaObj.Napojit Then
                    oPol.Vydaj = vydaj_PO_NOVOM
                    oPol.Vydaj_mj = vydaj_mj_PO_NOVOM
                Else

                    ' A standing order copies the order row's issue quantities unchanged.
                    If Objednavka.Typ?.TrvalaObjednavka Then
                        oPol.Vydaj = polOPF.Vydaj
                        oPol.Vydaj_mj = polOPF.Vydaj_mj
                    Else
                        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok AndAlso TypeOf oPol.DokladFenrevel Is tDokladVE AndAlso
                        polOPF?.SkladKarta?.Sklad?.SkladHotovychVyrobkov Then
                            ' For finished goods on a tDokladVE, the quantity possible from
                            ' production (MozneDodatVP) is issued. If it is zero, the item is
                            ' deleted and the row ends here, without adding to the per-card
                            ' totals.
                            If polOPF.MozneDodatVP <> 0 Then
                                oPol.Vydaj = polOPF.MozneDodatVP
                                oPol.Vydaj_mj = oPol.Vydaj
                            Else
                                oPol.Delete()
                                Continue For
                            End If
                        Else
                            ' When negative stock is not allowed and the need exceeds what remains
                            ' after earlier rows, the issue is capped. Example: MozneDodat_mj 10,
                            ' dostupneMnozstvo 4 and PotrebneDodat_mj 8 give Vydaj_mj 6. With an
                            ' order ratio Vydaj_mj/Vydaj of 2, Vydaj becomes 3.
                            If AplikaciaDataEcosun.Nastavenia.GlobalOasis.MozemPovolitZaporNaSklade(polOPF?.SkladKarta) = False And polOPF.PotrebneDodat_mj > polOPF.MozneDodat_mj - dostupneMnozstvo Then
                                oPol.Vydaj_mj = polOPF.MozneDodat_mj - dostupneMnozstvo
                                If oPol.Vydaj_mj < 0 Then oPol.Vydaj_mj = 0
                                If polOPF.Vydaj_mj = 0 Then
                                    oPol.Vydaj = oPol.Vydaj_mj
                                Else
                                    oPol.Vydaj = oPol.Vydaj_mj / (polOPF.Vydaj_mj / polOPF.Vydaj)
                                    ' When the cap leaves less than needed, a message line is
                                    ' added under Obvofen. Under Kaktus, a flag is set that adds
                                    ' the order number to the warning after the loop.
                                    If oPol.Vydaj < polOPF.PotrebneDodat Then
                                        If oAplikaciaData.SpolocneAppData.Obvofen Then
                                            Dim cislokatStr As String = If(oPol.Katalog IsNot Nothing, oPol.Katalog.Cislo, " ")
                                            TextPolozkyPonizenyVydaj += String.Format("Z položky: {0}, {1}{2} bude vydané {3} namiesto {4}{5}", {cislokatStr, oPol.Nazov, vbCrLf, oPol.Vydaj, polOPF.PotrebneDodat, vbCrLf})
                                        End If
                                        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then vystrahaNepreneslaSa = True
                                    End If
                                End If
                                ' The package count is derived from the base quantity when the
                                ' unit constant is nonzero. A missing MJPV gives Nothing, so the
                                ' branch is skipped.
                                If oPol.MJPV?.Konstanta <> 0 Then
                                    oPol.Balenie = oPol.Vydaj / oPol.MJPV?.Konstanta
                                End If
                            Else
                                If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObjDoOkamzitehoStavu2(polOPF?.SkladKarta?.Sklad) And polOPF.PotrebneDodat_mj > polOPF.MozneDodat_mj - dostupneMnozstvo Then
                                    ' When the order's possible quantity is negative, the full
                                    ' need is issued. Otherwise the issue is what remains after
                                    ' earlier rows. Vydaj_mj then follows from the order row's
                                    ' unit ratio.
                                    If DirectCast(polOPF.MozneDodat, Decimal) < 0 Then
                                        oPol.Vydaj = polOPF.PotrebneDodat
                                    Else
                                        oPol.Vydaj = polOPF.MozneDodat - dostupneMnozstvo
                                    End If
                                    If polOPF.Vydaj = 0 Then
                                        oPol.Vydaj_mj = oPol.Vydaj
                                    Else
                                        oPol.Vydaj_mj = oPol.Vydaj * (polOPF.Vydaj_mj / polOPF.Vydaj)

                                    End If
                                    If oPol.MJPV?.Konstanta <> 0 Then
                                        oPol.Balenie = oPol.Vydaj / oPol.MJPV?.Konstanta
                                    End If
                                Else
                                    ' Without either stock limit, the full remaining need is
                                    ' issued.
                                    oPol.Vydaj = polOPF.PotrebneDodat
                                    oPol.Vydaj_mj = polOPF.PotrebneDodat_mj
                                    If oPol.MJPV?.Konstanta <> 0 Then

                                        oPol.Balenie = oPol.Vydaj / oPol.MJPV?.Konstanta
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If

                If oAplikaciaData.SpolocneAppData.Jaldebex AndAlso (Objednavka.Typ.Kod.Contains("HOT") Or Objednavka.Typ.Kod.Contains("FA")) Then
                    ' Marks the order row with "D"; the mark is cleared again further down if the
                    ' item is dropped for a zero quantity.
                    polOPF.SetMemberValue("OznacD", "D")
                End If

                ' Warehouse numbers listed, separated by semicolons, in the TestovaciMail setting
                ' are exempt. For other cards in a warehouse with multiple stock positions, the
                ' issue is capped to the sum of Stav12 over those positions and a message line is
                ' added.
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then ' Kolektivne (Safety) obstaravanie 
                    safety = False
                    If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TestovaciMail.IsNotEmpty Then
                        safetyArray = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TestovaciMail.Split(";"c)
                        safety = safetyArray.Select(Function(x) x.Trim).Contains(polOPF?.SkladKarta?.Sklad.Cislo.Trim)
                    End If
                    If Not safety Then
                        If polOPF?.SkladKarta?.Katalog IsNot Nothing AndAlso polOPF?.SkladKarta?.Sklad IsNot Nothing AndAlso polOPF.SkladKarta.Sklad.ViacnasobneSkladovePozicie Then
                            dostupneMnozstvo = polOPF.SkladKarta.StavySkladovePozicie.Sum(Function(x) x.Stav12)

                            If oPol.Vydaj > dostupneMnozstvo Then
                                oPol.Vydaj = dostupneMnozstvo
                                oPol.Vydaj_mj = oPol.Vydaj
                                TextPolozkyPonizenyVydaj += String.Format("Položka {0}, {1} nemá dostatočný stav na skladových pozíciách, preto bude vydané {2} namiesto {3}{4}", {polOPF.SkladKarta.Katalog.Cislo, oPol.Nazov, oPol.Vydaj, polOPF.PotrebneDodat, vbCrLf})
                            End If
                        End If
                    End If
                End If
                ' Under Kaktus, an item whose final unit quantity differs from the order row's is
                ' deleted, and the document is flagged through NastavenySaveDelete and
                ' ZakazanySave.
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then
                    If oPol.Vydaj_mj <> polOPF.Vydaj_mj Then
                        oPol.Delete()
                        NastavenySaveDelete = True
                        ZakazanySave = True
                    End If
                End If

                ' The card is told to ignore the negative available-stock exception for the
                ' quantities set above.
                If oPol.SkladKarta IsNot Nothing Then oPol.SkladKarta.IgnorujExceptionKartaZapornyDispStav = True
            End If

            ' Logic is on again for the remaining assignments, which should trigger recalculation.
            oPol.AplikacnaLogikaVypnuta = False

            oPol.PolozkaPFOid = polOPF.Oid


            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Quatavia Then
                oPol.SetMemberValue("Vyska", polOPF.GetMemberValue("Vyska"))
                oPol.SetMemberValue("Komin", polOPF.GetMemberValue("Komin"))
            End If
            oPol.DphPlnenie = DajDphPlnenie(polOPF, True)

            '3.56. HČ-SK porovnanie nie zhoduje ale v HČ-SK meta v 2.05 porovnávame iba cisliny, v dokladoch je zakladnetextove pole?
            oPol.TagNum1 = polOPF.TagNum1

            ' Rows with a zero or negative quantity are deleted when that setting is on. Jaldebex
            ' non-stock rows are neither deleted nor added. The "D" mark set on the order row is
            ' cleared again.
            If Not oPol.IbaText And (oglobal.PovolitZaporNaSklade = False Or oglobal.ObjDoOkamzitehoStavu = True) Then
                ' When PriVybaveniObjVyraditPolSNulovymMnozstvom is off, or the outer stock test
                ' fails, the item is added to Polozky unconditionally.
                If oglobal.PriVybaveniObjVyraditPolSNulovymMnozstvom Then

                    If (TpohPrijem AndAlso oPol.Prijem <= 0) OrElse (TpohVydaj AndAlso oPol.Vydaj <= 0) Then
                        ' The empty branch keeps the item; it is the Jaldebex exception for
                        ' non-stock cards.
                        If oAplikaciaData.SpolocneAppData.Jaldebex AndAlso oPol.SkladKarta.Typ = eTypKarty.Neskladová Then
                        Else
                            oPol.Delete()
                        End If
                        If oAplikaciaData.SpolocneAppData.Jaldebex AndAlso (Objednavka.Typ.Kod.Contains("HOT") Or Objednavka.Typ.Kod.Contains("FA")) Then
                            polOPF.SetMemberValue("OznacD", "")
                        End If
                    End If
                Else
                    Polozky.Add(oPol)
                End If
            Else
                Polozky.Add(oPol)
            End If

            ' Runs after the add or delete decision and feeds dostupneMnozstvo for later rows of
            ' the same card. Non-stock catalog entries are not tracked.
            If zostatkyObjednavok IsNot Nothing AndAlso oPol.SkladKarta IsNot Nothing AndAlso oPol.SkladKarta.Katalog.Charakter <> eCharakterKarty.Neskladová Then
                If Not zostatkyObjednavok.ContainsKey(oPol.SkladKarta.OID) Then
                    zostatkyObjednavok.Add(oPol.SkladKarta.OID, oPol.Vydaj_mj)
                Else
                    zostatkyObjednavok(oPol.SkladKarta.OID) += oPol.Vydaj_mj
                End If
            End If

            If TypeOf Objednavka Is tDokladODPFV AndAlso oPol?.SkladKarta IsNot Nothing Then
                oPol.PriradVyrobneCisloRenvinia(polOPF)
            End If


            ' Weight and volume are recomputed only after the quantities are final.
            oPol.PrepocetHmotnostiObjemu()

        Next
        ' Under Kaktus, the order number is appended to the warning when the item counts differ or
        ' a row was cut below its need.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso ((Objednavka.Polozky.Count <> Polozky.Count) Or vystrahaNepreneslaSa) Then vystrahaRozdielPolozky.Append(Objednavka.CisloOBJ.ToString & ", ")

        ' Runs over every item of the document, including ones that existed before this call.
        For Each polozka As tPolFS In Polozky
            Dim zeroGuid As Guid = Guid.Empty
            ' A nonempty VyrobokOid copied from the order points at an order-row Oid. It is
            ' replaced by the Oid of the item created from that row, or cleared when no set row
            ' was mapped.
            If Not zeroGuid.Equals(polozka.VyrobokOid) Then
                If initialVyrobokOID.ContainsKey(polozka.VyrobokOid) Then
                    polozka.VyrobokOid = initialVyrobokOID(polozka.VyrobokOid)
                Else
                    polozka.VyrobokOid = Guid.Empty
                End If
            End If
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelvino AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Suvisiace AndAlso Not AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.NepouzivatSuvisiaceKarty _
            AndAlso polozka?.SkladKarta IsNot Nothing AndAlso polozka.SkladKarta.ObsahujeSuvisiace AndAlso polozka.SkladKarta.Komponenty.Count > 0 Then
                ' Each related component sets the first item with the same catalog OID to Mnozstvo
                ' × the parent quantity, or to Mnozstvo alone when the amount is fixed. Example:
                ' Mnozstvo 2 and parent Vydaj 3 give 6, or 2 when fixed. The unit quantity is set
                ' equal to the base quantity.
                For Each sucKomp As tKomponentar In polozka.SkladKarta.Komponenty
                    Dim prvaPolozka = Polozky.Cast(Of tPolFS).Where(Function(p) p.SkladKarta?.Katalog?.OID = sucKomp?.Komponent?.Katalog?.OID).Select(Function(p) p).FirstOrDefault
                    If prvaPolozka IsNot Nothing Then
                        If TpohVydaj Then
                            prvaPolozka.Vydaj = sucKomp.Mnozstvo * polozka.Vydaj
                            If sucKomp.FixneMnozstvo Then
                                prvaPolozka.Vydaj = sucKomp.Mnozstvo
                            End If
                            prvaPolozka.Vydaj_mj = prvaPolozka.Vydaj
                        Else
                            prvaPolozka.Prijem = sucKomp.Mnozstvo * polozka.Prijem
                            If sucKomp.FixneMnozstvo Then
                                prvaPolozka.Prijem = sucKomp.Mnozstvo
                            End If
                            prvaPolozka.Prijem_mj = prvaPolozka.Prijem
                        End If
                    End If
                Next
            End If
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Quatavia Then
                polozka?.DajSuvisiacuPolozku(True)
            End If

        Next

        If AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala Then
            ' Setting the counter to -1 under ObrarelCentrala keeps the link record from being
            ' deleted below even when no row matched. The partner is taken from the order only if
            ' none is set.
            If pocHodnotaNovePolUi = 0 Then pocHodnotaNovePolUi = -1
            If Partner Is Nothing Then Partner = Objednavka.Partner
        ElseIf AplikaciaDataEcoSun.SpolocneAppData.Evvevio Then
            ' Under Evvevio, the partner comes from the order's organisation, while ICDPH is read
            ' from this document's own Organizacia.
            Partner = Objednavka.Organizacia
            Me.ICDPH = Organizacia.ICDPH
        End If

        ' When no row produced an item for a new order, only the OPF2FS link is deleted, with no
        ' packaging fill, recalculation or EndEdit. Otherwise packaging items are filled for all
        ' or only the selected rows, and totals are recalculated before editing ends.
        If pocHodnotaNovePolUi = 0 And NovaObjednavka = True Then
            OPF2FS.Delete()
        Else
            If lZoznamVybranych Is Nothing Then
                Me.NaplnObalPolozky(Objednavka)
            Else
                Me.NaplnObalVybranePolozky(Objednavka, lZoznamVybranych)
            End If
            If CudziaMena Then PrepocetPoloziekKurz() Else Me.Prepocet()
            Me.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Each attachment of the order becomes a new tPrilohaRocna in this document's unit of work and
    ''' is reassigned to this document. The source collection is copied into a list first, so the
    ''' loop iterates a fixed snapshot.
    ''' </summary>
    Private Sub PrenesPrilohyZObjednavky(Objednavka As tDokladOPF)
        If Objednavka Is Nothing Then Return

        Dim prilohy As XPCollectionSun = Objednavka.Prilohy
        If prilohy Is Nothing OrElse prilohy.Count = 0 Then Return

        Dim prilohyHromadne As List(Of tPrilohaRocna) = prilohy.Cast(Of tPrilohaRocna)().ToList()
        For Each prilohaOPF As tPrilohaRocna In prilohyHromadne
            Dim prilohaFS As New tPrilohaRocna(Uow)
            prilohaFS.ImportPropertyFrom(prilohaOPF, False)
            prilohaFS.Doklad = Me
            Me.Prilohy.Add(prilohaFS)
        Next
    End Sub

    ''' <summary>
    ''' Copies attachments from several delivery notes as new objects owned by this document.
    ''' Nothing entries and notes without attachments are skipped.
    ''' </summary>
    Public Sub PrenesPrilohyZDodacichListov(zberneDL As IEnumerable(Of tDokladFS))
        If zberneDL Is Nothing Then Return

        For Each dodaciList As tDokladFS In zberneDL
            If dodaciList Is Nothing Then Continue For

            Dim prilohy As XPCollectionSun = dodaciList.Prilohy
            If prilohy Is Nothing OrElse prilohy.Count = 0 Then Continue For

            Dim prilohyHromadne As List(Of tPrilohaRocna) = prilohy.Cast(Of tPrilohaRocna)().ToList()
            For Each prilohaDL As tPrilohaRocna In prilohyHromadne
                Dim prilohaFS As New tPrilohaRocna(Uow)
                prilohaFS.ImportPropertyFrom(prilohaDL, False)
                prilohaFS.Doklad = Me
                Me.Prilohy.Add(prilohaFS)
            Next prilohaDL
        Next dodaciList
    End Sub


    ''' <summary>
    ''' Writes each saved value back only when its key names a persistent property of tPol. Keys
    ''' that match no persistent property are ignored.
    ''' </summary>
    Private Sub NastavPovodneHodnoty(polozka As tPol, povodneHodnoty As Dictionary(Of String, Object))
        Dim xClass As DevExpress.Xpo.Metadata.XPClassInfo = Me.Session.Dictionary.GetClassInfo(GetType(tPol))
        Dim xProperty As DevExpress.Xpo.Metadata.XPMemberInfo

        For Each xProperty In xClass.PersistentProperties
            For Each key As String In povodneHodnoty.Keys
                If key = xProperty.Name Then
                    polozka.SetMemberValue(xProperty.Name, povodneHodnoty(key))
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Only nonempty route and line texts and a nonzero order number are copied, so blank values on
    ''' the order leave this document's values in place.
    ''' </summary>
    Private Sub NastavRozvozPodlaObjednavky(obj As tDokladOPF)
        If obj Is Nothing Then Exit Sub
        If Not String.IsNullOrEmpty(obj.RozvozVarA) Then RozvozVarA = obj.RozvozVarA
        If Not String.IsNullOrEmpty(obj.LinkaVarA) Then LinkaVarA = obj.LinkaVarA
        If obj.PoradieVarA <> 0 Then PoradieVarA = obj.PoradieVarA
    End Sub

End Class
