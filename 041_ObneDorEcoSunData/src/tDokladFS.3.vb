' Brings stock cards, average prices, margins and linked agenda states up to date for every item
' of a stock document while its unit of work is being saved. AktualizaciaSkladu drives the pass:
' it clears the Reloaded flags on all records the items touch, gathers items deleted in the unit
' of work, and then runs a chain of per-item updates for current and deleted items. Most updates
' reload the affected record first and then dispatch on Tpoh (PE, PI, VE, VI) to a counting
' routine. Catalog Oids that need a later recalculation are collected into
' ZoznamKatalogOidNaPrepocet and ZoznamKatalogOidNaPrepocetVyrobneCisla. Module and application
' flags decide which steps run at all.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

#Region "Member premenne"
#End Region

#Region "Aktualizacia skladu"
    ''' <summary>
    ''' The order of steps matters: Reloaded flags are cleared first, then deleted items are
    ''' gathered, and only then are the per-item updates run. This way every update sees cleared
    ''' flags, whichever item first touches a shared card.
    ''' </summary>
    Private Sub AktualizaciaSkladu()
        ' Emptied at the start of each pass, so no entry from an earlier save is carried over.
        ZamknuteStavKarty.Clear()
        VymazNepouziteSarze()
        ' Loads the batch rows of all items before the nested loop walks Polozka.Sarze for each
        ' item.
        Polozky.PreFetch("Sarze")
        For Each Polozka As tPolFS In Polozky
            ResetReloaded(Polozka)
            For Each PolSarza As tPolFsSarza In Polozka.Sarze
                ResetReloaded(PolSarza)
            Next
        Next
        ' Same pattern as above for the warehouse position rows. Items are passed to ResetReloaded
        ' again here, which only clears flags a second time.
        Polozky.PreFetch("SkladovePozicie")
        For Each Polozka As tPolFS In Polozky
            ResetReloaded(Polozka)
            For Each PolPozicia As tPolFsSkladovaPozicia In Polozka.SkladovePozicie
                ResetReloaded(PolPozicia)
            Next
        Next

        Dim ZoznamVymazanychPoloziek As New List(Of tPolFS)
        ' A new document has no stored items, so its pending save list cannot hold deleted items
        ' of its own.
        If Not Me.NovyZaznam Then
            ' Items removed from the document are looked for in the unit of work's pending save
            ' list, because the update loop below walks only Polozky. Each deleted item that
            ' belongs to this document also gets the flags of its deleted batch and position rows
            ' cleared.
            For Each obj As XPObjectObneDor In Uow.GetObjectsToSave()
                If TypeOf obj Is tPolFS Then
                    If Uow.IsObjectMarkedDeleted(obj) Then
                        Dim Polozka As tPolFS = DirectCast(obj, tPolFS)
                        If Polozka.DokladFS Is Me Then
                            ZoznamVymazanychPoloziek.Add(Polozka)
                            ResetReloaded(Polozka)
                            ResetReloadedDeletedSarze(Polozka)
                            ResetReloadedDeletedPozicie(Polozka)
                        End If
                    End If
                End If
            Next
        End If

        ' !!! -------------------------------------------
        ' ref id: 19924
        '   Zmena pokrocilej NC podla FIFO prevodu z rokov uctovania na realne identifikatory
        '   ktore sa zadavaju pri prevode do noveho roka
        ' -------------------------------------------

        Dim UctovneRokyPrePrepocetPokrocilejNC As List(Of String) = Nothing
        ' Because plain Or is used, all three terms are evaluated, so Me.Typ.TypPohybu must be set
        ' even for PE documents.
        If (Me.Tpoh = eTpoh.PE) Or (Me.Typ.TypPohybu.Kod = 151) Or (Me.Typ.TypPohybu.Kod = 152) Then
            ' Fetched once before the loop, and shared by every current and deleted item that
            ' reaches AktualizaciaNakupnejCeny.
            UctovneRokyPrePrepocetPokrocilejNC = DataSpolfunEcoSun.DajUctovneRokyPrePoslednuNC(Uow)
        End If

        For Each Polozka As tPolFS In Polozky
            ' Runs on both paths, so every item registers its catalogs for recalculation even when
            ' nothing else about it changed.
            PridajDoZoznamuKatalogOidNaPrepocet(Polozka)

            ' Fast path: the period, the DL and FA flags are unchanged and the item itself has no
            ' changes. Then only the agendas whose header link changed are refreshed. For example,
            ' if only the header organization changed, just AktualizaciaStavuOrganizacie runs, and
            ' the card stock and average price are left alone.
            If (Me.ObdobiePred = Me.ObdobieMesiac) And (Me.DLPred = Me.DL) And (Me.FAPred = Me.FA) And (Not Polozka.MaZmeny) Then
                If Me.DatumDanPln <> CDate(Me.GetOldValue("DatumDanPln", Nothing)) Then
                    Me.AktualizaciaPolozkyObjednavky(Polozka)
                End If
                If (Me.Organizacia IsNot Me.OrganizaciaPred) OrElse (Not (Me.Partner Is Me.PartnerPred)) Then
                    Me.AktualizaciaStavuOrganizacie(Polozka, True)
                End If
                If Not (Me.Zakazka Is Me.ZakazkaPred) Then
                    Me.AktualizaciaStavuPripadu(Polozka)
                End If
                If Not (Me.VyrobnyPrikaz Is Me.VyrobnyPrikazPred) Then
                    Me.AktualizaciaStavuVyrobnyPrikaz(Polozka)
                End If
            Else
                ' Full path: every dependent state is recomputed for the item, in this order.
                Me.AktualizaciaStavuKarty(Polozka)
                Me.AktualizaciaPriemernejCeny(Polozka)
                Me.AktualizaciaMarzeNaSkladoch(Polozka)
                Me.AktualizaciaPolozkyObjednavky(Polozka)
                Me.AktualizaciaStavuPripadu(Polozka)
                Me.AktualizaciaStavuOrganizacie(Polozka, True)
                Me.AktualizaciaStavuVyrobnyPrikaz(Polozka)
                Me.TormeroKopirujTempPriznak(Polozka)
            End If

            ' Batches and positions are updated on both paths. Each of these routines decides for
            ' itself whether a batch or position row needs recounting.
            Me.AktualizaciaStavuSarzi(Polozka)
            Me.AktualizaciaStavuPozicii(Polozka)
            ' Same condition as when the year list was fetched, so the list handed to
            ' AktualizaciaNakupnejCeny is filled here.
            If (Me.Tpoh = eTpoh.PE) Or (Me.Typ.TypPohybu.Kod = 151) Or (Me.Typ.TypPohybu.Kod = 152) Then
                ' !!! -------------------------------------------
                ' ref id: 19924
                '   Zmena pokrocilej NC podla FIFO prevodu z rokov uctovania na realne identifikatory
                '   ktore sa zadavaju pri prevode do noveho roka
                ' -------------------------------------------

                Me.AktualizaciaNakupnejCeny(Polozka, UctovneRokyPrePrepocetPokrocilejNC)
                ' Runs only when the item is flagged to change the selling prices on its card.
                If (Polozka.ZmenaPredajnychCienNaKarte) Then
                    Polozka.ZmenPredajneCenyNaKarte()
                End If
            End If

            ' The VI card here is the stock card of this item. The PI card is found through the
            ' item's ProtiOid in the counter-document.
            If (oAplikaciaData.SpolocneAppData.Tormero) And (Me.Typ.TypPohybu.Kod = 153) Then
                ' --------------------------------------------------------------------------------------------------
                ' !!! rucni FI prebiera hodnoty z DL karty a z polozky FI
                Dim PoloznkaVIKarta As tKarta = Polozka.SkladKarta
                ' DirectCast requires every type code 153 document under Tormero to be a
                ' tDokladPI. The counter-document must hold an item whose Oid equals ProtiOid and
                ' that item must have a stock card, because neither lookup is checked for Nothing.
                Dim PoloznkaPIKarta As tPolFS = DirectCast(Me, tDokladPI).Protidoklad.Polozky.NajdiObjekt(CriteriaOperator.Parse("Oid=?", Polozka.ProtiOid))
                Dim PoloznkaPIKartaKarta As tKarta = PoloznkaPIKarta.SkladKarta

                ' nastav do polozky VI nakupne ceny zo zavedenej polozky z karty
                If (PoloznkaPIKartaKarta.Sklad.Neviazany) Then
                    PoloznkaVIKarta.CenaNakupSDph = PoloznkaPIKartaKarta.CenaNakupSDph
                    PoloznkaVIKarta.CenaNakupBezDph = PoloznkaPIKartaKarta.CenaNakupBezDph
                    PoloznkaVIKarta.CenaNakupSDphS = PoloznkaPIKartaKarta.CenaNakupSDphS
                    PoloznkaVIKarta.CenaNakupBezDphS = PoloznkaPIKartaKarta.CenaNakupBezDphS
                    PoloznkaVIKarta.PlatnostCenaNakup = PoloznkaPIKartaKarta.PlatnostCenaNakup
                Else
                    PoloznkaVIKarta.CenaNakupSDph = PoloznkaPIKartaKarta.Katalog.CenaNakupSDph
                    PoloznkaVIKarta.CenaNakupBezDph = PoloznkaPIKartaKarta.Katalog.CenaNakupBezDph
                    PoloznkaVIKarta.CenaNakupSDphS = PoloznkaPIKartaKarta.Katalog.CenaNakupSDphS
                    PoloznkaVIKarta.CenaNakupBezDphS = PoloznkaPIKartaKarta.Katalog.CenaNakupBezDphS
                    PoloznkaVIKarta.PlatnostCenaNakup = PoloznkaPIKartaKarta.Katalog.PlatnostCenaNakup
                End If
                ' Only surcharges that are zero on the VI card are filled. For n = 3 the member
                ' name is Prirazka3Neviazana. A value of 0 there is taken from the PI card's
                ' Prirazka3Neviazana, or from the catalog's Prirazka3, while a value of 5.00 is
                ' kept.
                For Prirazka As Integer = 1 To 8
                    If CDec(PoloznkaVIKarta.GetMemberValue(String.Format("Prirazka{0}Neviazana", Prirazka))) = 0 Then
                        If PoloznkaPIKartaKarta.Sklad.Neviazany Then
                            PoloznkaVIKarta.SetMemberValue(String.Format("Prirazka{0}Neviazana", Prirazka), CDec(PoloznkaPIKartaKarta.GetMemberValue(String.Format("Prirazka{0}Neviazana", Prirazka))))
                        Else
                            PoloznkaVIKarta.SetMemberValue(String.Format("Prirazka{0}Neviazana", Prirazka), CDec(PoloznkaPIKartaKarta.Katalog.GetMemberValue(String.Format("Prirazka{0}", Prirazka))))
                        End If
                    End If
                Next
                ' ---------------------------------------------------------------------

                If (Polozka.ZmenaPredajnychCienNaKarte) Then
                    Polozka.ZmenPredajneCenyNaKarte()
                End If
            End If
        Next

        ' Deleted items always take the full path. The Tormero price copy and
        ' ZmenPredajneCenyNaKarte do not run for them.
        For Each Polozka As tPolFS In ZoznamVymazanychPoloziek
            ' Each deleted item runs every update step, whatever MaZmeny says. Batches and
            ' positions are updated last, as for current items.
            PridajDoZoznamuKatalogOidNaPrepocet(Polozka)
            Me.AktualizaciaStavuKarty(Polozka)
            Me.AktualizaciaPriemernejCeny(Polozka)
            Me.AktualizaciaMarzeNaSkladoch(Polozka)
            Me.AktualizaciaPolozkyObjednavky(Polozka)
            Me.AktualizaciaStavuPripadu(Polozka)
            Me.AktualizaciaStavuOrganizacie(Polozka, True)
            Me.AktualizaciaStavuVyrobnyPrikaz(Polozka)
            Me.AktualizaciaStavuSarzi(Polozka)
            Me.AktualizaciaStavuPozicii(Polozka)
            ' The year list was built under this same condition, so it is available here too.
            If (Me.Tpoh = eTpoh.PE) Or (Me.Typ.TypPohybu.Kod = 151) Or (Me.Typ.TypPohybu.Kod = 152) Then
                ' !!! -------------------------------------------
                ' ref id: 19924
                '   Zmena pokrocilej NC podla FIFO prevodu z rokov uctovania na realne identifikatory
                '   ktore sa zadavaju pri prevode do noveho roka
                ' -------------------------------------------

                Me.AktualizaciaNakupnejCeny(Polozka, UctovneRokyPrePrepocetPokrocilejNC)
            End If
        Next

        ' This runs after all items, on every save where Obvofen is on and a coupon is applied.
        ObvofenZneplatnitKupon()

    End Sub

    '--- Reset reloaded deleted sarze ------------------------------------------------------------
    Private Sub ResetReloadedDeletedSarze(Polozka As tPolFS)
        ' The pending save list is scanned once for each deleted item. Only deleted batch rows
        ' whose PolFS is that item get their flags cleared.
        If Not Me.NovyZaznam Then
            For Each obj As XPObjectObneDor In Uow.GetObjectsToSave()
                If TypeOf obj Is tPolFsSarza Then
                    If Uow.IsObjectMarkedDeleted(obj) Then
                        Dim PolSarza As tPolFsSarza = DirectCast(obj, tPolFsSarza)
                        If PolSarza.PolFS Is Polozka Then
                            ResetReloaded(PolSarza)
                        End If
                    End If
                End If
            Next
        End If

    End Sub

    '--- Reset reloaded deleted pozicie -----------------------------------------------
    Private Sub ResetReloadedDeletedPozicie(Polozka As tPolFS)
        ' Works the same way as ResetReloadedDeletedSarze, but for deleted warehouse position rows
        ' of the given item.
        If Not Me.NovyZaznam Then
            For Each obj As XPObjectObneDor In Uow.GetObjectsToSave()
                If TypeOf obj Is tPolFsSkladovaPozicia Then
                    If Uow.IsObjectMarkedDeleted(obj) Then
                        Dim PolPozicia As tPolFsSkladovaPozicia = DirectCast(obj, tPolFsSkladovaPozicia)
                        If PolPozicia.PolFS Is Polozka Then
                            ResetReloaded(PolPozicia)
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    '--- tormero kopiruj hodnotu do KatalogForce -------------------------------------------------
    Private Sub TormeroKopirujTempPriznak(ByVal pPol As tPol)
        ' Called only from the full path of the update loop, and it does nothing unless the
        ' Tormero flag is on.
        If Not AplikaciaDataEcoSun.SpolocneAppData.Tormero Then Exit Sub

        ' FB ticket ID 23775 - neplati toto nastavenie programovo iba pri rucnom zadani
        If pPol.VytvorenaImportom Then
            If pPol.TempImportXlsPeZmenitPredajnuCenu >= 0 Then
                pPol.SkladKarta.Katalog.ImportXlsPeZmenitPredajnuCenu = (pPol.TempImportXlsPeZmenitPredajnuCenu <> 0)
            End If
        End If
    End Sub

    '--- obvofen kupony ---------------------------------------------------------------------------------------------
    Private Sub ObvofenZneplatnitKupon()
        If Not AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then Exit Sub
        ' Without an applied coupon there is no card to mark.
        If UplatnenyKupon Is Nothing Then Exit Sub

        ' The coupon's stock card is marked invalid.
        UplatnenyKupon.SkladKarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta
    End Sub

    '--- reset reloaded -------------------------------------------------------------------------------
    Private Sub ResetReloaded(PolSarza As tPolFsSarza)
        ' Both the current and the previous batch state are cleared, so a batch row moved between
        ' states has both ends flagged.
        If PolSarza.KartaSarzaStav IsNot Nothing Then
            PolSarza.KartaSarzaStav.Reloaded = False
        End If
        If PolSarza.KartaSarzaStavPred IsNot Nothing Then
            PolSarza.KartaSarzaStavPred.Reloaded = False
        End If
    End Sub

    Private Sub ResetReloaded(PolPozicia As tPolFsSkladovaPozicia)
        If PolPozicia.KartaStavPozicia IsNot Nothing Then
            PolPozicia.KartaStavPozicia.Reloaded = False
        End If
        If PolPozicia.KartaStavPoziciaPred IsNot Nothing Then
            PolPozicia.KartaStavPoziciaPred.Reloaded = False
        End If
    End Sub

    ''' <summary>
    ''' Cards and their catalogs are flagged for both the current and the previous stock card.
    ''' Organization and production order states are touched only when those agendas are active for
    ''' the item.
    ''' </summary>
    Private Sub ResetReloaded(Polozka As tPolFS)
        If Polozka.SkladKarta IsNot Nothing Then
            Polozka.SkladKarta.Reloaded = False
            Polozka.SkladKarta.Katalog.Reloaded = False
        End If
        If Polozka.SkladKartaPred IsNot Nothing Then
            Polozka.SkladKartaPred.Reloaded = False
            Polozka.SkladKartaPred.Katalog.Reloaded = False
        End If
        If Polozka.KartaPripadStav IsNot Nothing Then
            Polozka.KartaPripadStav.Reloaded = False
        End If
        If Polozka.KartaPripadStavPred IsNot Nothing Then
            Polozka.KartaPripadStavPred.Reloaded = False
        End If
        ' Uses the same packaging test that AktualizaciaStavuOrganizacie applies, so flags are
        ' cleared exactly for the states that routine may recount.
        If AktivnyStavOrganizacia(Polozka, True) Then
            If Polozka.KartaOrganizaciaStav IsNot Nothing Then
                Polozka.KartaOrganizaciaStav.Reloaded = False
            End If
            If Polozka.KartaOrganizaciaStavPred IsNot Nothing Then
                Polozka.KartaOrganizaciaStavPred.Reloaded = False
            End If
        End If
        If AktivnyStavVyrobnyPrikaz() Then
            If Polozka.KartaVyrobnyPrikazStav IsNot Nothing Then
                Polozka.KartaVyrobnyPrikazStav.Reloaded = False
            End If
            If Polozka.KartaVyrobnyPrikazStavPred IsNot Nothing Then
                Polozka.KartaVyrobnyPrikazStavPred.Reloaded = False
            End If
        End If
    End Sub

    '--- aktualizacia stavu polozky objednavky ----------------------------------------------------------------
    Private Sub AktualizaciaPolozkyObjednavky(Polozka As tPolFS)
        ' This order handling runs only when the LorreRex flag is on.
        If AplikaciaDataEcoSun.SpolocneAppData.LorreRex Then
            ' aktualizacia stavu poloziek objednavky
            Dim DokladOPFPred As tDokladOPF = TryCast(Polozka.GetOldValue("DokladOPF", Nothing), tDokladOPF)
            ' Under LorreRex, when the item's order link changed, the previously linked order is
            ' marked modified if it is a LorreRex order. Without LorreRex, only the current order is
            ' handled.
            If (DokladOPFPred IsNot Polozka.DokladOPF) AndAlso ObjednavkySumarnychKarietLorreRex.JeObjednavka(DokladOPFPred) Then
                DokladOPFPred.SetModified()
            End If
        End If

        If Polozka.DokladOPF IsNot Nothing Then
            ' The order is fetched by Oid from this unit of work, so the object that is marked
            ' modified is the one this save writes.
            Dim DokladOPFAktVO As tDokladOPF = Uow.GetObjectByKey(Of tDokladOPF)(Polozka.DokladOPF.Oid)
            If DokladOPFAktVO IsNot Nothing Then
                DokladOPFAktVO.SetModified()
            End If
            If DokladOPFAktVO IsNot Nothing Then
                ' Each stock card on the order's lines gets NekontrolovatDispMail set.
                For Each PolozkaOPF As tPolOPF In DokladOPFAktVO.Polozky
                    If PolozkaOPF.SkladKarta IsNot Nothing Then
                        PolozkaOPF.SkladKarta.NekontrolovatDispMail = True
                    End If
                Next
            End If
        End If


    End Sub

    '--- aktualizacia marze na skladoch ----------------------------------------------------------------
    Private Sub AktualizaciaMarzeNaSkladoch(Polozka As tPolFS)
        ' Items without a stock card have no margin to recompute.
        If Polozka.SkladKarta Is Nothing Then Exit Sub

        Dim SkladKarta As tKarta = Polozka.SkladKarta
        SkladKarta.PrepocetMarzeNaSkladoch()

        ' The previous card is recomputed only when it belongs to another catalog. If an item
        ' moved from a card of catalog A to one of catalog B, both cards are recomputed. If both
        ' cards share a catalog, only the current card is recomputed.
        If (Polozka.SkladKartaPred IsNot Nothing) AndAlso (Not (Polozka.SkladKartaPred.Katalog Is Polozka.SkladKarta.Katalog)) Then
            Dim SkladPredKarta As tKarta = Polozka.SkladKartaPred
            SkladPredKarta.PrepocetMarzeNaSkladoch()
        End If
    End Sub

    '--- aktualizacia priemernej ceny -------------------------------------------------------------------------
    Private Sub AktualizaciaPriemernejCeny(Polozka As tPolFS)
        If Polozka.SkladKarta Is Nothing Then Exit Sub

        ' Warehouses that keep independent average prices are skipped. If the card has no
        ' warehouse, the null-propagated test counts as False and the recalculation goes ahead.
        If Polozka.SkladKarta?.Sklad?.NezavislePriemerneCeny Then Exit Sub

        ' The average price is recomputed on the catalog, after both the card and the catalog have
        ' been reloaded.
        Dim KatalogAkt As tKatalog
        KatalogAkt = Polozka.SkladKarta.Katalog
        Polozka.SkladKarta.ReloadZaznamPreAktualizaciuStavu()
        Polozka.SkladKarta.Katalog.ReloadZaznamPreAktualizaciuStavu()
        KatalogAkt.PrepocetPriemCeny()

        ' As with margins, the previous catalog is recomputed only when it differs from the
        ' current one.
        If (Polozka.SkladKartaPred IsNot Nothing) AndAlso (Not (Polozka.SkladKartaPred.Katalog Is Polozka.SkladKarta.Katalog)) Then
            Dim KatalogPred As tKatalog
            KatalogPred = Polozka.SkladKartaPred.Katalog
            Polozka.SkladKartaPred.ReloadZaznamPreAktualizaciuStavu()
            Polozka.SkladKartaPred.Katalog.ReloadZaznamPreAktualizaciuStavu()
            KatalogPred.PrepocetPriemCeny()
        End If
    End Sub

    '--- aktualizacia stavu karty ----------------------------------------------------------
    Private Sub AktualizaciaStavuKarty(Polozka As tPolFS)
        ' DLPred and DL say whether the document affected stock before and after the change. For
        ' example, a document switched from DL to non-DL reloads only the previous card, and the
        ' current card is skipped.
        If Me.DLPred Then
            ' A stock-affecting document needs a period. A zero period stops the whole save with
            ' an exception.
            If Me.ObdobiePred = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If Polozka.SkladKartaPred IsNot Nothing Then
                Polozka.SkladKartaPred.ReloadZaznamPreAktualizaciuStavu()
                Polozka.SkladKartaPred.Katalog.ReloadZaznamPreAktualizaciuStavu()
                ' Under VE, NekontrolovatDispMail is set on the affected card.
                If Me.Tpoh = eTpoh.VE Then
                    Polozka.SkladKartaPred.NekontrolovatDispMail = True
                End If
            End If


        End If
        If Me.DL Then
            If Me.ObdobieMesiac = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If Polozka.SkladKarta IsNot Nothing Then
                Polozka.SkladKarta.ReloadZaznamPreAktualizaciuStavu()
                Polozka.SkladKarta.Katalog.ReloadZaznamPreAktualizaciuStavu()
                If Me.Tpoh = eTpoh.VE Then
                    Polozka.SkladKarta.NekontrolovatDispMail = True
                End If
            End If
        End If


        ' An item that was added and deleted within the same unsaved session does not raise
        ' negative-stock or negative-availability exceptions on its card.
        If Polozka.IsDeleted AndAlso Polozka.NovyZaznam AndAlso (Polozka.SkladKarta IsNot Nothing) Then
            Polozka.SkladKarta.IgnorujExceptionKartaZapornyStav = True
            Polozka.SkladKarta.IgnorujExceptionKartaZapornyDispStav = True
        End If


        ' An item linked to an order line (a non-empty PolozkaOPF) suppresses only the
        ' negative-availability exception.
        If Polozka.PolozkaOPF <> Guid.Empty AndAlso (Polozka.SkladKarta IsNot Nothing) Then
            Polozka.SkladKarta.IgnorujExceptionKartaZapornyDispStav = True
        End If

        ' Only the four listed movement kinds are counted. Any other Tpoh value leaves the card
        ' stock as it is.
        Select Case Me.Tpoh
            Case eTpoh.PE
                Me.NapocetStavuKartyPE(Polozka)
            Case eTpoh.PI
                Me.NapocetStavuKartyPI(Polozka)
            Case eTpoh.VE
                Me.NapocetStavuKartyVE(Polozka)
            Case eTpoh.VI
                Me.NapocetStavuKartyVI(Polozka)
        End Select
    End Sub

    Private Sub PridajDoZoznamuKatalogOidNaPrepocet(pol As tPolFS)
        ' CType is reached only when the type is a pure transfer, so such documents must be
        ' tDokladPIVI. The transfer counts as pure when its warehouse and counter-warehouse are
        ' the same object.
        Dim JeCistyPrevod As Boolean = Me.Typ.JeCistyPrevod AndAlso CType(Me, tDokladPIVI).Sklad Is CType(Me, tDokladPIVI).Protisklad

        ' Plain Or evaluates all three terms, including JeNovaZbernaFA. The current and the
        ' previous card are both registered, and Nothing cards are ignored further on.
        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PoUlozeniDokladuPrepocitatKarty Or JeCistyPrevod Or Me.JeNovaZbernaFA Then
            PridajKartuDoZoznamuKatalogOidNaPrepocet(pol.SkladKarta)
            PridajKartuDoZoznamuKatalogOidNaPrepocet(pol.SkladKartaPred)
        End If
    End Sub

    Private Function JeNovaZbernaFA() As Boolean
        If TypeOf Me Is tDokladPEVE Then
            Dim dokladPEVE As tDokladPEVE = TryCast(Me, tDokladPEVE)
            ' Only tDokladPEVE documents of the ZbernaFA kind that are new or being deleted count
            ' as a new collective invoice.
            Return (Me.NovyZaznam Or Me.IsDeleted) AndAlso dokladPEVE.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA
        Else
            Return False
        End If
    End Function

    Private Sub PridajKartuDoZoznamuKatalogOidNaPrepocet(pKarta As tKarta)
        If pKarta Is Nothing Then Exit Sub
        If pKarta.Katalog Is Nothing Then Exit Sub

        Dim KatalogOid As Guid
        KatalogOid = pKarta.Katalog.Oid

        ' Each catalog Oid is added only once, however many items or cards point to it.
        If Not ZoznamKatalogOidNaPrepocet.Contains(KatalogOid) Then
            ZoznamKatalogOidNaPrepocet.Add(KatalogOid)
        End If

        ' Catalogs with serial numbers are also placed on the second list, so both lists can hold
        ' the same Oid.
        If pKarta.Katalog.MaVyrobneCisla Then
            If Not ZoznamKatalogOidNaPrepocetVyrobneCisla.Contains(KatalogOid) Then
                ZoznamKatalogOidNaPrepocetVyrobneCisla.Add(KatalogOid)
            End If
        End If

    End Sub

    '--- aktualizacia stavu pripadu ---------------------------------------------------------------------------
    Private Sub AktualizaciaStavuPripadu(Polozka As tPolFS)
        ' Case states are kept only when the module setting is on. PE and VE documents leave this
        ' routine before the period checks.
        If Not Me.Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyZapozicky Then Exit Sub
        If (Me.Tpoh = eTpoh.VE) OrElse (Me.Tpoh = eTpoh.PE) Then Exit Sub
        If Me.DLPred Then
            If Me.ObdobiePred = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If Polozka.KartaPripadStavPred IsNot Nothing Then Polozka.KartaPripadStavPred.ReloadZaznamPreAktualizaciuStavu()
        End If
        If Me.DL Then
            If Me.ObdobieMesiac = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If Polozka.KartaPripadStav IsNot Nothing Then Polozka.KartaPripadStav.ReloadZaznamPreAktualizaciuStavu()
        End If

        Select Case Me.Tpoh
            Case eTpoh.PE
                Me.NapocetStavuDalsejAgendyPE(Polozka, Polozka.KartaPripadStavPred, Polozka.KartaPripadStav)
            Case eTpoh.PI
                Me.NapocetStavuDalsejAgendyPI(Polozka, Polozka.KartaPripadStavPred, Polozka.KartaPripadStav)

                ' For Welsalio or Bratetra with type code 154, a missing case state is created in
                ' this unit of work. For an existing state, Welsalio keeps a non-zero price: 12.50
                ' stays 12.50, and 0 takes the item price. Bratetra always overwrites the price.
                ' TagNum1 is copied in every case.
                If (oAplikaciaData.SpolocneAppData.Welsalio OrElse oAplikaciaData.SpolocneAppData.Bratetra) AndAlso Polozka.DokladPI.Typ.TypPohybu.Kod = 154 Then
                    ' The new state record is not stored in a variable anywhere; it is created in
                    ' Uow and so becomes part of this save.
                    If Polozka.KartaPripadStav Is Nothing Then
                        Dim KartaPripadStav As New tKartaStavPripad(Uow)
                        KartaPripadStav.Karta = Polozka.SkladKarta
                        KartaPripadStav.Pripad = Polozka.DokladVI.Zakazka
                        KartaPripadStav.CenaBezDPH = Polozka.CenaBezDph
                        KartaPripadStav.TagNum1 = Polozka.TagNum1
                    Else
                        If oAplikaciaData.SpolocneAppData.Welsalio Then
                            If Polozka.KartaPripadStav.CenaBezDPH = 0 Then
                                Polozka.KartaPripadStav.CenaBezDPH = Polozka.CenaBezDph
                            End If
                            ' na pripad musi jit vzdy poz. vyrob. predmet
                            Polozka.KartaPripadStav.TagNum1 = Polozka.TagNum1
                        Else
                            ' na pripad ide TagNum1 - kto to zadal na PI, aj na VI
                            Polozka.KartaPripadStav.CenaBezDPH = Polozka.CenaBezDph
                            Polozka.KartaPripadStav.TagNum1 = Polozka.TagNum1
                        End If
                    End If
                End If

            Case eTpoh.VE
                Me.NapocetStavuDalsejAgendyVE(Polozka, Polozka.KartaPripadStavPred, Polozka.KartaPripadStav)
            Case eTpoh.VI
                Me.NapocetStavuDalsejAgendyVI(Polozka, Polozka.KartaPripadStavPred, Polozka.KartaPripadStav)

                ' Same handling as the PI branch above, but for VI documents with type code 254.
                If (oAplikaciaData.SpolocneAppData.Welsalio OrElse oAplikaciaData.SpolocneAppData.Bratetra) AndAlso Polozka.DokladVI.Typ.TypPohybu.Kod = 254 Then
                    If Polozka.KartaPripadStav Is Nothing Then
                        Dim KartaPripadStav As New tKartaStavPripad(Uow)
                        KartaPripadStav.Karta = Polozka.SkladKarta
                        KartaPripadStav.Pripad = Polozka.DokladVI.Zakazka
                        KartaPripadStav.CenaBezDPH = Polozka.CenaBezDph
                        KartaPripadStav.TagNum1 = Polozka.TagNum1
                    Else
                        If oAplikaciaData.SpolocneAppData.Welsalio Then
                            If Polozka.KartaPripadStav.CenaBezDPH = 0 Then
                                Polozka.KartaPripadStav.CenaBezDPH = Polozka.CenaBezDph
                            End If
                            ' na pripad musi jit vzdy poz. vyrob. predmet
                            Polozka.KartaPripadStav.TagNum1 = Polozka.TagNum1
                        Else
                            ' na pripad ide TagNum1 - kto to zadal na PI, aj na VI
                            Polozka.KartaPripadStav.CenaBezDPH = Polozka.CenaBezDph
                            Polozka.KartaPripadStav.TagNum1 = Polozka.TagNum1
                        End If
                    End If
                End If
        End Select
    End Sub

    '--- aktualizacia stavu organizacie v oblasti obalov -------------------------------------------
    Private Sub AktualizaciaStavuOrganizacie(Polozka As tPolFS, LenObaly As Boolean)
        ' All callers in this class pass LenObaly = True, so organization states are counted only
        ' for packaging items.
        If Not AktivnyStavOrganizacia(Polozka, LenObaly) Then Exit Sub

        If Me.DLPred Then
            If Me.ObdobiePred = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If Polozka.KartaOrganizaciaStavPred IsNot Nothing Then Polozka.KartaOrganizaciaStavPred.ReloadZaznamPreAktualizaciuStavu()
        End If
        If Me.DL Then
            If Me.ObdobieMesiac = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If Polozka.KartaOrganizaciaStav IsNot Nothing Then Polozka.KartaOrganizaciaStav.ReloadZaznamPreAktualizaciuStavu()
        End If

        Select Case Me.Tpoh
            Case eTpoh.PE
                Me.NapocetStavuDalsejAgendyPE(Polozka, Polozka.KartaOrganizaciaStavPred, Polozka.KartaOrganizaciaStav)
            Case eTpoh.PI
                Me.NapocetStavuDalsejAgendyPI(Polozka, Polozka.KartaOrganizaciaStavPred, Polozka.KartaOrganizaciaStav)
            Case eTpoh.VE
                Me.NapocetStavuDalsejAgendyVE(Polozka, Polozka.KartaOrganizaciaStavPred, Polozka.KartaOrganizaciaStav)
            Case eTpoh.VI
                Me.NapocetStavuDalsejAgendyVI(Polozka, Polozka.KartaOrganizaciaStavPred, Polozka.KartaOrganizaciaStav)
        End Select
    End Sub

    Private Function AktivnyStavOrganizacia(Polozka As tPolFS, LenObaly As Boolean) As Boolean
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyObaly Then
            Return False
        End If
        Dim AktivnyStav As Boolean = False
        ' Both the current and the previous card are checked. An item moved from a packaging card
        ' to a normal card still counts, because the previous card is packaging.
        If Polozka.SkladKarta?.Katalog IsNot Nothing Then
            AktivnyStav = Polozka.SkladKarta.Katalog.Charakter = eCharakterKarty.Obal
        End If
        If Polozka.SkladKartaPred?.Katalog IsNot Nothing Then
            AktivnyStav = AktivnyStav Or (Polozka.SkladKartaPred.Katalog.Charakter = eCharakterKarty.Obal)
        End If

        ' Not binds tighter than And, so this returns False only when LenObaly is set and neither
        ' card is packaging. With LenObaly False and the module on, the result is always True.
        If LenObaly And Not AktivnyStav Then Return False
        Return True
    End Function

    '--- aktualizacia stavov sarzi polozky -------------------------------------------------------------------
    Private Sub AktualizaciaStavuSarzi(Polozka As tPolFS)
        ' Batch states are updated only when the batch module setting is on.
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySarze Then Exit Sub

        '--- podchyti odstranene sarze --------------------------------
        Dim ZoznamVymazanychSarzi As New List(Of tPolFsSarza)
        ' Deleted batch rows of this item are gathered from the pending save list, because
        ' Polozka.Sarze does not cover them. For a new document the list stays empty.
        If Not Me.NovyZaznam Then
            For Each obj As XPObjectObneDor In Uow.GetObjectsToSave()
                If TypeOf obj Is tPolFsSarza Then
                    If Uow.IsObjectMarkedDeleted(obj) Then
                        Dim PolSarza As tPolFsSarza = DirectCast(obj, tPolFsSarza)
                        If PolSarza.PolFS Is Polozka Then
                            ZoznamVymazanychSarzi.Add(PolSarza)
                        End If
                    End If
                End If
            Next
        End If

        '--- aktualizacia sarzi --------------------------------------
        For Each PolSarza As tPolFsSarza In Polozka.Sarze
            ' Current batch rows are handled first, then the deleted ones, each through the same
            ' routine.
            Me.AktualizujStavSarzePolozka(PolSarza)
        Next

        '--- aktualizacia vymazanych sarzi --------------------------------------
        For Each PolSarza As tPolFsSarza In ZoznamVymazanychSarzi
            Me.AktualizujStavSarzePolozka(PolSarza)
        Next
    End Sub

    Private Sub AktualizujStavSarzePolozka(PolSarza As tPolFsSarza)
        If Me.DLPred Then
            If Me.ObdobiePred = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            ' A batch state is reloaded only when its batch row changed or is being deleted.
            If (PolSarza.KartaSarzaStavPred IsNot Nothing) AndAlso (PolSarza.MaZmeny Or PolSarza.IsDeleted) Then PolSarza.KartaSarzaStavPred.ReloadZaznamPreAktualizaciuStavu()
        End If
        If Me.DL Then
            If Me.ObdobieMesiac = 0 Then Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
            If (PolSarza.KartaSarzaStav IsNot Nothing) AndAlso (PolSarza.MaZmeny Or PolSarza.IsDeleted) Then PolSarza.KartaSarzaStav.ReloadZaznamPreAktualizaciuStavu()
        End If

        ' Recounting also happens when only the document's DL flag flipped. For example, an
        ' unchanged batch row on a document switched from non-DL to DL is recounted without any
        ' reload. PE and PI share one counting routine, and VE and VI share another.
        If (PolSarza.MaZmeny Or PolSarza.IsDeleted) Or (Me.DL <> Me.DLPred) Then
            Select Case Me.Tpoh
                Case eTpoh.PE, eTpoh.PI
                    Me.NapocetStavuSarziPEPI(PolSarza, PolSarza.KartaSarzaStavPred, PolSarza.KartaSarzaStav)
                Case eTpoh.VE, eTpoh.VI
                    Me.NapocetStavuSarziVEVI(PolSarza, PolSarza.KartaSarzaStavPred, PolSarza.KartaSarzaStav)
            End Select
        End If

    End Sub

#End Region

End Class
