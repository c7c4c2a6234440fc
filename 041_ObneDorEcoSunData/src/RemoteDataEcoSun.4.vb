' Pulls stock-card data for one warehouse from the central (remote) database into the local one,
' using two XPO units of work. The full-warehouse updates find the local warehouse, query the
' remote cards of that warehouse and pass each card to AktualizaciaKartaUplna. The first version
' commits after every card. The second collects changes in a DavkaAktualizacieKariet batch, saves
' it whenever it holds constPocetKarietVDavke cards, and saves it once more at the end. The V3
' helpers fill a shared KontextAktualizacieKarietV3 beforehand with local objects referenced by
' remote ones and with secondary-unit (tMjPV) records keyed by catalog Oid, so later steps can
' read them from the context.
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Web.Configuration
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class RemoteDataEcoSun
    Implements IDisposable

#Region "Nastavenia"
    ''' <summary>
    ''' Loads into the context, type by type, the local counterparts of the objects that the given
    ''' remote objects reference. Oids the context already holds for a type are skipped, so calling
    ''' this again fetches only references that are new.
    ''' </summary>
    Private Sub AktualizaciaKarietV3PrednacitajLokalneReferencie(pLokalneUow As UnitOfWorkEcoSun,
                                                                 pRemoteObjekty As IEnumerable(Of XPObjectObneDor),
                                                                 pKontext As KontextAktualizacieKarietV3)
        ' Maps each referenced type to the set of remote Oids seen for it. The HashSet drops
        ' duplicates when many remote objects point at the same record.
        Dim aNeznameRemoteGuids As New Dictionary(Of Type, HashSet(Of Guid))

        For Each aObjekt As XPObjectObneDor In pRemoteObjekty
            AktualizaciaKarietV3PridajRemoteReferencie(aObjekt, aNeznameRemoteGuids)
        Next

        For Each aPolozka As KeyValuePair(Of Type, HashSet(Of Guid)) In aNeznameRemoteGuids
            Dim aGuids As New List(Of Guid)
            Dim aLokalneObjekty As Dictionary(Of Guid, XPObjectObneDor) = Nothing
            ' TryGetValue leaves aLokalneObjekty as Nothing when the context has no entry for the
            ' type yet. In that case every Oid of that type counts as unknown.
            Call pKontext.LokalneReferencie.TryGetValue(aPolozka.Key, aLokalneObjekty)

            For Each aRemoteGuid As Guid In aPolozka.Value
                ' Example: the set is {A, B, C} and the context already holds A, so aGuids becomes
                ' {B, C}.
                If aLokalneObjekty Is Nothing OrElse Not aLokalneObjekty.ContainsKey(aRemoteGuid) Then
                    aGuids.Add(aRemoteGuid)
                End If
            Next

            ' Each loaded object is registered in the context through PridajLokalnyObjekt, so a
            ' later call skips it.
            For Each aLokalnyObjekt As XPObjectObneDor In AktualizaciaKarietV3NacitajLokalneObjekty(pLokalneUow, aPolozka.Key, aGuids)
                pKontext.PridajLokalnyObjekt(aLokalnyObjekt)
            Next
        Next
    End Sub

    ''' <summary>
    ''' For the given catalog Oids only, groups the Oids of remote tMjPV records into RemoteMJPVOids
    ''' and the loaded local tMjPV objects into LokalneMJPV, both keyed by catalog Oid. Both
    ''' databases are read with the same projection, so the two sides can be compared catalog by
    ''' catalog.
    ''' </summary>
    Private Sub AktualizaciaKarietV3NacitajMJPV(pRemoteUow As UnitOfWorkEcoSun,
                                                pLokalneUow As UnitOfWorkEcoSun,
                                                pKatalogOids As HashSet(Of Guid),
                                                pKontext As KontextAktualizacieKarietV3)
        ' An empty catalog set leaves the context untouched.
        If pKatalogOids.Count = 0 Then
            Return
        End If

        Dim aRemoteMJPVView As New XPView(pRemoteUow, GetType(tMjPV))
        ' isnull(GCRecord) excludes records that XPO has marked as deleted but not yet purged.
        aRemoteMJPVView.Criteria = CriteriaOperator.Parse("isnull(GCRecord)")
        ' Only the Oid and the catalog Oid are projected, so the whole table is read as view
        ' records rather than objects. Filtering by catalog happens in the loop below.
        aRemoteMJPVView.Properties.AddRange({
            New ViewProperty("Oid", SortDirection.None, $"[{NameOf(XPObjectObneDor.Oid)}]", False, True),
            New ViewProperty("KatalogOid", SortDirection.None, $"[{"Katalog"}.{NameOf(XPObjectObneDor.Oid)}]", False, True)
    })

        For Each aRecord As ViewRecord In aRemoteMJPVView
            ' Records without a catalog cannot be keyed and are skipped.
            If aRecord("KatalogOid") Is Nothing OrElse Convert.IsDBNull(aRecord("KatalogOid")) Then
                Continue For
            End If

            Dim aKatalogOid As Guid = CType(aRecord("KatalogOid"), Guid)
            If Not pKatalogOids.Contains(aKatalogOid) Then
                Continue For
            End If

            Dim aMjpvOids As HashSet(Of Guid) = Nothing
            ' The set is created the first time a catalog appears. Example: two remote records m1
            ' and m2 of catalog K give RemoteMJPVOids(K) = {m1, m2}.
            If Not pKontext.RemoteMJPVOids.TryGetValue(aKatalogOid, aMjpvOids) Then
                aMjpvOids = New HashSet(Of Guid)
                pKontext.RemoteMJPVOids.Add(aKatalogOid, aMjpvOids)
            End If

            aMjpvOids.Add(CType(aRecord("Oid"), Guid))
        Next

        ' Maps local tMjPV Oid to catalog Oid. Its keys are the Oids to load, and its values give
        ' each loaded object's catalog.
        Dim aMjpvKatalogMap As New Dictionary(Of Guid, Guid)
        Dim aLokalneMJPVView As New XPView(pLokalneUow, GetType(tMjPV))
        aLokalneMJPVView.Criteria = CriteriaOperator.Parse("isnull(GCRecord)")
        aLokalneMJPVView.Properties.AddRange({
            New ViewProperty("Oid", SortDirection.None, $"[{NameOf(XPObjectObneDor.Oid)}]", False, True),
            New ViewProperty("KatalogOid", SortDirection.None, $"[{"Katalog"}.{NameOf(XPObjectObneDor.Oid)}]", False, True)
    })

        For Each aRecord As ViewRecord In aLokalneMJPVView
            If aRecord("KatalogOid") Is Nothing OrElse Convert.IsDBNull(aRecord("KatalogOid")) Then
                Continue For
            End If

            Dim aKatalogOid As Guid = CType(aRecord("KatalogOid"), Guid)
            If pKatalogOids.Contains(aKatalogOid) Then
                ' Assigning through the indexer rather than Add means a repeated Oid overwrites
                ' its entry instead of throwing.
                aMjpvKatalogMap(CType(aRecord("Oid"), Guid)) = aKatalogOid
            End If
        Next

        For Each aLokalnyMJPV As tMjPV In AktualizaciaKarietV3NacitajLokalneObjekty(pLokalneUow, GetType(tMjPV), aMjpvKatalogMap.Keys)
            Dim aKatalogOid As Guid = aMjpvKatalogMap(aLokalnyMJPV.Oid)
            Dim aLokalneMJPV As List(Of tMjPV) = Nothing
            If Not pKontext.LokalneMJPV.TryGetValue(aKatalogOid, aLokalneMJPV) Then
                aLokalneMJPV = New List(Of tMjPV)
                pKontext.LokalneMJPV.Add(aKatalogOid, aLokalneMJPV)
            End If

            ' Several tMjPV records of the same catalog end up in one list.
            aLokalneMJPV.Add(aLokalnyMJPV)
            ' Also registered as a general local object, so reference lookups find it too.
            pKontext.PridajLokalnyObjekt(aLokalnyMJPV)
        Next
    End Sub

    ''' <summary>
    ''' Aktualizácia dát celého, konkrétne zadaného skladu z centrály
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' Používa sa pre centralizovanú databázu.
    ''' </remarks>
    Public Function AktualizaciaCelySkladUplna(pSkladCislo As String, pCezGUI As Boolean) As (Boolean, String)
        ' An empty warehouse number is rejected before any unit of work is created.
        If pSkladCislo.IsEmpty Then Return (False, "Nie je zadaný sklad")
        Dim aRemoteDbContext = VratNoveRemoteUow()
        Dim aLocalDbContext = VratNoveLokalneUow()

        If aRemoteDbContext Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť remote Uow")
        End If

        If aLocalDbContext Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť lokálne Uow")
        End If

        ' Both contexts get the flag before anything is read or written.
        aRemoteDbContext.AplikacnaLogikaVypnuta = True
        aLocalDbContext.AplikacnaLogikaVypnuta = True

        Dim aSprava As String = $"Začiatok úplnej aktualizácie skladu ""{pSkladCislo}"" z centrály."
        Call Log(aSprava)

        If pCezGUI Then
            RaiseEvent OnAktualizaciaStatus(ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSprava, String.Empty)
        End If

        ' The local warehouse is found by its number. The remote cards below are matched by the
        ' same number, not by Oid.
        Dim aLocalSklad As tSklad = aLocalDbContext.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", pSkladCislo))

        If aLocalSklad Is Nothing Then
            Dim aChyba As String = $"Nenašiel sa na lokály sklad ""{pSkladCislo}"""
            Call Log(aChyba)
            Return (False, aChyba)
        End If

        Dim aPocetNovychKatalogov As Integer = 0
        Dim aPocetAktualizovanychKatalogov As Integer = 0
        Dim aPocetNovychKariet As Integer = 0
        Dim aPocetAktualizovanychKariet As Integer = 0
        Dim aCasZaciatku As Date = Now

        Dim aPocetVsetkychKariet As Integer
        ' Projects card Oids only. The query is deferred, so Count below and ToList in the loop
        ' each run it against the remote database.
        Dim aRemoteKarty = From karta In aRemoteDbContext.Query(Of tKarta)()
                           Where karta.Sklad.Cislo = pSkladCislo
                           Select karta.Oid
        aPocetVsetkychKariet = aRemoteKarty.Count
        Call Log("Počet: " & aPocetVsetkychKariet)

        Dim aCounter As Integer

        If pCezGUI Then RaiseEvent OnAktualizaciaSkladZaciatok(aPocetVsetkychKariet)

        For Each aRemoteKartaOid As Guid In aRemoteKarty.ToList
            ' Nothing is passed for the batch and remote-card arguments, unlike in V2. The
            ' counters passed here are the ones reported in the summary.
            Call AktualizaciaKartaUplna(aLocalDbContext, aRemoteDbContext, aLocalSklad, aRemoteKartaOid, aPocetNovychKatalogov, aPocetAktualizovanychKatalogov, aPocetNovychKariet, aPocetAktualizovanychKariet, pCezGUI, Nothing, Nothing, Nothing)
            ' Committing after each card means a failure partway through leaves the cards
            ' processed so far saved.
            aLocalDbContext.CommitChanges()
            aCounter += 1
            ' The progress event fires for every card with a 1-based count.
            If pCezGUI Then RaiseEvent OnAktualizaciaSkladPriebeh(aCounter)
        Next

        If pCezGUI Then
            aSprava = $"Aktualizácia vedľajších merných jednotiek a obalov..."
            Call Log(aSprava)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSprava, String.Empty)
            ' The secondary-unit update runs only on the GUI path, so a call with pCezGUI False
            ' skips it.
            AktualizaciaMJPV()
        End If

        Dim aCasKonca As Date = Now
        Dim aSpravaKoniec As String = $"Aktualizácia skladu ""{pSkladCislo}"" je ukončená."
        Dim aSpravaKatalogy As String = $"Počet nových katalógov: {aPocetNovychKatalogov}, aktualizovaných: {aPocetAktualizovanychKatalogov}"
        Dim aSpravaKarty As String = $"Počet nových kariet: {aPocetNovychKariet}, aktualizovaných: {aPocetAktualizovanychKariet}"
        ' The duration is measured from the Now captured before the card query.
        Dim aSpravaCelkom As String = $"Počet celkom: {aPocetVsetkychKariet}, trvanie: {Retazce.RozdielCasuSlovom(aCasKonca - aCasZaciatku)}"
        Call Log(aSpravaKoniec)
        Call Log(aSpravaKatalogy)
        Call Log(aSpravaKarty)
        Call Log(aSpravaCelkom)

        If pCezGUI Then
            RaiseEvent OnAktualizaciaStatus(ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaKoniec, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaKatalogy, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaKarty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaCelkom, String.Empty)
            RaiseEvent OnAktualizaciaSkladKoniec
        End If

        ' Success is returned once all cards have been processed.
        Return (True, String.Empty)
    End Function


    ''' <summary>
    ''' Aktualizácia dát celého, konkrétne zadaného skladu z centrály
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' Používa sa pre centralizovanú databázu.
    ''' </remarks>
    Public Function AktualizaciaCelySkladUplnaV2(pSkladCislo As String, pCezGUI As Boolean) As (Boolean, String)
        ' Performs the same validation and setup as the first version.
        If pSkladCislo.IsEmpty Then Return (False, "Nie je zadaný sklad")
        Dim aRemoteDbContext = VratNoveRemoteUow()
        Dim aLocalDbContext = VratNoveLokalneUow()

        If aRemoteDbContext Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť remote Uow")
        End If

        If aLocalDbContext Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť lokálne Uow")
        End If

        aRemoteDbContext.AplikacnaLogikaVypnuta = True
        aLocalDbContext.AplikacnaLogikaVypnuta = True

        Dim aSprava As String = $"Začiatok úplnej aktualizácie skladu ""{pSkladCislo}"" z centrály."
        Call Log(aSprava)

        If pCezGUI Then
            RaiseEvent OnAktualizaciaStatus(ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSprava, String.Empty)
        End If

        Dim aLocalSklad As tSklad = aLocalDbContext.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", pSkladCislo))

        If aLocalSklad Is Nothing Then
            Dim aChyba As String = $"Nenašiel sa na lokály sklad ""{pSkladCislo}"""
            Call Log(aChyba)
            Return (False, aChyba)
        End If

        Dim aPocetNovychKatalogov As Integer = 0
        Dim aPocetAktualizovanychKatalogov As Integer = 0
        Dim aPocetNovychKariet As Integer = 0
        Dim aPocetAktualizovanychKariet As Integer = 0
        Dim aCasZaciatku As Date = Now
        Dim aPocetVsetkychKariet As Integer
        Dim aCounter As Integer
        ' Whole tKarta objects are loaded into one list, so each remote card can be passed to the
        ' helper together with its Oid.
        Dim aRemoteKarty As List(Of tKarta) = (From karta In aRemoteDbContext.Query(Of tKarta)()
                                               Where karta.Sklad.Cislo = pSkladCislo
                                               Select karta).ToList

        ' One batch is shared across all cards, and AktualizaciaKarietDavkaUloz writes it to the
        ' local context.
        Dim aDavka As New DavkaAktualizacieKariet
        aPocetVsetkychKariet = aRemoteKarty.Count
        Call Log("Počet: " & aPocetVsetkychKariet)

        If pCezGUI Then RaiseEvent OnAktualizaciaSkladZaciatok(aPocetVsetkychKariet)

        For Each aRemoteKarta As tKarta In aRemoteKarty
            Call AktualizaciaKartaUplna(aLocalDbContext, aRemoteDbContext, aLocalSklad, aRemoteKarta.Oid, aPocetNovychKatalogov, aPocetAktualizovanychKatalogov, aPocetNovychKariet, aPocetAktualizovanychKariet, pCezGUI, aDavka, aRemoteKarta, Nothing)
            ' The batch is saved once its card count reaches the constant, instead of committing
            ' per card.
            If aDavka.Karty.Count >= constPocetKarietVDavke Then
                Call AktualizaciaKarietDavkaUloz(aLocalDbContext, aDavka)
            End If

            aCounter += 1
            ' Progress is reported only at multiples of the batch size. Example: with a size of 50
            ' and 120 cards, events fire at 50 and 100 inside the loop, and at 120 after it.
            If pCezGUI AndAlso aCounter Mod constPocetKarietVDavke = 0 Then RaiseEvent OnAktualizaciaSkladPriebeh(aCounter)
        Next

        ' Saves whatever the last, partial batch still holds. It runs even when the batch is
        ' empty.
        Call AktualizaciaKarietDavkaUloz(aLocalDbContext, aDavka)
        ' With no cards, 0 Mod n is 0, so no final progress event is raised.
        If pCezGUI AndAlso aCounter Mod constPocetKarietVDavke <> 0 Then RaiseEvent OnAktualizaciaSkladPriebeh(aCounter)

        If pCezGUI Then
            aSprava = $"Aktualizácia vedľajších merných jednotiek a obalov..."
            Call Log(aSprava)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSprava, String.Empty)
            ' As in the first version, the secondary-unit update happens only when called through
            ' the GUI.
            AktualizaciaMJPV()
        End If

        Dim aCasKonca As Date = Now
        Dim aSpravaKoniec As String = $"Aktualizácia skladu ""{pSkladCislo}"" je ukončená."
        Dim aSpravaKatalogy As String = $"Počet nových katalógov: {aPocetNovychKatalogov}, aktualizovaných: {aPocetAktualizovanychKatalogov}"
        Dim aSpravaKarty As String = $"Počet nových kariet: {aPocetNovychKariet}, aktualizovaných: {aPocetAktualizovanychKariet}"
        Dim aSpravaCelkom As String = $"Počet celkom: {aPocetVsetkychKariet}, trvanie: {Retazce.RozdielCasuSlovom(aCasKonca - aCasZaciatku)}"
        Call Log(aSpravaKoniec)
        Call Log(aSpravaKatalogy)
        Call Log(aSpravaKarty)
        Call Log(aSpravaCelkom)

        If pCezGUI Then
            RaiseEvent OnAktualizaciaStatus(ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaKoniec, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaKatalogy, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaKarty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSpravaCelkom, String.Empty)
            RaiseEvent OnAktualizaciaSkladKoniec
        End If

        Return (True, String.Empty)
    End Function


#End Region

End Class ' RemoteDataEcoSun
