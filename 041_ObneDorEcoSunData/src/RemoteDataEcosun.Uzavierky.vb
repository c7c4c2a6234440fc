' Transfers one local daily closing record (tDennaUzavierka) to the central database and then
' adjusts card stock quantities. AktualizaciaUzavierka opens a local and a remote unit of work and
' loads the closing by Oid. It passes both units and a shared RemoteDataEcosunSyncUzavierky
' collector to AktualizaciaUzavierkaShop, commits local before remote, and only then runs
' AktualizaciaUzavierkaPostSync, which reads the StavyNaOpravu entries held by that collector. The
' shop step creates and fills a remote copy only when none exists yet, and attaches matching
' remote Oasis tParagon records to it. Progress goes out through OnAktualizaciaStatus events and
' Log calls.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class RemoteDataEcoSun : Implements IDisposable

    ''' <summary>
    ''' Any exception rolls back both units, is logged with its type name only and is rethrown to
    ''' the caller; both units are disposed on every path.
    ''' </summary>
    Public Function AktualizaciaUzavierka(pUzavierkaOid As Guid) As Boolean
        Dim remoteUow As UnitOfWorkEcoSun = Nothing
        Dim lokalneUow As UnitOfWorkEcoSun = Nothing
        Dim sync As New RemoteDataEcosunSyncUzavierky
        ' zaciatok times the whole run for the final log line, while zaciatokSynchronizacie, set
        ' later, times only the transfer shown in the status message.
        Dim zaciatok As DateTime = Now
        Dim zaciatokSynchronizacie As DateTime
        Dim oglobalu As DateTime
        Dim lokalnaUzavierka As tDennaUzavierka

        Log("Prenos dennej uzávierky do centrály - začiatok")
        Try
            remoteUow = VratNoveRemoteUow()
            lokalneUow = VratNoveLokalneUow()
            ' If either unit of work could not be created, the method returns False before
            ' anything is read or written.
            If remoteUow Is Nothing Or lokalneUow Is Nothing Then
                Log("Prenos dennej uzávierky do centrály - koniec: nepodarilo sa vytvoriť UOW")
                Return False
            End If
            ' Both units get AplikacnaLogikaVypnuta set before any object is loaded or created
            ' through them.
            remoteUow.AplikacnaLogikaVypnuta = True
            lokalneUow.AplikacnaLogikaVypnuta = True
            ' A missing local closing ends the run with False and nothing committed.
            lokalnaUzavierka = lokalneUow.FindObjectByOid(Of tDennaUzavierka)(pUzavierkaOid, False)
            If lokalnaUzavierka Is Nothing Then
                Log("Prenos dennej uzávierky do centrály - koniec: lokálna uzávierka sa nenašla")
                Return False
            End If

            'aktualizácia shoppingu
            zaciatokSynchronizacie = Now

            AktualizaciaUzavierkaShop(lokalneUow, remoteUow, lokalnaUzavierka, sync)

            ' The empty message is raised before the real one.
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Ukladanie dát v centrále", String.Empty)

            'uloženie dát
            lokalneUow.CommitChanges()
            ' Local changes are saved first. The post-sync step runs only after both commits have
            ' returned without an exception.
            remoteUow.CommitChanges()

            AktualizaciaUzavierkaPostSync(lokalneUow, remoteUow, sync)

            oglobalu = Now
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Aktualizácia centrály je ukončená.", String.Empty)
            ' The shown duration starts at zaciatokSynchronizacie, so the time spent creating the
            ' units and loading the closing is not counted here.
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, $"Trvanie: {Retazce.RozdielCasuSlovom(oglobalu - zaciatokSynchronizacie)}", String.Empty)

            RaiseEvent OnAktualizaciaOasisUzavierkaKoniec()
            Log($"Prenos dennej uzávierky do centrály - spracovanie dokončené, trvanie: {Retazce.RozdielCasuSlovom(Now - zaciatok)}")

            Return False
        Catch ex As Exception
            Log($"Prenos dennej uzávierky do centrály - koniec s chybou ({ex.GetType.Name}), trvanie: {Retazce.RozdielCasuSlovom(Now - zaciatok)}")
            If remoteUow IsNot Nothing Then remoteUow.RollbackTransaction()
            If lokalneUow IsNot Nothing Then lokalneUow.RollbackTransaction()
            Throw
        Finally
            ' Disposal happens in Finally, so it follows both a normal return and a rethrown
            ' exception.
            If remoteUow IsNot Nothing Then remoteUow.Dispose()
            If lokalneUow IsNot Nothing Then lokalneUow.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke selects the local mode: 2 turns local
    ''' recalculation off, 1 takes the fast path, and any other value, e.g. 0, adjusts Stav00 and
    ''' then recalculates the affected cards. Central recalculation runs unless
    ''' PoVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale is set.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaPostSync(pLokalneUow As UnitOfWorkEcoSun,
                                              pRemoteUow As UnitOfWorkEcoSun,
                                              pSync As RemoteDataEcosunSyncUzavierky)
        Dim KartyNaOpravuOid As List(Of Guid)
        Dim PrepocetStavovRychly As Boolean = (pLokalneUow.AplikaciaDataEcoSun.Nastavenia.PocitacShop.PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke <> 2)
        Dim PrepocetNaShope As Boolean = (pLokalneUow.AplikaciaDataEcoSun.Nastavenia.PocitacShop.PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke = 1)
        Dim PrepocetRemote As Boolean = Not pLokalneUow.AplikaciaDataEcoSun.Nastavenia.PocitacShop.PoVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale
        Dim KartyNaOpravu As List(Of tKarta)
        Dim KartyDict As Dictionary(Of Guid, tKarta)
        Dim KartyOid As List(Of Guid)

        If Not PrepocetStavovRychly Then
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Prepočet stavov je vypnutý  - stavy budú nesprávne do najbližšieho prepočtu/aktualizácie", String.Empty)
        End If

        'ak je všetko vypnuté, nemá zmysel ďalej pokračovať
        If Not PrepocetStavovRychly And Not PrepocetRemote Then
            ' With local and central recalculation both off, the cards are not even loaded.
            Return
        End If

        ' Entries are grouped by card Oid (Item1) and their quantities (Item2) are summed. For
        ' example, (A,2), (A,-1) and (B,5) become A:1 and B:5.
        Dim StavyNaOpravuSkupinove = (From p In pSync.StavyNaOpravu Group By oid = p.Item1 Into SumaMnozstva = Sum(p.Item2)).ToList

        KartyNaOpravuOid = StavyNaOpravuSkupinove.Select(Function(x) x.oid).ToList

        Dim q = New XPQuery(Of tKarta)(pLokalneUow)
        ' Cards come from the local unit of work. Grouped Oids with no local card are skipped by
        ' TryGetValue below.
        KartyNaOpravu = (From k In q Where KartyNaOpravuOid.Contains(k.Oid)).ToList
        KartyDict = KartyNaOpravu.ToDictionary(Function(k) k.Oid)
        ' This list holds the Oid of each card's Katalog, not of the card. Both recalculations
        ' below receive it.
        KartyOid = KartyNaOpravu.Select(Function(k) k.Katalog.Oid).ToList

        'prepočet na prevádzke
        If PrepocetStavovRychly Then
            If PrepocetNaShope Then
                RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Rýchly prepočet stavov kariet uzávierky na prevádzke", String.Empty)
                For Each s In StavyNaOpravuSkupinove
                    Dim k As tKarta = Nothing
                    If KartyDict.TryGetValue(s.oid, k) Then
                        ' Fast path: the same sum goes into all thirteen Stav fields. A sum of 3
                        ' raises Stav00 through Stav12 by 3 each, with no full recalculation.
                        k.Stav00 += s.SumaMnozstva
                        k.Stav01 += s.SumaMnozstva
                        k.Stav02 += s.SumaMnozstva
                        k.Stav03 += s.SumaMnozstva
                        k.Stav04 += s.SumaMnozstva
                        k.Stav05 += s.SumaMnozstva
                        k.Stav06 += s.SumaMnozstva
                        k.Stav07 += s.SumaMnozstva
                        k.Stav08 += s.SumaMnozstva
                        k.Stav09 += s.SumaMnozstva
                        k.Stav10 += s.SumaMnozstva
                        k.Stav11 += s.SumaMnozstva
                        k.Stav12 += s.SumaMnozstva
                    End If
                Next s
                ' The adjusted cards are saved at once, separately from the earlier commit in
                ' AktualizaciaUzavierka.
                pLokalneUow.CommitChanges()
            Else
                RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Prepočet stavov kariet uzávierky na prevádzke", String.Empty)
                'nastavenie prepočtu bol vypnutý, musím prepočítat všetky karty, lebo je nemožné vedieť koľko sa na každú kartu predalo
                For Each s In StavyNaOpravuSkupinove
                    Dim k As tKarta = Nothing
                    If KartyDict.TryGetValue(s.oid, k) Then
                        ' Only Stav00 is adjusted here; the other fields are left to
                        ' PrepocetStavovPriemCenyVsetky2 below.
                        k.Stav00 += s.SumaMnozstva
                    End If
                Next s
                pLokalneUow.CommitChanges()

                'prepočet kariet
                Dim prepocty As New PrepoctyOasis(LokalneAppData)

                ' IgnorujNastavniaZapornehoStavu is switched on only around this call and reset
                ' right after it.
                LokalneAppData.IgnorujNastavniaZapornehoStavu = True
                prepocty.PrepocetStavovPriemCenyVsetky2(False, KartyOid)
                LokalneAppData.IgnorujNastavniaZapornehoStavu = False

            End If
        End If

        'prepočet na centrále
        If PrepocetRemote Then
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Prepočet stavov kariet z uzávierky na centrále", String.Empty)
            'prepočet kariet
            Dim prepocty As New PrepoctyOasis(RemoteAppData)

            ' The central recalculation uses the catalog Oids taken from the local cards, against
            ' RemoteAppData instead of LokalneAppData.
            RemoteAppData.IgnorujNastavniaZapornehoStavu = True
            prepocty.PrepocetStavovPriemCenyVsetky2(False, KartyOid)
            RemoteAppData.IgnorujNastavniaZapornehoStavu = False

        End If
    End Sub

    ''' <summary>
    ''' A closing without a DKP is reported as Critical and skipped, and the remote side is left
    ''' untouched. If the remote copy already exists, only
    ''' AktualizaciaUzavierkaShopNorritecPlatidiel runs before returning. Otherwise a new remote
    ''' copy is built, filled and linked.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaShop(pLokalneUow As UnitOfWorkEcoSun, pRemoteUow As UnitOfWorkEcoSun, pLokalnaDU As tDennaUzavierka, pSync As RemoteDataEcosunSyncUzavierky)
        Dim remoteExistuje As Boolean
        Dim remoteDU As tDennaUzavierka

        If pLokalnaDU.DKP.IsEmpty Then
            Log("Prenos dennej uzávierky - preskočený: lokálna uzávierka nemá pridelené DKP")
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, "Lokálna uzávierka nemá pridelené DKP!", $"Oid: {pLokalnaDU.Oid.ToString}")
            Return
        End If

        remoteDU = pRemoteUow.FindObjectByOid(Of tDennaUzavierka)(pLokalnaDU.Oid, True)
        If remoteDU Is Nothing Then
            'v remote neexistuje, založím
            remoteExistuje = False
            remoteDU = New tDennaUzavierka(pRemoteUow)
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Založenie novej uzávierky v centrále", $"Oid: {pLokalnaDU.Oid.ToString}")
        Else
            'v remote existuje
            remoteExistuje = True
            AktualizaciaUzavierkaShopNorritecPlatidiel(pRemoteUow, pLokalnaDU, remoteDU)
            'ukončenie, uzávierka nemôže byť editovaná ani oprava po uzávierke neprechodí - dáta sú už rozpracované
            Log("Prenos dennej uzávierky - preskočený: uzávierka v centrále už existuje")
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Uzávierka v centrále už existuje", $"Oid: {pLokalnaDU.Oid.ToString}")
            Return
        End If
        ' Both period arguments are the remote ROT.Obdobie, set on the remote unit before any
        ' properties are copied.
        remoteDU.Uow.ParamObjekt = New ParametreObdobiaPreUow(RemoteAppData.ROT.Obdobie, RemoteAppData.ROT.Obdobie)

        remoteDU.ImportPropertyFrom(pLokalnaDU, True)
        ' The Oid is set after ImportPropertyFrom so that the remote copy keeps the local key. The
        ' FindObjectByOid lookup above relies on that key to recognise an already-transferred
        ' closing on a later run.
        remoteDU.Oid = pLokalnaDU.Oid

        ' Existing remote Oasis records are attached before AktualizaciaUzavierkaShopOasis runs
        ' with the same remote closing.
        AktualizaciaUzavierkaShopPriradenieRemoteOasis(pRemoteUow, remoteDU)
        AktualizaciaUzavierkaShopOasis(pLokalneUow, pRemoteUow, pLokalnaDU, remoteDU, pSync)

        AktualizaciaUzavierkaShopNorritecPlatidiel(pRemoteUow, pLokalnaDU, remoteDU)

        If remoteExistuje Then
            remoteDU.DokladUzavierky.DL = True
            Dim tmpuziv As String = remoteDU.AplikaciaDataEcoSun.AktualnyUzivatel.LoginMeno
            remoteDU.DokladUzavierky.LogVytvorilLogin = tmpuziv
            remoteDU.DokladUzavierky.LogZmenilLogin = tmpuziv
            remoteDU.LogVytvorilLogin = tmpuziv
            remoteDU.LogZmenilLogin = tmpuziv
        End If
    End Sub

    ''' <summary>
    ''' This selects remote tParagon records with the closing's DKP and CisloUzavierky, Povod Oasis
    ''' and DokladDennejUzavierkyExistuje false. ToList reads them all before the loop, so Paragony
    ''' is not changed while the query is still being read.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaShopPriradenieRemoteOasis(pRemoteUow As UnitOfWorkEcoSun, pRemoteDU As tDennaUzavierka)
        Dim parRemoteOasis As IList(Of tParagon)

        parRemoteOasis = (From par In New XPQuery(Of tParagon)(pRemoteUow) Where par.DKP = pRemoteDU.DKP AndAlso
                              par.CisloUzavierky = pRemoteDU.CisloUzavierky AndAlso par.Povod = tParagon.ePovod.Oasis AndAlso
                              Not par.DokladDennejUzavierkyExistuje).ToList
        For Each par In parRemoteOasis
            pRemoteDU.Paragony.Add(par)
        Next par
    End Sub

End Class
