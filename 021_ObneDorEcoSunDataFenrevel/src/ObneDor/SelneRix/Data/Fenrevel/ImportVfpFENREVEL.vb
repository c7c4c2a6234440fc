' Imports rows from Visual FoxPro DBF tables into XPO objects for serial numbers, batches,
' tPredkontaciaOasis records and customs tariff codes. Each import reads a row into its DBF record
' type, looks the object up in the unit of work by a key field, creates it when absent (giving it
' a record owner through lOrginalOID), and then overwrites its fields. Serial numbers pass through
' ImportVyrCisCore1, which picks or creates the object, and then ImportVyrCisCore2, which links it
' to a sales item or stock card found in the unit of work kept for the record's year in
' ZoznamUowPoRokoch. ImportVyrobnychCisel and ImportSarzaPol1 run ImportDbf over vyrcis.dbf and
' pol1.dbf for one sales item, carrying that item and its movement type in a DbfImportHelper.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.SelneRix.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.ImportVfp

Namespace Global.ObneDor.EcoSun.Data.Fenrevel

    Partial Public Class ImportVfpFENREVEL
        Inherits ImportVfpSelnerix

        ''' <summary>
        ''' Finds or creates the serial-number object for one DBF row, keyed by code, zaznam and
        ''' zaz_shop, and then hands it to ImportVyrCisCore2 to fill in its links.
        ''' </summary>
        Private Sub ImportVyrCisCore1(pVyrobneCislo As String, pDbfVyrCis As ObneDor.EcoSun.Dbf.Import.Vyrcis, pUow As UnitOfWorkSelneRix, pImportHelper As ImportVfp.DbfImportHelper)
            Dim lVyrobneCislo As tVyrobneCislo = Nothing
            Dim lQuery As DevExpress.Xpo.XPQuery(Of tVyrobneCislo) = New DevExpress.Xpo.XPQuery(Of tVyrobneCislo)(pUow)
            ' All candidates with the same code and record keys are loaded first, and the
            ' direction of movement then narrows them in memory, so a receipt and an issue of the
            ' same serial number stay separate objects.
            Dim lVyrobneCislaQuery As List(Of tVyrobneCislo) = (From vc In lQuery
                                                                Where vc.Kod = pVyrobneCislo And vc.Zaznam = pDbfVyrCis.zaznam And vc.Zaz_Shop = pDbfVyrCis.zaz_shop).ToList()

            ' druh_poh 0 accepts only an object with neither flag set, 1 accepts only a receipt
            ' (Prijem = 1), and -1 accepts only an issue (Vydaj = 1). Any other value leaves
            ' lVyrobneCislo as Nothing, so a new object is always created for it.
            If pDbfVyrCis.druh_poh = 0 Then
                lVyrobneCislo = lVyrobneCislaQuery.Where(Function(vc) vc.Prijem = 0 And vc.Vydaj = 0).FirstOrDefault
            ElseIf pDbfVyrCis.druh_poh = 1 Then
                lVyrobneCislo = lVyrobneCislaQuery.Where(Function(vc) vc.Prijem = 1).FirstOrDefault
            ElseIf pDbfVyrCis.druh_poh = -1 Then
                lVyrobneCislo = lVyrobneCislaQuery.Where(Function(vc) vc.Vydaj = 1).FirstOrDefault
            End If

            ' A new object gets the same keys used in the query, plus the flag matching druh_poh,
            ' so the next import of the same row finds it again. For druh_poh 0 both flags stay
            ' unset.
            If lVyrobneCislo Is Nothing Then
                lVyrobneCislo = New tVyrobneCislo(pUow)
                lOrginalOID.PridelVlastnikaZaznamu(lVyrobneCislo)
                lVyrobneCislo.Kod = pVyrobneCislo
                lVyrobneCislo.Zaznam = pDbfVyrCis.zaznam
                lVyrobneCislo.Zaz_Shop = pDbfVyrCis.zaz_shop
                If pDbfVyrCis.druh_poh = -1 Then
                    lVyrobneCislo.Vydaj = 1
                ElseIf pDbfVyrCis.druh_poh = 1 Then
                    lVyrobneCislo.Prijem = 1
                End If
            End If

            ' Runs for found and new objects alike, so links are refreshed on every import.
            ImportVyrCisCore2(lVyrobneCislo, pDbfVyrCis, pUow, pImportHelper)
        End Sub

        ''' <summary>
        ''' Fills the serial number's links from data in the unit of work registered for the year of
        ''' the row's datum. Example: datum in 2021 gives the key "2021".
        ''' </summary>
        Private Sub ImportVyrCisCore2(pVyrCis As tVyrobneCislo, pDbfVyrCis As ObneDor.EcoSun.Dbf.Import.Vyrcis, pUow As UnitOfWorkSelneRix, pImportHelper As ImportVfp.DbfImportHelper)
            Dim lDbfVyrCis As ObneDor.EcoSun.Dbf.Import.Vyrcis = pDbfVyrCis
            Dim lRok As String = lDbfVyrCis.datum.Year.ToString()
            Dim lCurrentRok As String
            Dim lPolozky As List(Of SalesItem)
            Dim lPolozka As SalesItem
            Dim lKarta As tKarta

            ' ZoznamUowPoRokoch maps each source unit of work to per-year units of work, keyed by
            ' the year as a string.
            If Me.ZoznamUowPoRokoch(pUow).ContainsKey(lRok) Then
                Dim lQuery As DevExpress.Xpo.XPQuery(Of SalesItem) = New DevExpress.Xpo.XPQuery(Of SalesItem)(Me.ZoznamUowPoRokoch(pUow)(lRok))
                lPolozky = (From pol In lQuery
                            Where pol.Zaznam = lDbfVyrCis.zaznam And pol.Zaz_hpr = lDbfVyrCis.zaz_hpr
                            Select pol).ToList
                ' Links are copied only when exactly one sales item matches zaznam and zaz_hpr.
                ' With zero or several matches, pVyrCis is left unchanged.
                If lPolozky.Count = 1 Then
                    lPolozka = lPolozky.FirstOrDefault
                    pVyrCis.PolozkaOid = lPolozka.Oid
                    pVyrCis.KartaOid = lPolozka.SkladKarta.Oid
                    pVyrCis.KatalogOid = lPolozka.Katalog.Oid
                    pVyrCis.RokZdroja = lRok
                    pVyrCis.Sklad = lPolozka.SkladKarta.Sklad.Cislo
                    pVyrCis.CisloKarty = lPolozka.Katalog.Cislo
                    pVyrCis.NazovKarty = lPolozka.Katalog.Nazov

                    ' Document fields (movement, numbers, date) are set only when the item has a
                    ' document, and the organization's name and ICO only when that document has an
                    ' organization.
                    If lPolozka.DokladFS IsNot Nothing Then
                        pVyrCis.Pohyb = lPolozka.DokladFS.Tpoh
                        pVyrCis.CisloDokl = lPolozka.DokladFS.Cislo
                        pVyrCis.CisloFA = lPolozka.DokladFS.CisloFa
                        pVyrCis.Datum = lPolozka.DokladFS.Datum
                        If lPolozka.DokladFS.Organizacia IsNot Nothing Then
                            pVyrCis.Organizacia = lPolozka.DokladFS.Organizacia.Nazov
                            pVyrCis.ICO = lPolozka.DokladFS.Organizacia.ICO
                        End If
                    End If

                End If
            Else
                ' When the row's year has no unit of work, the largest key is taken. String Max
                ' orders four-digit years the same as numeric ones ("2022" > "2021"). The
                ' dictionary must hold at least one entry, because Max on an empty sequence
                ' throws.
                lCurrentRok = (From x In Me.ZoznamUowPoRokoch(pUow) Select x.Key).Max.ToString
                ' The stock card is matched on warehouse number plus catalog z_cmat from the DBF
                ' row.
                lKarta = Me.ZoznamUowPoRokoch(pUow)(lCurrentRok).FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1} = ?) And ({2}.{3} = ?)", NameOf(tKarta.Sklad), NameOf(tSklad.Cislo),
                                                                                                             NameOf(tKarta.Katalog), NameOf(tKatalog.Z_cmat)),
                                                                                                       lDbfVyrCis.sklad, lDbfVyrCis.z_cmat))
                If lKarta IsNot Nothing Then
                    pVyrCis.KartaOid = lKarta.Oid
                    pVyrCis.KatalogOid = lKarta.Katalog.Oid
                    ' RokZdroja still records the row's own year, not the year of the unit of work
                    ' searched.
                    pVyrCis.RokZdroja = lRok
                    pVyrCis.Sklad = lKarta.Sklad.Cislo
                    pVyrCis.CisloKarty = lKarta.Katalog.Cislo
                    pVyrCis.NazovKarty = lKarta.Katalog.Nazov
                End If
            End If
        End Sub

        ''' <summary>
        ''' ! zastarala metoda import je ina this.ImportVyrCis(row, uow) !
        ''' </summary>
        Public Sub ImportVyrCisOld(ByVal row As DataRow, ByVal uow As UnitOfWorkSelneRix, ByVal ImportHelper As ImportVfp.DbfImportHelper)
            ' Returns early for rows with an empty zaznam, and does nothing unless the helper
            ' carries a sales item in PolFS.
            Dim dbfItem As ObneDor.EcoSun.Dbf.Import.Vyrcis = Me.DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Vyrcis)(row)
            Dim zaznam As String = dbfItem.zaznam
            If String.IsNullOrEmpty(zaznam) Then Exit Sub
            If ImportHelper IsNot Nothing AndAlso ImportHelper.PolFS IsNot Nothing Then
                Dim kod As String = dbfItem.vc_od
                Dim vyrmat As tVyrobneCislo = Nothing
                Dim kodDo As String = dbfItem.vc_do
                ' The existing object is matched on the item's stock card, the item itself and the
                ' vc_od code.
                vyrmat = uow.FindObject(Of tVyrobneCislo)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?) And ({2} = ?)", NameOf(tVyrobneCislo.KartaOid), NameOf(tVyrobneCislo.PolozkaOid), NameOf(tVyrobneCislo.Kod)),
                                                                                                                    ImportHelper.PolFS.SkladKarta.Oid, ImportHelper.PolFS.Oid, kod))

                If vyrmat Is Nothing Then
                    vyrmat = New tVyrobneCislo(uow)
                    ' A new object is linked to the helper's item and added to its VyrobneCisla
                    ' collection. RokZdroja is taken from the application's current year, not from
                    ' the row.
                    lOrginalOID.PridelVlastnikaZaznamu(vyrmat)
                    vyrmat.KartaOid = If(ImportHelper.PolFS.SkladKarta IsNot Nothing, ImportHelper.PolFS.SkladKarta.Oid, Nothing)
                    vyrmat.KatalogOid = If(ImportHelper.PolFS.Katalog IsNot Nothing, ImportHelper.PolFS.Katalog.Oid, Nothing)
                    vyrmat.PolozkaOid = ImportHelper.PolFS.Oid
                    vyrmat.RokZdroja = vyrmat.AplikaciaDataSelneRix.ROT.AppRok.Rok
                    ImportHelper.PolFS.VyrobneCisla.Add(vyrmat)

                    ' Tpoh 200 or 250 marks the object as an issue, and 100 or 150 as a receipt.
                    ' Any other value sets neither flag.
                    If ImportHelper.Tpoh = 200 Or ImportHelper.Tpoh = 250 Then
                        vyrmat.Vydaj = 1
                    ElseIf ImportHelper.Tpoh = 100 Or ImportHelper.Tpoh = 150 Then
                        vyrmat.Prijem = 1
                    End If
                End If

                ' Kod is rewritten for found objects too.
                vyrmat.Kod = kod
            End If
        End Sub

        ''' <summary>
        ''' Imports vyrcis.dbf rows belonging to one sales item. The helper passes the item and
        ''' movement type on to the row handler.
        ''' </summary>
        Private Sub ImportVyrobnychCisel(ByVal newdpolozka As SalesItem, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkSelneRix)
            Dim importhelper As New DbfImportHelper()
            Dim filter As String = String.Empty
            If newdpolozka IsNot Nothing Then
                importhelper.PolFS = newdpolozka
                importhelper.Tpoh = letpoh
                Dim strFil As String = String.Empty
                ' Rows are matched on the item's zaznam, its document's Zaz_hpr, the catalog
                ' z_cmat and the warehouse number. Each value is formatted for the filter by
                ' DajVyrazPreHladanie.
                strFil = String.Format("zaznam ={0} And Zaz_hpr={1} And z_cmat = {2} And sklad={3}", Me.DajVyrazPreHladanie(newdpolozka.Zaznam), Me.DajVyrazPreHladanie(newdpolozka.DokladFS.Zaz_hpr),
                                       Me.DajVyrazPreHladanie(newdpolozka.SkladKarta.Katalog.Z_cmat),
                                       Me.DajVyrazPreHladanie(newdpolozka.SkladKarta.Sklad.Cislo))
                filter = strFil
            End If
            ' With no sales item, the filter stays empty and the helper carries no PolFS.
            Me.ImportDbf(FenrevelCestaSuborRoot, "vyrcis.dbf", GetType(tVyrobneCislo), filter, importhelper, luow, False, True)
            ' The helper is disposed only after ImportDbf returns.
            importhelper.Dispose()
            importhelper = Nothing
        End Sub

        ''' <summary>
        ''' Same flow as ImportVyrobnychCisel, but reads pol1.dbf into tPolFsSarza, and the item's
        ''' zaznam is compared with the zaznam3 column.
        ''' </summary>
        Private Sub ImportSarzaPol1(ByVal newdpolozka As SalesItem, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkSelneRix)
            Dim importhelper As New DbfImportHelper()
            Dim filter As String = String.Empty
            If newdpolozka IsNot Nothing Then
                importhelper.PolFS = newdpolozka
                importhelper.Tpoh = letpoh
                Dim strFil As String = String.Empty
                strFil = String.Format("zaznam3 ={0} And Zaz_hpr={1} And z_cmat = {2} And sklad={3}", Me.DajVyrazPreHladanie(newdpolozka.Zaznam), Me.DajVyrazPreHladanie(newdpolozka.DokladFS.Zaz_hpr),
                                       Me.DajVyrazPreHladanie(newdpolozka.SkladKarta.Katalog.Z_cmat),
                                       Me.DajVyrazPreHladanie(newdpolozka.SkladKarta.Sklad.Cislo))
                filter = strFil
            End If
            Me.ImportDbf(FenrevelCestaSuborRoot, "pol1.dbf", GetType(tPolFsSarza), filter, importhelper, luow, False, True)
            importhelper.Dispose()
            importhelper = Nothing
        End Sub

        Private Sub ImportPredkontacia(ByVal row As DataRow, ByVal uow As UnitOfWorkSelneRix)
            ' The MovementType lookup is built once and reused by later rows through the
            ' ListEnumueTpoh field.
            If ListEnumueTpoh Is Nothing Then
                ListEnumueTpoh = ObneDor.Fw.Data.EnumHelper.GetListFromEnumQuick3(GetType(MovementType), True)
            End If
            Dim dbfItem As ObneDor.EcoSun.Dbf.Import.Cis_Pred = Me.DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Cis_Pred)(row)
            Dim kod As String = dbfItem.cispred
            Dim item As tPredkontaciaOasis = Nothing
            Dim itemFiltered As tPredkontaciaOasis = Nothing
            Dim kontrua As Integer = 0

            ' Rows with an empty cispred are skipped. Otherwise the object is found or created by
            ' Kod, and every field below is overwritten from the row.
            If Not String.IsNullOrEmpty(kod) Then
                item = uow.FindObject(Of tPredkontaciaOasis)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPredkontaciaOasis.Kod)), kod))
                If item Is Nothing Then
                    item = New tPredkontaciaOasis(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(item)
                    item.Kod = kod

                    ' Only newly created records get the "*" separator and the "new" log line.
                    ' Every processed row gets the correction line at the end.
                    zapisLogovyRiadok("*")
                    InfoText = "Nová predkontácia: " & item.Kod
                    zapisLogovyRiadok(InfoText)
                End If

                ' WriteLog is switched off before the field assignments below.
                item.WriteLog = False
                item.Nazov = dbfItem.popis
                item.VfpTypDokladu = dbfItem.typ_fp
                item.TypKarty = DajTypKarty(dbfItem.tmx)
                ' An unknown tpoh1 leaves Tpoh at its previous value.
                If ListEnumueTpoh.ContainsKey(dbfItem.tpoh1) Then
                    item.Tpoh = ListEnumueTpoh(dbfItem.tpoh1)
                End If

                item.TypDokladu = dajTypPohybu(dbfItem.typ_fp, uow)

                ' Each numbered column pair fills one group: ucet_p1/hs_p1 fills the UcetFaPol and
                ' HsFaPol properties, p2 fills UcetSkladMd and HsSkladMd, and p3 fills UcetSkladDl
                ' and HsSkladDl, each with code, object and key.
                dajPredkontUcet(uow, dbfItem.ucet_p1, item.UcetFaPolKod, item.UcetFaPol, item.UcetFaPolPk)
                dajPredkontHS(uow, dbfItem.hs_p1, item.HSFaPolKod, item.HsFaPol, item.HsFaPolPk)
                dajPredkontUcet(uow, dbfItem.ucet_p2, item.UcetSkladMdKod, item.UcetSkladMd, item.UcetSkladMdPk)
                dajPredkontHS(uow, dbfItem.hs_p2, item.HSSkladMdKod, item.HsSkladMd, item.HsSkladMdPk)
                dajPredkontUcet(uow, dbfItem.ucet_p3, item.UcetSkladDlKod, item.UcetSkladDl, item.UcetSkladDlPk)
                dajPredkontHS(uow, dbfItem.hs_p3, item.HsSkladDlKod, item.HsSkladDl, item.HsSkladDlPk)
                ' The tDruhUctDokladu object is looked up by its Druh field from the druhp column.
                item.DruhUctDokladuSklad = DajObjekt(Of tDruhUctDokladu)("Druh", dbfItem.druhp, uow, True)
                If item.DruhUctDokladuSklad IsNot Nothing Then
                    ' Side effect beyond this record: every tDokladTyp whose Kod starts with this
                    ' record's TypDokladu gets the same DruhUctDokladuSkl.
                    Dim lQuery As DevExpress.Xpo.XPCollection(Of tDokladTyp) = New DevExpress.Xpo.XPCollection(Of tDokladTyp)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("StartsWith({0},?)", NameOf(tDokladTyp.Kod)), item.TypDokladu))
                    For Each itm As tDokladTyp In lQuery
                        itm.DruhUctDokladuSkl = item.DruhUctDokladuSklad
                    Next
                End If
                item.UcetKomisObstaranie = Me.GetAnalytika(uow, dbfItem.ucet_k1)
                item.UcetKomisPrijem = Me.GetAnalytika(uow, dbfItem.ucet_k2)
                InfoText = "Oprava predk.: " & item.Kod
                zapisLogovyRiadok(InfoText)
            End If
        End Sub

        ''' <summary>
        ''' Finds or creates a customs tariff code by p_cols and overwrites its name and commodity
        ''' from the row. Rows with an empty code are skipped.
        ''' </summary>
        Private Sub ImportColnySadzobnik(ByVal row As DataRow, ByVal uow As UnitOfWorkSelneRix)
            Dim dbfItem As ObneDor.EcoSun.Dbf.Import.col_sadz = Me.DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.col_sadz)(row)
            Dim kod As String = dbfItem.p_cols
            Dim item As tColnySadzobnik = Nothing
            If Not String.IsNullOrEmpty(kod) Then
                item = uow.FindObject(Of tColnySadzobnik)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tColnySadzobnik.Kod)), kod))
                If item Is Nothing Then
                    item = New tColnySadzobnik(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(item)
                    ' A new record keeps at most the first 8 characters of p_cols, while the
                    ' lookup above compares the full value. A 10-character code is stored as its
                    ' first 8.
                    item.Kod = Left(kod, 8)
                    zapisLogovyRiadok("*")
                    InfoText = "Nový kód colného sadzobníka: " & item.Kod
                    zapisLogovyRiadok(InfoText)
                End If

                item.WriteLog = False
                item.Nazov = dbfItem.popis
                item.Komodita = dbfItem.p_komod
                InfoText = "Oprava col.sadz.: " & item.Kod
                zapisLogovyRiadok(InfoText)
            End If
        End Sub

    End Class

End Namespace
