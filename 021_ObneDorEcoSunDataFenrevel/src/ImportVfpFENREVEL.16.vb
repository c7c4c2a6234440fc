' Imports item rows, batch rows and serial-number rows from dbf records into XPO objects in the
' caller's unit of work. ImportPol creates or updates a SalesItem matched by zaznam and fills it
' with accounts, prices, quantities, VAT settings and a stock card. It can also link production or
' transfer counterpart items, and for batch-tracked goods it hands off to ImportSarzaPol1.
' ImportSarza expects ImportHelper.PolFS to already hold the current item and attaches tPolFsSarza
' records to it. ImportVyrCis expands a serial-number range into one ImportVyrCisCore1 call per
' number. The methods share the porCisloPol counter, InfoText, and the Tpoh, DokladFS and PolFS
' values carried by ImportHelper.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun


    ''' <summary>
    ''' The caller must set ImportHelper.DokladFS and ImportHelper.Tpoh for the parent document
    ''' before passing its item rows here. Rows with an empty zaznam, or calls with no helper, are
    ''' skipped without any change.
    ''' </summary>
    Public Sub ImportPol(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        Dim dbf = DajVfpDbf(Of Dbf.Import.Pol)(row)
        Dim zaznam = dbf.zaznam
        If String.IsNullOrEmpty(zaznam) Then
            Exit Sub
        End If
        If ImportHelper Is Nothing Then
            Exit Sub
        End If
        Dim tpoh As MovementType = ImportHelper.Tpoh
        Dim PolozkaFs As SalesItem = Nothing
        Dim jeNovyZaznamFS = False
        ' The item is matched on Zaznam, so importing the same row again updates the existing
        ' SalesItem instead of creating a duplicate.
        PolozkaFs = uow.FindObject(Of SalesItem)(CriteriaOperator.Parse("Zaznam=?", zaznam))
        If PolozkaFs Is Nothing Then
            PolozkaFs = New SalesItem(uow)
            lOrginalOID.PridelVlastnikaZaznamu(PolozkaFs)
            jeNovyZaznamFS = True
        End If
        ' porCisloPol is a class field that grows with every call, so PoradieRiadku follows the
        ' order in which rows arrive, and updated items are renumbered as well.
        porCisloPol += 1
        PolozkaFs.PoradieRiadku = porCisloPol
        Dim dokladFS = ImportHelper.DokladFS
        Dim info = String.Empty
        If jeNovyZaznamFS Then
            info = " Nová pol. "
        Else
            info = " Oprava pol. "
        End If
        InfoText = String.Format("{0} DL {1} Číslo: {2}", info, dokladFS.Cislo, dbf.cmat)
        ImportPriebeh(ImportHelper.Priebeh & InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)
        PolozkaFs.HsFaPol = DajObjekt(Of CostCenter)("Cislo", dbf.hs_p1, uow, False)
        PolozkaFs.HsSklMD = DajObjekt(Of CostCenter)("Cislo", dbf.hs_md, uow, False)
        PolozkaFs.HsSklDL = DajObjekt(Of CostCenter)("Cislo", dbf.hs_dl, uow, False)
        PolozkaFs.UcetFaPol = DajObjekt(Of tUcetAnalytika)("Ucet", dbf.ucet_p1, uow, False)
        PolozkaFs.UcetSklMD = DajObjekt(Of tUcetAnalytika)("Ucet", dbf.ucet_md, uow, False)
        PolozkaFs.UcetSklDL = DajObjekt(Of tUcetAnalytika)("Ucet", dbf.ucet_dl, uow, False)
        PolozkaFs.DruhUctDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", dbf.druhp, uow, False)
        ' An empty cispred keeps whatever PredkontaciaKod the item already holds.
        If Not dbf.cispred.IsEmpty Then PolozkaFs.PredkontaciaKod = dbf.cispred
        If oAplikaciaData.SpolocneAppData.Qualatra Then
            If dokladFS.Zakazka IsNot Nothing Then
                PridelZakazku(PolozkaFs.Zakazka, dokladFS.Zakazka.Cislo.ToString, uow)
            End If
        Else
            PridelZakazku(PolozkaFs.Zakazka, dbf.czak, uow)
        End If
        PolozkaFs.CenaBezDph = dbf.cena_bez
        PolozkaFs.Cena_mj = dbf.cena_bez
        PolozkaFs.CenaDph = dbf.cena_dph
        PolozkaFs.CisloPovodnejFA = dbf.c_o_fa
        ' Foreign-currency prices are filled only when the document has a currency and a positive
        ' rate. The VAT-inclusive amount scales cena_zah by the local VAT ratio, e.g. cena_bez
        ' 100, cena_dph 120, cena_zah 50 gives 50 * 1.2 = 60. A zero cena_bez is handled
        ' separately to avoid dividing by zero.
        Dim jeCudzaMena As Boolean = dokladFS.Mena IsNot Nothing And dokladFS.Kurz > 0
        If jeCudzaMena Then
            PolozkaFs.CmCenaBezDph = dbf.cena_zah
            If dbf.cena_bez = 0 Then
                PolozkaFs.CmCenaDph = 0
            Else
                PolozkaFs.CmCenaDph = dbf.cena_zah * (dbf.cena_dph / dbf.cena_bez)
            End If
        Else
            PolozkaFs.CmCenaBezDph = 0
            PolozkaFs.CmCenaDph = 0
        End If
        ' Movement types 200 and 250 fill Vydaj from kusy, and 100 and 150 fill Prijem from
        ' kusy_p. Any other tpoh leaves the quantities as they were. ON1 and ON2 are copied for
        ' 100 and 150 unconditionally, but for 200 and 250 only under the flag tested below.
        If tpoh = 200 Or tpoh = 250 Then
            PolozkaFs.Vydaj = dbf.kusy
            PolozkaFs.Vydaj_mj = dbf.kusy
            PolozkaFs.Prijem = 0
            PolozkaFs.Prijem_mj = 0
            If oAplikaciaData.SpolocneAppData.Welbenex Then
                PolozkaFs.ON1 = dbf.num1
                PolozkaFs.ON2 = dbf.num2
            End If
        ElseIf tpoh = 100 Or tpoh = 150 Then
            PolozkaFs.Vydaj = 0
            PolozkaFs.Vydaj_mj = 0
            PolozkaFs.Prijem = dbf.kusy_p
            PolozkaFs.Prijem_mj = dbf.kusy_p
            PolozkaFs.ON1 = dbf.num1
            PolozkaFs.ON2 = dbf.num2
        End If
        PolozkaFs.Nazov = dbf.nazov
        PolozkaFs.Cislo = dbf.cmat
        PolozkaFs.Zaznam = dbf.zaznam
        PolozkaFs.Zaznam1 = dbf.zaznam1
        PolozkaFs.Zaz_hov = dbf.zaz_hov
        PolozkaFs.Zaz_hpr = dbf.zaz_hpr
        PolozkaFs.DokladFS = dokladFS
        PolozkaFs.Objem = dbf.kusy_rvp
        PolozkaFs.PohybClenenie = dokladFS.PohybClenenie
        ' Koeficient is only ever set to True here and is never cleared, so a re-import keeps an
        ' earlier True.
        If tpoh = 100 Then
            If dokladFS.SdsPoslane Then
                PolozkaFs.Koeficient = True
            End If
        End If
        If oAplikaciaData.SpolocneAppData.Benzol Then
            ' These members are set by name through SetMemberValue rather than typed properties,
            ' so each name must match a persistent member that exists under this flag.
            PolozkaFs.SetMemberValue("MnozstvoNafty", dbf.kusy_xmj2)
            PolozkaFs.SetMemberValue("HustotaNafty", dbf.cena_z_mj2)
            PolozkaFs.SetMemberValue("TeplotaNafty", dbf.cena_b_mj2)
            PolozkaFs.SetMemberValue("RefTeplotaNafty", dbf.cenx_z_mj2)
            PolozkaFs.SetMemberValue("SucinitelRoztaznosti", dbf.cenx_b_mj2)
        End If
        If oAplikaciaData.SpolocneAppData.Rallevik Then
            PolozkaFs.SetMemberValue("DatCode", dbf.dat_code)
            PolozkaFs.SetMemberValue("CisloPrijemky", dbf.cis_prij)
            PolozkaFs.SetMemberValue("LOT", dbf.lot_cislo)
            PolozkaFs.SetMemberValue("KategoriaE", dbf.kategoria)
        End If
        If tpoh = 200 Then
            If dokladFS.Typ IsNot Nothing Then
                If dokladFS.Typ.TypPohybu.Kod = tTypPohybu.eKodTypPohybu.ZvysenieMD Then
                    ' Only the first 22 characters of nazov are compared, so any name beginning
                    ' with this text marks the item as a rounding line.
                    If Left$(dbf.nazov, 22) = "Korekcia zaokr.pre DPH" Then
                        PolozkaFs.CharakterPolozky = eCharakterPolozky.ZaokruhlenieKDph
                    End If
                End If
            End If
        End If
        If oAplikaciaData.SpolocneAppData.Qualatra Then
            If dokladFS.Zakazka IsNot Nothing Then
                PridelZakazku(PolozkaFs.Zakazka, dokladFS.Zakazka.Cislo.ToString, uow)
            End If
        Else
            PridelZakazku(PolozkaFs.Zakazka, dbf.czak, uow)
        End If
        ' If no VatRate matches the dbf percentage, the 0 percent rate is used instead.
        PolozkaFs.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", dbf.dph), False, "", Nothing)
        If PolozkaFs.DphSadzba Is Nothing Then PolozkaFs.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", 0), False, "", Nothing)
        ' Document types whose code starts with "117" are forced to the 0 percent rate, with
        ' CenaDph set equal to cena_bez.
        If dokladFS.Typ.Kod.Substring(0, 3) = "117" Then
            PolozkaFs.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", 0), False, "", Nothing)
            PolozkaFs.CenaDph = dbf.cena_bez
        End If
        ' The default DphPlnenie comes from the document type through null-conditional access, so
        ' it is Nothing when the type or its setting is missing. Later assignments override
        ' earlier ones: RNP gives N01, then a commodity catalog or RFG gives the configured output
        ' code, and RHJ finally gives N03.
        If PolozkaFs.DphSadzba.TypDph = eDphTyp.Nulová Then
            PolozkaFs.DphPlnenie = dokladFS.Typ?.DphPlnenieNulova?.PlnenieDph
            If tpoh = 200 Then 'FP
                ' For tpoh 200 the document must be a tDokladPEVE, otherwise CType throws
                ' InvalidCastException.
                Dim pfp = CType(dokladFS, tDokladPEVE)
                If pfp.VfpDphRiadok = "RNP" Then
                    PolozkaFs.DphPlnenie = DajObjekt(Of tDphPlnenie)(uow, CriteriaOperator.Parse("Kod=?", "N01"), False, "", Nothing)
                End If
                Dim plneniekod = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PlnenieDphKomodityVystup.Kod
                ' When the global setting has no code, N03 is used.
                If plneniekod.IsEmpty Then plneniekod = "N03"
                ' Katalog here is whatever the item already holds, because it is only reassigned
                ' from the stock card further down. A brand-new item therefore falls to the
                ' roz_0_dph test.
                If PolozkaFs.Katalog IsNot Nothing Then
                    If PolozkaFs.Katalog.ColnySadzobnik IsNot Nothing Then
                        If PolozkaFs.Katalog.ColnySadzobnik.Komodita Then
                            PolozkaFs.DphPlnenie = DajObjekt(Of tDphPlnenie)(uow, CriteriaOperator.Parse("Kod=?", plneniekod), False, "", Nothing)
                        End If
                    End If
                Else
                    If dbf.roz_0_dph = "RFG" Then
                        PolozkaFs.DphPlnenie = DajObjekt(Of tDphPlnenie)(uow, CriteriaOperator.Parse("Kod=?", plneniekod), False, "", Nothing)
                    End If
                End If
                If dbf.roz_0_dph = "RHJ" Then
                    PolozkaFs.DphPlnenie = DajObjekt(Of tDphPlnenie)(uow, CriteriaOperator.Parse("Kod=?", "N03"), False, "", Nothing)
                End If
            End If
        Else
            PolozkaFs.DphPlnenie = dokladFS.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
            If tpoh = 100 Then
                Dim pfp = CType(dokladFS, tDokladPEVE)
                ' For tpoh 100, R69 selects PEU04. R10 sets self-assessment from the inverted
                ' nie_samo flag and, when that is on, uses the configured input code, or PTK02 if
                ' none is configured.
                If pfp.VfpDphRiadok = "R69" Then
                    PolozkaFs.DphPlnenie = DajObjekt(Of tDphPlnenie)(uow, CriteriaOperator.Parse("Kod=?", "PEU04"), False, "", Nothing)
                ElseIf pfp.VfpDphRiadok = "R10" Then
                    PolozkaFs.TuzSamozdanenie = Not dbf.nie_samo
                    If PolozkaFs.TuzSamozdanenie Then
                        If CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlnenieDphKomodityVstup Is Nothing Then
                            PolozkaFs.DphPlnenie = DajObjekt(Of tDphPlnenie)(uow, CriteriaOperator.Parse("Kod=?", "PTK02"), False, "", Nothing)
                        Else
                            PolozkaFs.DphPlnenie = uow.FindObjectByOid(Of tDphPlnenie)(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlnenieDphKomodityVstup.Oid, False)
                        End If
                    End If
                End If
            End If
        End If
        Dim noDetailSarzy As Boolean = False
        ' MJ and the warehouse are looked up only when the dbf gives a value. An empty mj keeps
        ' the previous unit, and an empty sklad leaves sklad as Nothing.
        If Not String.IsNullOrEmpty(dbf.mj) Then PolozkaFs.MJ = DajObjekt(Of tMJ)(uow, CriteriaOperator.Parse("Kod=?", dbf.mj), False, "", Nothing)
        Dim sklad As tSklad = Nothing
        If Not String.IsNullOrEmpty(dbf.sklad) Then sklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse("Cislo=?", dbf.sklad), False, "", Nothing)
        ' The catalog path is taken when cmat is a real number (not empty and not ".") or when
        ' z_cmat is present. Otherwise only an empty or NEVYDANE z_cmat with styp "E" and all-zero
        ' prices becomes a text-only line.
        If Not (dbf.cmat.IsEmpty OrElse dbf.cmat.Trim = ".") OrElse Not dbf.z_cmat.IsEmpty Then
            Dim Text = String.Empty
            ' A z_cmat of NEVYDANE means the catalog is searched by zaznam2 instead of by z_cmat.
            If Not String.IsNullOrEmpty(dbf.z_cmat) AndAlso dbf.z_cmat.Trim = "NEVYDANE" Then
                Text = dbf.zaznam2
            Else
                Text = dbf.z_cmat
            End If
            If Not String.IsNullOrEmpty(Text) Then
                Dim objektyKatalogov = New XPQuery(Of tKatalog)(uow)
                ' Only the first matching catalog Oid is used. The card is then looked up by that
                ' catalog together with the warehouse.
                Dim dataKatalogov = (From Katalogy In objektyKatalogov Where Katalogy.Z_cmat = Text Select Katalogy.Oid).ToList()
                If dataKatalogov.Count Then
                    If dataKatalogov(0) <> Guid.Empty Then
                        If sklad Is Nothing Then
                            noDetailSarzy = True
                        Else
                            Dim maSkladKarta As tKarta = DajObjekt(Of tKarta)(uow, CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ? ", dataKatalogov(0), sklad.Oid), False, "", Nothing)
                            PolozkaFs.SkladKarta = maSkladKarta
                            PolozkaFs.Cislo = dbf.cmat
                            PolozkaFs.Nazov = dbf.nazov
                        End If
                    Else
                        noDetailSarzy = True
                    End If
                Else
                    ' When no catalog matches and there is no warehouse, a line whose dbf and item
                    ' prices are all zero becomes text-only. With a warehouse, the card of the
                    ' catalog numbered "." in that warehouse is used.
                    If sklad Is Nothing Then
                        If dbf.cena_bez = 0 And dbf.cena_dph = 0 And PolozkaFs.CenaBezDph = 0 And PolozkaFs.CenaDph = 0 Then
                            PolozkaFs.SkladKarta = Nothing
                            PolozkaFs.Katalog = Nothing
                            PolozkaFs.Nazov = dbf.nazov
                            PolozkaFs.IbaText = True
                        Else
                            noDetailSarzy = True
                        End If
                    Else
                        Dim maSkladKarta As tKarta = DajObjekt(Of tKarta)(uow, CriteriaOperator.Parse("Katalog.Cislo = ? And Sklad.Oid = ? ", ".", sklad.Oid), False, "", Nothing)
                        PolozkaFs.SkladKarta = maSkladKarta
                        PolozkaFs.Cislo = dbf.cmat
                        PolozkaFs.Nazov = dbf.nazov
                    End If
                End If
            Else
                noDetailSarzy = True
            End If
        Else
            If (String.IsNullOrEmpty(dbf.z_cmat) Or dbf.z_cmat.Trim = "NEVYDANE") AndAlso dbf.styp.Trim = "E" Then
                If dbf.cena_bez = 0 And dbf.cena_dph = 0 And PolozkaFs.CenaBezDph = 0 And PolozkaFs.CenaDph = 0 Then
                    PolozkaFs.SkladKarta = Nothing
                    PolozkaFs.Katalog = Nothing
                    PolozkaFs.Nazov = String.Empty
                    PolozkaFs.IbaText = True
                End If
            Else
                noDetailSarzy = True
            End If
        End If
        ' Every unresolved case falls back to the tKartaNeskladova that PriradKartuBodkovuNaSklad
        ' returns for the warehouse, which may be Nothing.
        If noDetailSarzy Then
            Dim maSkladKarta As tKartaNeskladova = tKarta.PriradKartuBodkovuNaSklad(uow, sklad)
            PolozkaFs.SkladKarta = maSkladKarta
            PolozkaFs.Cislo = dbf.cmat
            PolozkaFs.Nazov = dbf.nazov
        End If
        ' Katalog is always derived from the chosen card, so text-only lines end with no catalog.
        ' Packaging is copied only when the catalog has a PrijmovaMJ.
        PolozkaFs.Katalog = PolozkaFs.SkladKarta?.Katalog
        If PolozkaFs.Katalog IsNot Nothing Then
            If PolozkaFs.Katalog.PrijmovaMJ IsNot Nothing Then
                PolozkaFs.Balenie = PolozkaFs.Katalog.PrijmovaMJ.Konstanta
                PolozkaFs.MJPV = PolozkaFs.Katalog.PrijmovaMJ
            End If
        End If
        'prevod pc1
        If tpoh = 150 AndAlso CType(dokladFS, tDokladPIVI).JePrevodVyroba Then
            ' For a production transfer, items whose Zaznam1 points at this item's Zaznam are tied
            ' to it through VyrobokOid under a freshly generated Oid. Each one takes its price
            ' type and price from the tKomponentar that pairs this item's card as Vyrobok with its
            ' own card as KomponentNV. Items with no matching pair keep their prices.
            Dim polozkyVyroby As List(Of SalesItem) = Nothing
            polozkyVyroby = (From p In uow.Query(Of SalesItem)() Where p.Zaznam1 = PolozkaFs.Zaznam).ToList
            PolozkaFs.Oid = Guid.NewGuid
            For Each polozka As SalesItem In polozkyVyroby
                polozka.VyrobokOid = PolozkaFs.Oid
                Dim objektKomponentaR As tKomponentar = (uow.FindObject(Of tKomponentar)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKomponentar.Vyrobok)}.Oid = ? and {NameOf(tKomponentar.KomponentNV)}.Oid = ?", PolozkaFs.SkladKarta.Oid, polozka.SkladKarta.Oid)))
                If objektKomponentaR IsNot Nothing Then
                    polozka.TypCenyKomponentu = objektKomponentaR.AkaCena
                    polozka.CenaKomponentu = objektKomponentaR.Cena
                Else
                    'chyba zaznam neuvedeny v Itemc3.dbf
                End If
            Next
        End If
        If tpoh = 150 AndAlso CType(dokladFS, tDokladPIVI).JePrevod Then
            Dim objektVyrobyPC1 As SalesItem = Nothing
            ' For a transfer, the item whose Zaznam equals this item's Zaznam1 is linked both ways
            ' through ProtiOid after this item receives a new Oid. If no such item is found,
            ' nothing is linked.
            objektVyrobyPC1 = uow.FindObject(Of SalesItem)(CriteriaOperator.Parse($" {NameOf(DocumentItem.Zaznam)} = ? ", PolozkaFs.Zaznam1))
            If objektVyrobyPC1 IsNot Nothing Then
                PolozkaFs.Oid = Guid.NewGuid
                objektVyrobyPC1.ProtiOid = PolozkaFs.Oid
                PolozkaFs.ProtiOid = objektVyrobyPC1.Oid
            End If
        End If
        ' Notes are attached using the record's zaznam together with tpoh as text.
        ImportujPoznamkuKObjektu(PolozkaFs, NameOf(PolozkaFs.Poznamka), dbf.zaznam, tpoh.ToString, uow)
        ' Batch import runs only when the Dates flag is off and the card has both a batch-tracked
        ' catalog and a warehouse.
        If oAplikaciaData.SpolocneAppData.Dates = False Then
            If PolozkaFs.SkladKarta IsNot Nothing AndAlso PolozkaFs.SkladKarta.Katalog.MaSarze AndAlso PolozkaFs.SkladKarta.Sklad IsNot Nothing Then
                ImportSarzaPol1(PolozkaFs, tpoh, uow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The caller must set ImportHelper.PolFS to the item the batch row belongs to. Batch rows are
    ''' matched on ZaznamPol1, so a repeat import refreshes only the expiry of an existing batch.
    ''' </summary>
    Public Sub ImportSarza(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        Dim dbf = DajVfpDbf(Of Dbf.Import.Pol1)(row)
        Dim zaznamPol1 = dbf.zaznam
        Dim ident = dbf.ident
        If String.IsNullOrEmpty(zaznamPol1) Then
            Exit Sub
        End If
        If ImportHelper IsNot Nothing AndAlso ImportHelper.PolFS IsNot Nothing Then
            Dim daf As tPolFsSarza = uow.FindObject(Of tPolFsSarza)(CriteriaOperator.Parse($"  {NameOf(tPolFsSarza.ZaznamPol1)}= ? ", zaznamPol1))
            If daf Is Nothing Then
                daf = New tPolFsSarza(uow)
                lOrginalOID.PridelVlastnikaZaznamu(daf)
                daf.PolFS = ImportHelper.PolFS
                daf.ZaznamPol1 = zaznamPol1
                daf.Sarza = dbf.ident
                ' Expiry is datum plus the catalog's Trvanlivost in days, e.g. 30 gives datum + 30
                ' days. A Trvanlivost of 0 gives datum plus one year. The batch state receives the
                ' same value.
                If ImportHelper.PolFS.SkladKarta.Katalog.Trvanlivost = 0 Then
                    daf.Exspiracia = dbf.datum.AddYears(1)
                    daf.KartaSarzaStav.Exspiracia = dbf.datum.AddYears(1)
                Else
                    daf.Exspiracia = dbf.datum.AddDays(Convert.ToInt32(ImportHelper.PolFS.SkladKarta.Katalog.Trvanlivost))
                    daf.KartaSarzaStav.Exspiracia = dbf.datum.AddDays(Convert.ToInt32(ImportHelper.PolFS.SkladKarta.Katalog.Trvanlivost))
                End If
                ' A non-zero kusy is recorded as Vydaj_mj. Otherwise kusy_p is recorded as
                ' Prijem_mj, so a row never fills both.
                If dbf.kusy <> 0 Then
                    daf.Vydaj_mj = dbf.kusy
                Else
                    daf.Prijem_mj = dbf.kusy_p
                End If
                ImportHelper.PolFS.Sarze.Add(daf)
            Else
                ' On update, expiry is recalculated only when the item has a card with a catalog.
                ' Quantities and the batch identifier are left unchanged.
                If ImportHelper.PolFS.SkladKarta IsNot Nothing Then
                    If ImportHelper.PolFS.SkladKarta.Katalog IsNot Nothing Then
                        If ImportHelper.PolFS.SkladKarta.Katalog.Trvanlivost = 0 Then
                            daf.Exspiracia = dbf.datum.AddYears(1)
                            daf.KartaSarzaStav.Exspiracia = dbf.datum.AddYears(1)
                        Else
                            daf.Exspiracia = dbf.datum.AddDays(Convert.ToInt32(ImportHelper.PolFS.SkladKarta.Katalog.Trvanlivost))
                            daf.KartaSarzaStav.Exspiracia = dbf.datum.AddDays(Convert.ToInt32(ImportHelper.PolFS.SkladKarta.Katalog.Trvanlivost))
                        End If
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows with an empty zaznam are ignored. Otherwise either each number in the vc_od..vc_do
    ''' range or just vc_od is passed to ImportVyrCisCore1.
    ''' </summary>
    Public Sub ImportVyrCis(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        Dim dbf = DajVfpDbf(Of Dbf.Import.Vyrcis)(row)
        If String.IsNullOrEmpty(dbf.zaznam) Then
            Exit Sub
        End If
        Dim vyrOd = dbf.vc_od
        Dim vyrDo = dbf.vc_do

        ' Long.MinValue marks a value that is not numeric. A value that IsNumeric accepts but
        ' Int64.TryParse rejects, such as "1.5", becomes 0. Either result sends the row to the
        ' single-value branch.
        Dim vycOdIntDefault As Int64 = Long.MinValue
        If IsNumeric(vyrOd) Then
            If Not Int64.TryParse(vyrOd, vycOdIntDefault) Then
                vycOdIntDefault = 0
            End If
        End If
        Dim vycDoIntDefault As Int64 = Long.MinValue
        If IsNumeric(vyrDo) Then
            If Not Int64.TryParse(vyrDo, vycDoIntDefault) Then
                vycDoIntDefault = 0
            End If
        End If
        ' A range is expanded only when vc_od is positive and vc_do is strictly greater, e.g. "5"
        ' to "8" gives four calls for 5, 6, 7 and 8. Equal bounds call once with vc_od as written.
        ' Expanded numbers are rebuilt with ToString, so "0005" becomes "5".
        If vycOdIntDefault > 0 AndAlso vycDoIntDefault > vycOdIntDefault Then
            For i As Long = vycOdIntDefault To vycDoIntDefault
                ImportVyrCisCore1(i.ToString, dbf, uow, ImportHelper)
            Next
        Else
            ImportVyrCisCore1(dbf.vc_od, dbf, uow, ImportHelper)
        End If
    End Sub

End Class
