' Records shop payments of fiscal documents in an EcoSun cash book and computes the cash drawer
' state from stored receipts and drawer movements. The posting method reuses or creates the shared
' cash-book header `PD`, adds one cash-book line per payment, links the line to the given balance
' entry and payment, and may write the line's number back to the source document. The drawer
' methods map the requested scope (today, all, or one daily closing) to XPO criteria. They then
' accumulate receipt totals, per-tender and per-character sums, and drawer movement counts into a
' `ZasuvkaStav`. Its net figures are derived last from those sums.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class FiscalEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Builds one cash-book line for a payment of `Hlavicka` and returns that line's Oid. Cash
    ''' payments (`HotovostnaUhrada`) are posted as positive revenue and registered in the journal
    ''' through the balance entry. Any other payment is posted with a negated amount under a non-VAT
    ''' setting. `PD` survives between calls, so several lines can share one header.
    ''' </summary>
    Public Function VratFakturaSaldoPridatPokladnicnyDokladJU(ByVal Hlavicka As EcoSun.Data.tDoklad,
                                                              ByVal Pokladna As EcoSun.Data.tAgendaPenaznyDennik,
                                                              ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal),
                                                              ByVal Saldo As tSaldo,
                                                              ByVal Uhrada As tSaldoPol,
                                                              ByVal Suma As Decimal,
                                                              ByVal HotovostnaUhrada As Boolean,
                                                              ByVal Platidlo As PlatidloDruhUcet) As Guid
        ' A header is created only when none is held yet, in the unit of work of `Saldo`. Later
        ' calls reuse it and only overwrite its agenda, date, kind and direction.
        If PD Is Nothing Then
            PD = New EcoSun.Data.tPenaznyDennikDoklad(Saldo.Uow)
            PD.Nezaradeny = True
        End If
        PD.AgendaDennik = Pokladna
        PD.Datum = Now
        ' The document kind comes from the agenda's receipt kind. It is copied to `Uhrada` further
        ' down, so it must be set first.
        PD.DruhDokladu = PD.AgendaDennik.PrijemDruhDokladu
        PD.PV = EcoSun.Data.ePoklPohyb.Príjem

        Dim sPlatidlaVystup As String = String.Empty
        ' Tenders are sorted by kind so the breakdown text has a stable order. Each line reads
        ' "kind = amount", with the movement classification added when the tender has one.
        For Each Platba In ZoznamPlatby.OrderBy(Function(x) x.Key.Druh)
            If Platba.Key.PohybClenenie Is Nothing Then
                sPlatidlaVystup &= $"{Platba.Key.Druh} = {Platba.Value.ToCurrency}{vbNewLine}"
            Else
                sPlatidlaVystup &= $"{Platba.Key.Druh} (účet: {Platba.Key.PohybClenenie.DruhPohybu}) = {Platba.Value.ToCurrency}{vbNewLine}"
            End If
        Next

        If Not sPlatidlaVystup.IsEmpty Then
            ' The header note is replaced only when at least one tender was listed. With an empty
            ' `ZoznamPlatby`, a reused header keeps its previous note.
            sPlatidlaVystup = $"OASIS doklad celkom: {Hlavicka.Celkom.ToCurrency}{vbNewLine}Rozpis platidiel:{vbNewLine}{sPlatidlaVystup}"
            PD.Poznamka = Retazce.Text2Rtf(sPlatidlaVystup)
        End If

        ' The line is created in the cash agenda's unit of work, not the one `PD` was created in.
        ' Its Oid is assigned here so the caller gets it back.
        Dim PP = New EcoSun.Data.tPenaznyDennik(Pokladna.Uow)
        PP.DennikDoklad = PD
        PP.Oid = Guid.NewGuid
        PP.Datum = PD.Datum

        ' The tender's classification is re-read in `Pokladna.Uow`, so the reference belongs to
        ' the same unit of work as `PP`.
        If Platidlo IsNot Nothing AndAlso Platidlo.PohybClenenie IsNot Nothing Then
            PP.PohybClenenie = Pokladna.Uow.FindObjectByOid(Of tPohybCleneniePenaznyDennik)(Platidlo.PohybClenenie.Oid, False)
        End If

        ' Musím špeciálne vytvoriť jeden súbežný pohyb, kde sa nezadrhne API pri tlač Dobropisov
        If Platidlo.PohybClenenie Is Nothing And HotovostnaUhrada = False Then
            ' Applies only when the tender has no classification and the payment is not cash.
            ' `FirstOrDefault` leaves the classification `Nothing` if no record matches.
            PP.PohybClenenie = (From p In Pokladna.Uow.Query(Of EcoSun.Data.tPohybCleneniePenaznyDennik) Where p.PrijemVydaj = 5 Select p).FirstOrDefault
        End If

        ' Non-cash payments are subtracted from the cash book. For example, a card payment of
        ' 12.50 becomes `Prijem`, `Zaklad` and `ZakladNulova` of -12.50, with `Dph` 0.
        If Not HotovostnaUhrada Then
            Suma = -Suma
        End If

        PP.PovolNulovePolozky = True
        ' The whole amount is booked at the zero VAT rate, found as the rate whose `Percento` is
        ' 0. `PovolNulovePolozky` permits lines that carry zero amounts.
        PP.DphSadzbaNulova = Pokladna.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = 0"))

        PP.Prijem = Suma
        PP.ZakladNulova = Suma
        PP.Zaklad = Suma
        PP.Dph = 0
        PP.Saldo = Saldo
        ' The variable symbol is taken from the line's own document number.
        PP.VS = PP.CisloDokladu.ToString
        PP.Uhrada = Uhrada
        ' The note is built from `Hlavicka` before `CisloFa` may be overwritten further down. A
        ' payment note therefore shows the value `CisloFa` had on entry.
        PP.Poznamka = VratFakturaSaldoPridatPokladnicnyDokladPoznamka(Hlavicka)

        If HotovostnaUhrada Then
            PP.Poznamka &= " - tržba"
        Else
            PP.Poznamka &= " - odpočítanie platby cez " & Platidlo.Druh.ToString
        End If

        If Hlavicka.Organizacia IsNot Nothing Then
            ' The organisation is re-read in the line's unit of work. `Komu` is cut to the stored
            ' column length of `tPenaznyDennik.Komu`.
            PP.Organizacia = VratXPObjectFromUnit(Of EcoSun.Data.tOrganizacia)(Hlavicka.Organizacia, PP.Uow)
        End If
        If Not String.IsNullOrEmpty(Hlavicka.Organizacia?.Nazov) Then
            PP.Komu = Left(Hlavicka.Organizacia.Nazov, ADE.GetMaxPropertySize(GetType(tPenaznyDennik), NameOf(PP.Komu), False))
        End If

        If Not HotovostnaUhrada Then
            PP.UplatnenieDPH = EcoSun.Data.eJuUplatnenieDPH.NieJeDPH
        End If

        ' Only cash payments mark `Hlavicka` as the source of the balance entry and write the line
        ' into the journal.
        If HotovostnaUhrada Then
            Saldo.SetZdroj(Hlavicka)
            PP.Zapis202_3_4_DoDennika(Saldo)
        End If
        ' The payment shares the header's document kind, whether or not the payment was cash.
        Uhrada.DruhDokladu = PD.DruhDokladu

        If TypeOf Hlavicka Is EcoSun.Data.tDokladVE Then
            With CType(Hlavicka, EcoSun.Data.tDokladVE)
                ' For VE documents whose movement type code is 202 or 204, the source document
                ' takes the header's accounting kind, re-read in its own unit of work. Its
                ' `CisloFa` is set to this line's document number.
                If .Typ.TypPohybu.Kod = 202 OrElse .Typ.TypPohybu.Kod = 204 Then
                    Hlavicka.DruhUctDokladu = VratXPObjectFromUnit(Of EcoSun.Data.tDruhUctDokladu)(PD.DruhDokladu, Hlavicka.Uow)
                    .CisloFa = PP.CisloDokladu
                End If
            End With


        End If

        Return PP.Oid
    End Function

    ''' <summary>
    ''' Builds the line's note from the source document type. For a VE document, the delivery-note
    ''' branch (`JeDesiatka`) is tested before the closing branch (`JeUzavierka`), and otherwise the
    ''' payment text with `CisloFa` is used. An ODPFV document uses `CisloPF`. Any other type yields
    ''' an empty string.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPokladnicnyDokladPoznamka(pHlavicka As EcoSun.Data.tDoklad) As String
        Dim uRet As String = String.Empty

        Dim d As EcoSun.Data.tDokladVE = Nothing
        Dim dODPFV As EcoSun.Data.tDokladODPFV = Nothing

        If TypeOf pHlavicka Is tDokladVE Then
            d = CType(pHlavicka, EcoSun.Data.tDokladVE)
        End If

        If TypeOf pHlavicka Is tDokladODPFV Then
            dODPFV = CType(pHlavicka, EcoSun.Data.tDokladODPFV)
        End If


        If d IsNot Nothing Then
            If d.JeDesiatka Then
                uRet = $"SHOP - DL č. {d.Cislo}"
            ElseIf d.JeUzavierka Then
                uRet = $"SHOP - Uzávierka č. {d.Cislo}"
            Else
                uRet = $"SHOP - Úhrada dokladu č. {d.CisloFa}"
            End If
        End If

        ' Tested after the VE branch, so if an object matched both types, the ODPFV text would
        ' win.
        If dODPFV IsNot Nothing Then
            uRet = $"SHOP - Úhrada dokladu č. {dODPFV.CisloPF}"
        End If


        Return uRet
    End Function

    ''' <summary>
    ''' Returns the object with the same Oid from `pUow`, so a reference read elsewhere can be
    ''' assigned inside that unit of work. A `Nothing` input returns `Nothing` without a lookup.
    ''' </summary>
    Private Function VratXPObjectFromUnit(Of T)(pObjekt As XPObjectObneDor, pUow As UnitOfWorkEcoSun) As T
        If pObjekt Is Nothing Then Return Nothing
        Return pUow.FindObjectByOid(Of T)(pObjekt.Oid, False)
    End Function

    ''' <summary>
    ''' Vráti aktuálny stav zásuvky
    ''' </summary>
    ''' <param name="pUow">Unit of work</param>
    ''' <param name="pCelkovyStav">False je dnešný deň, True všetky tržby</param>
    ''' <returns>Vráti objekt zásuvky</returns>
    Public Function ZasuvkaVratStav(pUow As UnitOfWorkEcoSun, pCelkovyStav As Boolean) As ZasuvkaStav
        ' `Guid.Empty` is passed because the today and total scopes never use the closing filter.
        Return ZasuvkaVratStavCore(pUow, If(pCelkovyStav, ZasuvkaStav.eTyp.Celkovy, ZasuvkaStav.eTyp.Dnesny), Guid.Empty)
    End Function

    Public Function ZasuvkaVratStav(pUzavierka As tDennaUzavierka) As ZasuvkaStav
        ' A missing closing returns `Nothing` rather than an empty state.
        If pUzavierka Is Nothing Then Return Nothing
        Return ZasuvkaVratStavCore(pUzavierka.Uow, ZasuvkaStav.eTyp.ZaUzavierku, pUzavierka.Oid)
    End Function

    ''' <summary>
    ''' Fills a `ZasuvkaStav` for one scope. Receipts are read with `vFilter` and drawer movements
    ''' with `vFilterPohyby`. Both share the base condition: this instance's `DKP` and state 'U'.
    ''' </summary>
    Private Function ZasuvkaVratStavCore(pUow As UnitOfWorkEcoSun, pStav As ZasuvkaStav.eTyp, pUzavierkaOid As Guid) As ZasuvkaStav
        Dim vRetVal As New ZasuvkaStav(pStav)

        Dim vParagonColl As XPCollectionSun(Of tParagon)
        Dim vZasuvcaPohybyColl As XPCollectionSun(Of tZasuvka)
        Dim vFilter As CriteriaOperator = Nothing
        Dim vFilterPohyby As CriteriaOperator = Nothing
        ' The property names come from `tParagon`, but the same criteria are also applied to
        ' `tZasuvka`. That type must expose properties with the same names.
        Dim vFilterBase As CriteriaOperator = CriteriaOperator.Parse($"({NameOf(tParagon.DKP)} = ?) And ({NameOf(tParagon.Stav)} = ?)", Me.DKP, "U"c)
        Dim vFilterPohybyOper = CriteriaOperator.Parse($"{NameOf(tParagon.DokladDennejUzavierkyExistuje)} = ?", False)
        Dim vFilterPohybyUzavierka = CriteriaOperator.Parse($"{NameOf(tParagon.DokladDennejUzavierky)} = ?", pUzavierkaOid)
        ' Excludes the two closing movements of kind `DUTrzba` and `DUVyberTrzbaBezhotovost` from
        ' every scope's movement query.
        Dim vFilterZasuvkaBezPromoNegativnychPohybov = CriteriaOperator.Parse($"({NameOf(tZasuvka.DruhPohybu)} <> ?) And ({NameOf(tZasuvka.DruhPohybu)} <> ?)", tZasuvka.eZasuvkaPohyb.DUTrzba, tZasuvka.eZasuvkaPohyb.DUVyberTrzbaBezhotovost)

        Select Case pStav
            Case ZasuvkaStav.eTyp.Celkovy
                vFilter = vFilterBase
                vFilterPohyby = vFilterBase And vFilterZasuvkaBezPromoNegativnychPohybov
            Case ZasuvkaStav.eTyp.Dnesny
                ' Today means records not yet assigned to a daily closing.
                vFilter = vFilterBase And vFilterPohybyOper
                vFilterPohyby = vFilterBase And vFilterPohybyOper And vFilterZasuvkaBezPromoNegativnychPohybov
            Case ZasuvkaStav.eTyp.ZaUzavierku
                ' For one closing, only records linked to that closing's Oid are taken.
                vFilter = vFilterBase And vFilterPohybyUzavierka
                vFilterPohyby = vFilterBase And vFilterPohybyUzavierka And vFilterZasuvkaBezPromoNegativnychPohybov
        End Select

        vParagonColl = New XPCollectionSun(Of tParagon)(pUow, vFilter)
        vZasuvcaPohybyColl = New XPCollectionSun(Of tZasuvka)(pUow, vFilterPohyby)

        For Each vPar In vParagonColl
            ' Counts per header type: C counts every receipt, P counts positive totals and V
            ' counts negative ones. A receipt with `Celkom` 0 raises only C.
            Select Case vPar.TypHlavicky
                Case tParagon.eTypHlavicky.Normalna
                    vRetVal.PocetTrzbaC += 1
                    If vPar.Celkom > 0 Then
                        vRetVal.PocetTrzbaP += 1
                    End If
                    If vPar.Celkom < 0 Then
                        vRetVal.PocetTrzbaV += 1
                    End If
                Case tParagon.eTypHlavicky.UhradaFaktury
                    vRetVal.PocetUhradaFaC += 1
                    If vPar.Celkom > 0 Then
                        vRetVal.PocetUhradaFaP += 1
                    End If
                    If vPar.Celkom < 0 Then
                        vRetVal.PocetUhradaFaV += 1
                    End If
            End Select

            ' Sales and refunds are summed as absolute values. For example, receipts of 150 and
            ' -20 give `TrzbaP` 150 and `TrzbaV` 20.
            If vPar.Celkom > 0 Then
                vRetVal.TrzbaP += Math.Abs(vPar.Celkom)
            End If
            If vPar.Celkom < 0 Then
                vRetVal.TrzbaV += Math.Abs(vPar.Celkom)
            End If
            For Each vPlatba As tPlatba In vPar.Platby
                Select Case vPlatba.Platidlo.DruhPlatidla
                    ' For cash, the sign is read from `Ciastka` but the added amount is
                    ' `CiastkaMath`. The other tenders add `Ciastka` itself.
                    Case eDruhPlatidla.Hotovost
                        If vPlatba.Ciastka > 0 Then
                            vRetVal.HotovostP += Math.Abs(vPlatba.CiastkaMath)
                        End If
                        If vPlatba.Ciastka < 0 Then
                            vRetVal.HotovostV += Math.Abs(vPlatba.CiastkaMath)
                        End If
                    Case eDruhPlatidla.PlatobnaKarta
                        If vPlatba.Ciastka > 0 Then
                            vRetVal.PlatobnaKartaP += Math.Abs(vPlatba.Ciastka)
                        End If
                        If vPlatba.Ciastka < 0 Then
                            vRetVal.PlatobnaKartaV += Math.Abs(vPlatba.Ciastka)
                        End If
                    Case eDruhPlatidla.QrKod
                        If vPlatba.Ciastka > 0 Then
                            vRetVal.QrKodyP += Math.Abs(vPlatba.Ciastka)
                        End If
                        If vPlatba.Ciastka < 0 Then
                            vRetVal.QrKodyV += Math.Abs(vPlatba.Ciastka)
                        End If
                    Case eDruhPlatidla.GastroListok
                        If vPlatba.Ciastka > 0 Then
                            vRetVal.GastroListokP += Math.Abs(vPlatba.Ciastka)
                        End If
                        If vPlatba.Ciastka < 0 Then
                            vRetVal.GastroListokV += Math.Abs(vPlatba.Ciastka)
                        End If
                    Case eDruhPlatidla.Poukazka
                        If vPlatba.Ciastka > 0 Then
                            vRetVal.PoukazkaP += Math.Abs(vPlatba.Ciastka)
                        End If
                        If vPlatba.Ciastka < 0 Then
                            vRetVal.PoukazkaV += Math.Abs(vPlatba.Ciastka)
                        End If
                    Case eDruhPlatidla.Kupon
                        If vPlatba.Ciastka > 0 Then
                            vRetVal.KuponP += Math.Abs(vPlatba.Ciastka)
                        End If
                        If vPlatba.Ciastka < 0 Then
                            vRetVal.KuponV += Math.Abs(vPlatba.Ciastka)
                        End If
                    ' Cent rounding is summed with its sign and has no P/V split. It is not part
                    ' of any drawer total computed below.
                    Case eDruhPlatidla.CentoveVyrovnanie
                        vRetVal.CentoveVyrovnanie += vPlatba.CiastkaMath
                    ' A tender kind with no branch stops the whole calculation with an exception.
                    Case Else
                        Throw New Exception($"Nerozpoznaný druh platidla {EnumHelper.GetDescription(vPlatba.Platidlo.DruhPlatidla)} pri výpočte stavu zásuvky")
                End Select

                ' Per-tender detail is keyed by tender code. Its entry is created on first sight,
                ' and its amounts are split by the sign of `CiastkaMath`.
                If Not vRetVal.Platidla.ContainsKey(vPlatba.Platidlo.Kod) Then
                    vRetVal.Platidla.Add(vPlatba.Platidlo.Kod, New ZasuvkaStav.PlatidlaDetail(vPlatba.Platidlo.DruhPlatidla, vPlatba.Platidlo.Kod, vPlatba.Platidlo.Nazov))
                End If
                If vPlatba.CiastkaMath > 0 Then
                    vRetVal.Platidla(vPlatba.Platidlo.Kod).Predaj += Math.Abs(vPlatba.CiastkaMath)
                End If
                If vPlatba.CiastkaMath < 0 Then
                    vRetVal.Platidla(vPlatba.Platidlo.Kod).Vratenie += Math.Abs(vPlatba.CiastkaMath)
                End If
            Next

            ' A breakdown by catalog character runs only when the shop setting is on, and only for
            ' normal receipts. Items without a stock card or catalog are skipped. Line prices with
            ' VAT are split into sales and returns.
            If ADE.Nastavenia.PocitacShop.UzavierkaDennaTlacitCharakter AndAlso vPar.TypHlavicky = tParagon.eTypHlavicky.Normalna Then
                For Each vParPol As tParagonPol In vPar.Polozky
                    If vParPol.SkladKarta?.Katalog Is Nothing Then Continue For
                    If Not vRetVal.Charakter.ContainsKey(vParPol.SkladKarta.Katalog.Charakter) Then
                        vRetVal.Charakter.Add(vParPol.SkladKarta.Katalog.Charakter, New ZasuvkaStav.CharakterDetail(vParPol.SkladKarta.Katalog.Charakter))
                    End If
                    If vParPol.CenaCelkomDph > 0 Then
                        vRetVal.Charakter(vParPol.SkladKarta.Katalog.Charakter).Predaj += Math.Abs(vParPol.CenaCelkomDph)
                    End If
                    If vParPol.CenaCelkomDph < 0 Then
                        vRetVal.Charakter(vParPol.SkladKarta.Katalog.Charakter).Vratenie += Math.Abs(vParPol.CenaCelkomDph)
                    End If
                Next
            End If

        Next

        ' Every movement raises C. Only the listed kinds raise the P, V or correction counters.
        ' The `DUTrzba` and `DUVyberTrzbaBezhotovost` kinds cannot reach here, because the
        ' movement filter excludes them.
        For Each vZasPoh In vZasuvcaPohybyColl
            vRetVal.PocetVkladVyberC += 1
            Select Case vZasPoh.DruhPohybu
                Case tZasuvka.eZasuvkaPohyb.Vklad,
                        tZasuvka.eZasuvkaPohyb.VkladUvodny,
                        tZasuvka.eZasuvkaPohyb.DUTrzba
                    vRetVal.PocetVkladVyberP += 1
                Case tZasuvka.eZasuvkaPohyb.Vyber,
                        tZasuvka.eZasuvkaPohyb.VyberTrzba,
                        tZasuvka.eZasuvkaPohyb.VyberTrzbaBezhotovost,
                        tZasuvka.eZasuvkaPohyb.DUVyberTrzba,
                        tZasuvka.eZasuvkaPohyb.DUVyberTrzbaBezhotovost,
                        tZasuvka.eZasuvkaPohyb.DUVyberVklady
                    vRetVal.PocetVkladVyberV += 1
                Case tZasuvka.eZasuvkaPohyb.VkladKorekciaData
                    vRetVal.PocetVkladVyberKorekciaDataP += 1
                Case tZasuvka.eZasuvkaPohyb.VyberKorekciaData
                    vRetVal.PocetVkladVyberKorekciaDataV += 1
            End Select
        Next

        ' Deposit and withdrawal amounts come straight from each movement's `Prijem` and `Vydaj`,
        ' not from the counted kinds.
        vRetVal.VkladVyberP = vZasuvcaPohybyColl.Sum(Function(x) x.Prijem)
        vRetVal.VkladVyberV = vZasuvcaPohybyColl.Sum(Function(x) x.Vydaj)

        ' Each net value is P minus V. For example, `TrzbaP` 150 and `TrzbaV` 20 give `TrzbaC`
        ' 130.
        vRetVal.TrzbaC = vRetVal.TrzbaP - vRetVal.TrzbaV
        vRetVal.HotovostC = vRetVal.HotovostP - vRetVal.HotovostV
        vRetVal.PlatobnaKartaC = vRetVal.PlatobnaKartaP - vRetVal.PlatobnaKartaV
        vRetVal.QrKodyC = vRetVal.QrKodyP - vRetVal.QrKodyV
        vRetVal.GastroListokC = vRetVal.GastroListokP - vRetVal.GastroListokV
        vRetVal.PoukazkaC = vRetVal.PoukazkaP - vRetVal.PoukazkaV
        vRetVal.KuponC = vRetVal.KuponP - vRetVal.KuponV
        vRetVal.VkladVyberC = vRetVal.VkladVyberP - vRetVal.VkladVyberV
        vRetVal.Obrat = vRetVal.TrzbaC
        vRetVal.Celkom = vRetVal.TrzbaC + vRetVal.VkladVyberC
        ' The physical drawer holds net cash plus net deposits. For example, `HotovostC` 100 with
        ' deposits of 50 and withdrawals of 10 gives `Zasuvka` 140.
        vRetVal.Zasuvka = vRetVal.HotovostC + vRetVal.VkladVyberC
        vRetVal.ZasuvkaHotovost = vRetVal.HotovostC
        ' Non-cash covers card, QR code, meal voucher, gift voucher and coupon.
        vRetVal.ZasuvkaBezhotovost = vRetVal.PlatobnaKartaC + vRetVal.QrKodyC + vRetVal.GastroListokC + vRetVal.PoukazkaC + vRetVal.KuponC
        vRetVal.ZasuvkaSpolu = vRetVal.ZasuvkaHotovost + vRetVal.ZasuvkaBezhotovost
        ' Unlike the other C values, the correction count adds both directions instead of
        ' subtracting them.
        vRetVal.PocetVkladVyberKorekciaDataC = vRetVal.PocetVkladVyberKorekciaDataP + vRetVal.PocetVkladVyberKorekciaDataV

        Return vRetVal
    End Function


End Class
