' Fills label records (tEtiketa) from rows of several grid panels: catalogue items, stock cards,
' document lines, unit-of-measure variants, price lists and price-list items. VratRiadok resolves
' a row Oid to its persistent object for the active panel type. UrobNovyStitok creates an empty
' label, a VypocitajHodnota* method fills in its quantity, unit, price and reference price, and a
' Pridaj* method adds it to XpcollectionStitky, merging it with an earlier label when their keys
' match in ZoznamEtikiet. Prices are read through the CenyNaKarte helper held by the label's unit
' of work. The price level and unbound-warehouse flag on that helper are set just before a price
' is read. ParEtiketa settings decide whether quantities come from stock or default to one.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridEtikety
    Inherits bXtraForm

    Partial Public Class PrehladavanieStitkoveZoznamy
        Inherits PrehladavaniePanelGridu


        ''' <summary>
        ''' Looks the row up in UnitOfWorkStitok by Oid, as the persistent type that matches the
        ''' runtime type of uPanel. The first matching panel type wins. The result is Nothing when
        ''' no branch matches.
        ''' </summary>
        Protected Overrides Function VratRiadok(lOid As String) As Object
            Dim lVratObjekt As Object = Nothing
            ' Guid.Parse throws on a string that is not a valid Guid, so callers must pass a row
            ' Oid in Guid text form.
            Dim lOidGuid As Guid = Guid.Parse(lOid)

            If TypeOf uPanel Is uPanelGridKarta Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tKarta)
            ElseIf TypeOf uPanel Is uPanelGridKatalog Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tKatalog), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tKatalog)
            ElseIf TypeOf uPanel Is uPanelGridPe Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tDokladPE), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tDokladPE)
            ElseIf TypeOf uPanel Is uPanelGridVe Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tDokladVE), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tDokladVE)
            ElseIf TypeOf uPanel Is uPanelGridPI Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tDokladPI), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tDokladPI)
            ElseIf TypeOf uPanel Is uPanelGridVI Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tDokladVI), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tDokladVI)
            ElseIf TypeOf uPanel Is uPanelGridODPFV Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tDokladODPFV), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tDokladODPFV)
            ElseIf TypeOf uPanel Is uPanelGridOVPFD Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tDokladOVPFD), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tDokladOVPFD)
            ElseIf TypeOf uPanel Is uPanelGridPol Then
                lVratObjekt = CType(UnitOfWorkStitok.FindObject(GetType(tPolOPF), CriteriaOperator.Parse("Oid = ?", lOidGuid)), tPolOPF)
            ElseIf TypeOf uPanel Is uPanelGridMJPV Then
                lVratObjekt = UnitOfWorkStitok.FindObject(Of tMjPV)(CriteriaOperator.Parse("Oid = ?", lOidGuid))
            ElseIf TypeOf uPanel Is uPanelGridCennikPolozky Then
                lVratObjekt = UnitOfWorkStitok.FindObject(Of tCennikPolozka)(CriteriaOperator.Parse("Oid = ?", lOidGuid))
            ElseIf TypeOf uPanel Is uPanelCennik Then
                lVratObjekt = UnitOfWorkStitok.FindObject(Of tCennik)(CriteriaOperator.Parse("Oid = ?", lOidGuid))
            End If

            Return lVratObjekt
        End Function

        ''' <summary>
        ''' Does nothing when the catalogue item or its issue unit is Nothing. With PouzitVydajovuMJ
        ''' set, the issue unit's EAN replaces the catalogue EAN, but only when it is not empty.
        ''' </summary>
        Public Sub ZmenEANVydajovaMJ(pKatalog As tKatalog)
            If pKatalog?.VydajovaMJ IsNot Nothing Then
                If PouzitVydajovuMJ Then
                    If pKatalog.VydajovaMJ.Ean.IsNotEmpty Then pKatalog.EAN = pKatalog.VydajovaMJ.Ean
                Else
                    ' With the issue unit turned off, the EAN is taken back through GetOldValue,
                    ' with an empty string as the fallback, which undoes an earlier swap made by
                    ' the branch above.
                    pKatalog.EAN = CStr(pKatalog.GetOldValue("EAN", String.Empty))
                End If
            End If
        End Sub

        ''' <summary>
        ''' Converts the label price already set into the issue unit via DajCenuMJ. It changes
        ''' nothing unless PouzitVydajovuMJ is on and the catalogue item has an issue unit.
        ''' </summary>
        Public Sub ZmenCenuVydajovaMJ(pKatalog As tKatalog, pStitok As tEtiketa)
            If pKatalog?.VydajovaMJ IsNot Nothing Then
                If PouzitVydajovuMJ Then
                    pStitok.Cena = pKatalog.VydajovaMJ.DajCenuMJ(pStitok.Cena, False)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fills a label for a catalogue item. NastavReferencnuCenu runs before ZmenCenuVydajovaMJ,
        ''' so the reference price is computed from the catalogue's valid price, before any
        ''' issue-unit conversion of Cena.
        ''' </summary>
        Public Sub VypocitajHodnotuKatalog(aPolozka As tKatalog, ByRef ltStitok As tEtiketa)
            ltStitok.Katalog = aPolozka
            ltStitok.Vydaj = DajHodnotuKusov(ltStitok.SkladKarta)
            ltStitok.MJ = ltStitok.Katalog.MJ
            ltStitok.Cena = ltStitok.Katalog.PlatnaCena
            NastavReferencnuCenu(ltStitok)
            ZmenEANVydajovaMJ(aPolozka)
            ZmenCenuVydajovaMJ(aPolozka, ltStitok)
        End Sub


        ''' <summary>
        ''' Fills a label for a stock card. The quantity comes from the card's stock through
        ''' DajHodnotuKusov, and the price comes from VratCenu. The card's catalogue item must be
        ''' set, because its unit is dereferenced.
        ''' </summary>
        Public Sub VypocitajHodnotuKarta(aPolozka As tKarta, ByRef ltStitok As tEtiketa)
            ltStitok.Katalog = aPolozka.Katalog
            ltStitok.SkladKarta = aPolozka
            ltStitok.Sklad = aPolozka.Sklad
            ltStitok.Vydaj = DajHodnotuKusov(ltStitok.SkladKarta)
            ltStitok.MJ = ltStitok.Katalog.MJ
            ' [ENH-20073 - FED_Etiketa_tlac-REF_Cena] [ERROR]  Chybna cena v ref.mj na etikete pre jednotlive karty pri kombinacii predaj (karty neskladovej) + doplnenie zasoby pre skladovu kartu (cena na skladovej karte chybne plnena cez 1.auto-naplnenie zasoby, nasledne naplnoval cenu z referencnej karty)
            CType(ltStitok.Uow.PomocnyObjekt, CenyNaKarte).SkladNeviazany = ltStitok.Sklad.Neviazany
            ' The unbound-warehouse flag on the shared helper is set on the line above, before
            ' VratCenu reads the card price.
            ltStitok.Cena = VratCenu(ltStitok.SkladKarta)
            NastavReferencnuCenu(ltStitok)
            ZmenEANVydajovaMJ(aPolozka.Katalog)
            ZmenCenuVydajovaMJ(aPolozka.Katalog, ltStitok)
        End Sub


        ''' <summary>
        ''' Fills a label for a document line. The VAT and non-VAT document prices always come from
        ''' DajDokladoveCeny. With pouzitNakupnuCenuPolozky, the line's own price replaces the card
        ''' price, with or without VAT as ParEtiketa.CenaSDph chooses.
        ''' </summary>
        Public Sub VypocitajHodnotuDoklad(aPolozka As tPol, ByRef ltStitok As tEtiketa, kolko As Decimal, Optional pouzitNakupnuCenuPolozky As Boolean = False)
            ltStitok.Katalog = aPolozka.SkladKarta.Katalog
            ltStitok.SkladKarta = aPolozka.SkladKarta
            ltStitok.Sklad = aPolozka.SkladKarta.Sklad
            ltStitok.Doklad = aPolozka.DokladFenrevel
            ltStitok.Polozka = aPolozka
            Dim lDokladove = DajDokladoveCeny(aPolozka)
            ltStitok.CenaNaDokladeDPH = lDokladove.Item1
            ltStitok.CenaNaDokladeBezDPH = lDokladove.Item2
            Dim lNakupnaCena As Decimal? = Nothing
            If pouzitNakupnuCenuPolozky Then
                lNakupnaCena = If(ParEtiketa.CenaSDph, aPolozka.CenaDph, aPolozka.CenaBezDph)
                If aPolozka.MJPV IsNot Nothing AndAlso aPolozka.MJPV.Typ = eTypMJ.Zakladna Then
                    ' The factor is Prijem / Prijem_mj. It falls back to PrepocitajMJ(1, True)
                    ' when either value is zero, which avoids a division by zero. Example: Prijem
                    ' 12, Prijem_mj 2 gives factor 6, so a line price of 1.50 becomes 9.00.
                    Dim lPrepocetMJZakl As Decimal = If(aPolozka.Prijem = 0 OrElse aPolozka.Prijem_mj = 0, aPolozka.MJPV.PrepocitajMJ(1, True), aPolozka.Prijem / aPolozka.Prijem_mj)
                    lNakupnaCena *= lPrepocetMJZakl
                End If
            End If

            CType(ltStitok.Uow.PomocnyObjekt, CenyNaKarte).SkladNeviazany = ltStitok.Sklad.Neviazany
            ' Package units become the label's unit only when ltParEtikety.TlacitEANzBalikov is
            ' set. Otherwise the line falls back to the catalogue unit below.
            If aPolozka.MJPVJeBalenie AndAlso ltParEtikety.TlacitEANzBalikov Then
                ltStitok.MJPV = aPolozka.MJPV
                ltStitok.MJ = aPolozka.MJPV.MJ
                If lNakupnaCena IsNot Nothing Then
                    ' A second factor scales the price to the package. It uses
                    ' KoeficientBaleniaMJ, or PrepocitajMJ(1, False) when Balenie or Prijem_mj is
                    ' zero.
                    Dim lPrepocetMJMjpv As Decimal = If(aPolozka.Balenie = 0 OrElse aPolozka.Prijem_mj = 0, aPolozka.MJPV.PrepocitajMJ(1, False), aPolozka.KoeficientBaleniaMJ())
                    lNakupnaCena *= lPrepocetMJMjpv
                End If
                ' Vydaj and JeBalenie are set after this call, so the line's Balenie count
                ' overrides the quantity that VypocitajHodnotuMJPVKarta computed from kolko.
                VypocitajHodnotuMJPVKarta(aPolozka.MJPV, ltStitok.SkladKarta, ltStitok, kolko, lNakupnaCena)
                ltStitok.Vydaj = aPolozka.Balenie
                ltStitok.JeBalenie = True
            Else
                ' Without a package unit, the label uses the catalogue unit. Its price is the
                ' scaled purchase price when one was computed, and otherwise VratCenu on the card.
                ltStitok.Vydaj = DajHodnotuKusov(kolko)
                ltStitok.MJ = ltStitok.Katalog.MJ
                ltStitok.Cena = If(lNakupnaCena IsNot Nothing, lNakupnaCena.Value, VratCenu(ltStitok.SkladKarta))
                NastavReferencnuCenu(ltStitok)
                ZmenEANVydajovaMJ(aPolozka.Katalog)
                ZmenCenuVydajovaMJ(aPolozka.Katalog, ltStitok)
            End If
        End Sub


        ''' <summary>
        ''' Fills a label for a unit-of-measure variant on a stock card. A non-Nothing
        ''' nakupnaCenaBalenia is used as the price as is. Otherwise the price is derived from the
        ''' card price.
        ''' </summary>
        Public Sub VypocitajHodnotuMJPVKarta(mjpv As tMjPV, karta As tKarta, ByRef ltStitok As tEtiketa, kolko As Decimal, Optional nakupnaCenaBalenia As Decimal? = Nothing)
            ltStitok.Katalog = karta.Katalog
            ltStitok.SkladKarta = karta
            ltStitok.Sklad = karta.Sklad
            ltStitok.Vydaj = DajHodnotuKusov(kolko)
            ' Only with instant stock, and only for a package-type unit, is the piece count
            ' converted into package units via PrepocetMJ.
            If ParEtiketa.DajOkamzityStav And mjpv.Typ = eTypMJ.Balenie Then
                ltStitok.Vydaj = mjpv.PrepocetMJ(ltStitok.Vydaj, True)
            End If
            ltStitok.MJ = mjpv.MJ
            ltStitok.MJPV = mjpv
            ' [ENH-20073 - FED_Etiketa_tlac-REF_Cena] [ERROR]  Chybna cena v ref.mj na etikete pre jednotlive karty pri kombinacii predaj (karty neskladovej) + doplnenie zasoby pre skladovu kartu (cena na skladovej karte chybne plnena cez 1.auto-naplnenie zasoby, nasledne naplnoval cenu z referencnej karty)
            CType(ltStitok.Uow.PomocnyObjekt, CenyNaKarte).SkladNeviazany = ltStitok.Sklad.Neviazany
            If nakupnaCenaBalenia IsNot Nothing Then
                ltStitok.Cena = nakupnaCenaBalenia.Value
            Else
                ' The helper's price level is switched to the unit's own level while VratCenu and
                ' DajCenuMJ run, then set back to ltParEtikety.OldCenovaHladina. Both switches are
                ' skipped unless the unit's price calculation is NeniVypocet.
                NastavCenovuHladinu(ltStitok, ltStitok.MJPV.CenovaHladina)
                ltStitok.Cena = mjpv.DajCenuMJ(VratCenu(ltStitok.SkladKarta), False)
                NastavCenovuHladinu(ltStitok, ltParEtikety.OldCenovaHladina)
            End If
            NastavBalenieAReferencnuCenuMJPV(ltStitok, mjpv)
        End Sub

        ''' <summary>
        ''' Fills a label for a unit-of-measure variant of a catalogue item, with no card or
        ''' warehouse. The quantity is converted into the unit, and the price comes from the
        ''' catalogue's valid price.
        ''' </summary>
        Public Sub VypocitajHodnotuMJPVKatalog(mjpv As tMjPV, kat As tKatalog, ByRef ltStitok As tEtiketa, kolko As Decimal)
            ltStitok.Katalog = kat
            ltStitok.SkladKarta = Nothing
            ltStitok.Sklad = Nothing
            ltStitok.Vydaj = mjpv.PrepocetMJ(DajHodnotuKusov(kolko), False)
            ltStitok.MJ = mjpv.MJ
            ltStitok.MJPV = mjpv
            ltStitok.Cena = mjpv.DajCenuMJ(ltStitok.Katalog.PlatnaCena, False)
            ' Here the price is computed before the level switch, so the unit's price level is in
            ' force only around NastavBalenieAReferencnuCenuMJPV.
            NastavCenovuHladinu(ltStitok, ltStitok.MJPV.CenovaHladina)
            NastavBalenieAReferencnuCenuMJPV(ltStitok, mjpv)
            NastavCenovuHladinu(ltStitok, ltParEtikety.OldCenovaHladina)
        End Sub

        ''' <summary>
        ''' Expects ltStitok.MJPV to be set already, since it is dereferenced before the level is
        ''' applied.
        ''' </summary>
        Public Sub NastavCenovuHladinu(ltStitok As tEtiketa, cenovaHladina As eCenoveHladiny)
            If ltStitok.MJPV.VypocetCeny = eVypocetCenyMJPV.NeniVypocet Then
                CType(ltStitok.Uow.PomocnyObjekt, CenyNaKarte).CenovaHladina = cenovaHladina
            End If
        End Sub


        ''' <summary>
        ''' JeBalenie follows the unit type. The reference unit and reference price are set only
        ''' when both the coefficient and the unit count are positive. Otherwise earlier values stay
        ''' on the label.
        ''' </summary>
        Public Sub NastavBalenieAReferencnuCenuMJPV(ltStitok As tEtiketa, mjpv As tMjPV)
            ltStitok.JeBalenie = If(mjpv.Typ = eTypMJ.Balenie, True, False)
            If (mjpv.MJPreTlacStitkov?.KoeficientPreTlacStitkov > 0) AndAlso (mjpv.PocetJednPreTlacStitkov > 0) Then
                ltStitok.ReferencnaMJ = mjpv.MJPreTlacStitkov
                ' Example: Cena 3.00, PocetJednPreTlacStitkov 500 and coefficient 1000 give 3.00 /
                ' 500 * 1000 = 6.00.
                ltStitok.CenaZaRefMJ = (ltStitok.Cena / mjpv.PocetJednPreTlacStitkov) * mjpv.MJPreTlacStitkov.KoeficientPreTlacStitkov
            End If
        End Sub

        ''' <summary>
        ''' Fills a label for a price-list item, with no warehouse. With PouzitVydajovuMJ set, the
        ''' price without VAT is taken. Otherwise the price with VAT is taken. Then the reference
        ''' price is computed from it.
        ''' </summary>
        Public Sub VypocitajHodnotuCennik(aPolozka As tCennikPolozka, ByRef ltStitok As tEtiketa)
            ltStitok.Katalog = aPolozka.Katalog
            ltStitok.SkladKarta = aPolozka.SkladKarta
            ltStitok.Sklad = Nothing
            ltStitok.Vydaj = DajHodnotuKusov(ltStitok.SkladKarta)
            ltStitok.MJ = ltStitok.Katalog.MJ
            If PouzitVydajovuMJ Then
                ltStitok.Cena = aPolozka.CenaBezDph
            Else
                ltStitok.Cena = aPolozka.CenaDph
            End If
            NastavReferencnuCenu(ltStitok)
        End Sub

        'kvoli cene, ak je sada
        Public Function VratCenu(pKarta As tKarta) As Decimal
            ' The result starts as the card's valid price. A non-stock card of type Sada with
            ' component pricing uses CenaKomponentov instead.
            Dim lCena As Decimal = pKarta.PlatnaCena
            If TypeOf pKarta Is tKartaSkladova Then
                Dim lKartaSkl = CType(pKarta, tKartaSkladova)
            End If
            If TypeOf pKarta Is tKartaNeskladova Then
                Dim lKartaNesk = CType(pKarta, tKartaNeskladova)
                If (lKartaNesk.Typ = eTypKarty.Sada AndAlso (lKartaNesk.VypocetCenySady = eVypocetCenySady.CenaZKomponent Or lKartaNesk.VypocetCenySady = eVypocetCenySady.CenaZKomponent)) Then
                    lCena = lKartaNesk.CenaKomponentov
                    ' With ltParEtikety.CenaSDph, the component price is treated as the price
                    ' without VAT and the VAT price is derived into lCena. The VAT rate comes from
                    ' the card when its warehouse has an independent VAT rate, and from the
                    ' catalogue item otherwise.
                    If ltParEtikety.CenaSDph Then
                        Dim lCenaBezDph As Decimal = lCena
                        PrepoctyOasis.VypocitajCenyZdola(
                                lCenaBezDph, lCena, If(lKartaNesk.Sklad.NezavislaSadzbaDPH, lKartaNesk.DphSadzba, lKartaNesk.Katalog.DphSadzba), eCharakterCeny.Maloobchodná, Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                    End If
                End If
            End If

            Return lCena
        End Function

        Public Sub NastavReferencnuCenu(ltStitok As tEtiketa)
            ' Uses the catalogue item's settings, unlike NastavBalenieAReferencnuCenuMJPV. A
            ' Nothing MJPreTlacStitkov makes the condition false, so the label is left unchanged.
            If (ltStitok.Katalog.MJPreTlacStitkov?.KoeficientPreTlacStitkov > 0) AndAlso (ltStitok.Katalog.PocetJednPreTlacStitkov > 0) Then
                ltStitok.ReferencnaMJ = ltStitok.Katalog.MJPreTlacStitkov
                ltStitok.CenaZaRefMJ = (ltStitok.Cena / ltStitok.Katalog.PocetJednPreTlacStitkov) * ltStitok.Katalog.MJPreTlacStitkov.KoeficientPreTlacStitkov
            End If
        End Sub

        ''' <summary>
        ''' Merges labels that share the key from dajEtiketaKey. With DraneTec or Pelmevex set,
        ''' nothing is looked up, so every label is added as new. A label with no catalogue item is
        ''' dropped.
        ''' </summary>
        Public Sub DoPridajDoKolekcie(ltStitok As tEtiketa, dajEtiketaKey As Func(Of tEtiketa, Guid))
            If ltStitok Is Nothing Then
                Exit Sub
            End If
            If ltStitok.Katalog Is Nothing Then
                Exit Sub
            End If

            Dim PovodnyEtiketa As tEtiketa = Nothing
            ' The key is computed once. It is used both for the lookup and for registering a new
            ' label.
            Dim Oid As Guid = dajEtiketaKey(ltStitok)
            If (Not (Uow.AplikaciaData.SpolocneAppData.DraneTec Or Uow.AplikaciaData.SpolocneAppData.Pelmevex) And ZoznamEtikiet.ContainsKey(Oid)) Then
                PovodnyEtiketa = ZoznamEtikiet.Item(Oid)
            End If
            ' Packaging labels never merge, and neither do Rallevik labels from a tDokladPE
            ' document, even when the key matches.
            If ltStitok.JeBalenie OrElse (ltStitok.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik AndAlso ltStitok.Doklad IsNot Nothing AndAlso ltStitok.Doklad.GetType() Is GetType(tDokladPE)) Then
                PovodnyEtiketa = Nothing
            End If
            ' With Kozovy, labels merge only when their document prices without VAT are equal. A
            ' label that differs becomes a separate entry.
            If Uow.AplikaciaDataEcoSun.SpolocneAppData.Kozovy Then
                If PovodnyEtiketa IsNot Nothing AndAlso ltStitok.CenaNaDokladeBezDPH <> PovodnyEtiketa.CenaNaDokladeBezDPH Then
                    PovodnyEtiketa = Nothing
                End If
            End If
            ' New label: without instant stock, Kusy is 1 plus the extra count. With instant
            ' stock, it is Vydaj plus the extra count. Example: Vydaj 4 and PocetKusyNavyse 1 give
            ' 5.
            If PovodnyEtiketa Is Nothing Then
                If Not ParEtiketa.DajOkamzityStav Then
                    ltStitok.Kusy = 1 + ParEtiketa.PocetKusyNavyse
                Else
                    ltStitok.Kusy = ltStitok.Vydaj + ParEtiketa.PocetKusyNavyse
                End If
                If ParEtiketa.DokladStavNaSklade Then
                    ' A positive card stock overrides the count above when DokladStavNaSklade is
                    ' set. Zero, negative or missing stock keeps the count above.
                    If ltStitok.SkladKarta?.Stav > 0 Then ltStitok.Kusy = ltStitok.SkladKarta.Stav
                End If

                XpcollectionStitky.Add(ltStitok)
                ' A key that already exists keeps pointing at the first label. So labels kept
                ' apart above are still added to the collection, but later ones merge into that
                ' first label.
                If Not ZoznamEtikiet.ContainsKey(Oid) Then
                    ZoznamEtikiet.Add(Oid, ltStitok)
                End If
            Else
                ' Merge: the quantity is accumulated and Kusy is recomputed from the total.
                ' Example: existing Vydaj 3 plus new 2 gives 5, and with instant stock Kusy
                ' becomes 5 plus the extra count.
                PovodnyEtiketa.Vydaj += ltStitok.Vydaj

                If Not ParEtiketa.DajOkamzityStav Then
                    PovodnyEtiketa.Kusy = 1 + ParEtiketa.PocetKusyNavyse
                Else
                    PovodnyEtiketa.Kusy = PovodnyEtiketa.Vydaj + ParEtiketa.PocetKusyNavyse
                End If
                If ParEtiketa.DokladStavNaSklade AndAlso ltStitok.SkladKarta?.Stav > 0 Then
                    PovodnyEtiketa.Kusy = ltStitok.SkladKarta.Stav
                End If
            End If
        End Sub

        Public Sub PridajDoKolekcie(ltStitok As tEtiketa)
            ' The key is the catalogue Oid, so labels for the same catalogue item merge.
            DoPridajDoKolekcie(ltStitok, Function(etiketa As tEtiketa) etiketa.Katalog.Oid)
        End Sub

        ''' <summary>
        ''' Labels merge only when the catalogue Oid, the price and both document prices all match.
        ''' The first label with a given combination lends its own Oid as the shared key.
        ''' </summary>
        Private Sub PridajDoKolekciePodlaCeny(ltStitok As tEtiketa)
            Dim Oid As Guid
            ' The tuple is built twice from the same four values, so the lookup key and the stored
            ' key are equal.
            If Not ZoznamEtikietPodlaCeny.TryGetValue(Tuple.Create(ltStitok.Katalog.Oid, ltStitok.Cena, ltStitok.CenaNaDokladeBezDPH, ltStitok.CenaNaDokladeDPH),
                                                      Oid) Then
                Oid = ltStitok.Oid
                ZoznamEtikietPodlaCeny.Add(Tuple.Create(ltStitok.Katalog.Oid, ltStitok.Cena, ltStitok.CenaNaDokladeBezDPH, ltStitok.CenaNaDokladeDPH), Oid)
            End If
            DoPridajDoKolekcie(ltStitok, Function(etiketa As tEtiketa) Oid)
        End Sub

        ''' <summary>
        ''' Keyed by the label's own Oid. Labels from UrobNovyStitok get a fresh Guid each, so none
        ''' of them merge.
        ''' </summary>
        Public Sub PridajDoKolekcieKazdyEtiket(ltStitok As tEtiketa)
            DoPridajDoKolekcie(ltStitok, Function(etiketa As tEtiketa) etiketa.Oid)
        End Sub


        ''' <summary>
        ''' Stores its result in kolkoKusov as well as returning it. It returns 1 when instant stock
        ''' is off.
        ''' </summary>
        Public Function DajHodnotuKusov(pocet As Decimal) As Integer
            If Not ParEtiketa.DajOkamzityStav Then
                kolkoKusov = 1
            Else
                ' Convert.ToInt32 on a Decimal rounds to the nearest integer, and ties go to the
                ' even one: 2.5 gives 2 and 3.5 gives 4. It throws on values outside the Int32
                ' range.
                kolkoKusov = Convert.ToInt32(pocet)
            End If
            Return kolkoKusov
        End Function

        ''' <summary>
        ''' Returns (price with VAT, price without VAT), in that order, as callers read Item1 and
        ''' Item2. A zero markup returns the line's prices unchanged.
        ''' </summary>
        Public Function DajDokladoveCeny(pol As tPol) As (Decimal, Decimal)
            Dim lCenaNaDoklade As Decimal = pol.CenaDph
            Dim lCenaBezDPHnaDokl As Decimal = pol.CenaBezDph
            If ltParEtikety.Prirazka <> 0 Then
                ' For DraneTec the markup goes on the price without VAT, which is rounded, and the
                ' VAT price is derived from it. Otherwise the markup goes on the VAT price and the
                ' price without VAT is derived from it.
                If pol.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.DraneTec Then
                    ' Prirazka is a percentage. Example: 20 turns 10.00 into 10.00 * 1.2 = 12.00
                    ' before rounding.
                    lCenaBezDPHnaDokl *= (1 + (ltParEtikety.Prirazka / 100))
                    lCenaBezDPHnaDokl = DataSpolFun.ZaokruhliMatematickyNaPatkyNaDruhomDesatinnomMieste(lCenaBezDPHnaDokl)
                    PrepoctyOasis.VypocitajCenyZdola(lCenaBezDPHnaDokl, lCenaNaDoklade, pol.DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.NeZaokruhluj, False)
                Else
                    lCenaNaDoklade *= (1 + (ltParEtikety.Prirazka / 100))
                    PrepoctyOasis.VypocitajCenyZhora(lCenaBezDPHnaDokl, lCenaNaDoklade, pol.DphSadzba, eCharakterCeny.Vydajova, pol.ZaokruhlenieCien(), False)
                End If
            End If
            Return (lCenaNaDoklade, lCenaBezDPHnaDokl)
        End Function

        ''' <summary>
        ''' With instant stock, the count is the card's stock rounded to an integer, and negative
        ''' stock gives 0. Without instant stock, the count is 1.
        ''' </summary>
        Public Function DajHodnotuKusov(aPolozka As tKarta) As Integer
            If ParEtiketa.DajOkamzityStav Then
                ' For a Nothing card, kolkoKusov is not assigned, so the value left by the
                ' previous call is returned.
                If aPolozka IsNot Nothing Then
                    If aPolozka.Stav < 0 Then
                        kolkoKusov = 0
                    Else
                        kolkoKusov = Convert.ToInt32(aPolozka.Stav)
                    End If
                End If
            Else
                kolkoKusov = 1
            End If
            Return kolkoKusov
        End Function

        ''' <summary>
        ''' ByRef replaces the caller's variable with a new label in UnitOfWorkStitok. The label
        ''' gets a fresh Guid Oid, which PridajDoKolekcieKazdyEtiket and PridajDoKolekciePodlaCeny
        ''' rely on as a key.
        ''' </summary>
        Public Sub UrobNovyStitok(ByRef ltStitok As tEtiketa)
            ltStitok = New tEtiketa(UnitOfWorkStitok) With {.Oid = Guid.NewGuid()}
        End Sub

    End Class
End Class
End Namespace
