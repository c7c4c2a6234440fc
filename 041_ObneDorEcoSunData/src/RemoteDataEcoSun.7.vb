' Copies a shop's daily closing document from the local unit of work into the central one. It also
' copies the document's items and its saldo record, and, under the PU license when the local AZ
' flag is off, the linked cash documents. Remote records are given the local Oids, so a later run
' finds the same remote record, undeletes it if needed and overwrites it instead of creating a
' duplicate. Net stock quantities of items with a stock card are queued in the passed sync object,
' and progress goes out through the class events. Two helpers check saldo references and posted
' saldo entries and throw ChangeForbidden.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class RemoteDataEcoSun
    Implements IDisposable

#Region "OASIS 2024 Saldo platidla helpery"

    ''' <summary>
    ''' Works in a fixed order: document header, accounting references, items, Prepocet, saldo with
    ''' cash documents, then the DL/FA flags. Any thrown exception stops the transfer partway, and
    ''' the method itself commits neither unit of work. A local closing without a document only
    ''' writes a log line.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaShopOasis(ByVal pLokalneUow As UnitOfWorkEcoSun, ByVal pRemoteUow As UnitOfWorkEcoSun, ByVal pLokalnaDU As tDennaUzavierka, ByVal pRemoteDU As tDennaUzavierka, ByVal pSync As RemoteDataEcosunSyncUzavierky)
        If pLokalnaDU.DokladUzavierky Is Nothing Then
            Log("Prenos dokladu uzávierky - preskočený: uzávierka nemá OASIS doklad")
            Exit Sub
        End If
        If pRemoteDU.DokladUzavierky Is Nothing Then
            pRemoteDU.DokladUzavierky = New tDokladVE(pRemoteUow)
        Else
            ' A remote document that was deleted earlier is revived and reset with DLFAPredNuluj
            ' before the import overwrites its properties.
            If pRemoteDU.DokladUzavierky.IsDeleted Then
                pRemoteDU.DokladUzavierky.UnDelete()
                pRemoteDU.DokladUzavierky.DLFAPredNuluj()
            End If
        End If
        pRemoteDU.DokladUzavierky.ImportPropertyFrom(pLokalnaDU.DokladUzavierky, True)
        ' The Oid is forced to the local value after the import so that both sides keep sharing
        ' one identity.
        pRemoteDU.DokladUzavierky.Oid = pLokalnaDU.DokladUzavierky.Oid
        pRemoteDU.DokladUzavierky.ManualneCislo = True
        ' Both the document number and the invoice number come from the closing number, with their
        ' manual flags switched on.
        pRemoteDU.DokladUzavierky.Cislo = pLokalnaDU.CisloUzavierky
        pRemoteDU.DokladUzavierky.ManualneCisloFa = True
        pRemoteDU.DokladUzavierky.CisloFa = pLokalnaDU.CisloUzavierky
        ' The organization is looked up by DKP in the central data only when the remote document
        ' has none yet, and the billing address is taken from that organization.
        If pRemoteDU.DokladUzavierky.Organizacia Is Nothing Then
            pRemoteDU.DokladUzavierky.Organizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaDKP(pRemoteUow, pLokalnaDU.DKP)
            pRemoteDU.DokladUzavierky.FakturacnaAdresa = pRemoteDU.DokladUzavierky.Organizacia.FakturacnaAdresa
        End If

        ' Under the PU license the remote document must get an account and an accounting document
        ' kind. The JU license stops the transfer, and with neither license these references are
        ' left untouched.
        If pRemoteUow.AplikaciaDataEcoSun.Licencie.AppPU Then
            Dim lokalnyUcetA As tUcetAnalytika = Nothing
            Dim lokalnyDokl As tDruhUctDokladu = Nothing
            ' With the local AZ flag on, the special account and document kind of the document
            ' type are used instead of the document's own values.
            If pLokalneUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ Then
                lokalnyUcetA = NajdiRemoteZaznam(Of tUcetAnalytika)(pRemoteDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Typ.SpecialnyUcet)
                lokalnyDokl = NajdiRemoteZaznam(Of tDruhUctDokladu)(pRemoteDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Typ.DruhUctDokladuSpecial)
            Else
                lokalnyUcetA = NajdiRemoteZaznam(Of tUcetAnalytika)(pRemoteDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Ucet)
                lokalnyDokl = NajdiRemoteZaznam(Of tDruhUctDokladu)(pRemoteDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.DruhUctDokladu)
            End If
            pRemoteDU.DokladUzavierky.Ucet = NajdiRemoteZaznam(Of tUcetAnalytika)(pRemoteDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Uow, lokalnyUcetA)
            pRemoteDU.DokladUzavierky.DruhUctDokladu = NajdiRemoteZaznam(Of tDruhUctDokladu)(pRemoteDU.DokladUzavierky.Uow, pLokalnaDU.DokladUzavierky.Uow, lokalnyDokl)

            ' The combined check comes first, so a document lacking both values gets the message
            ' about the cash register setting instead of the per-field messages.
            If lokalnyUcetA Is Nothing AndAlso lokalnyDokl Is Nothing Then Throw New Exception("Lokálna 204ka nemá vyplnený účet ani druh účt. dokladu - zrejme nie je v SHOPe nastavená pokladňa")
            If pRemoteDU.DokladUzavierky.Ucet Is Nothing Then Throw New Exception($"Na centrále sa nenašiel účet {lokalnyUcetA?.Ucet} - {lokalnyUcetA?.Oid} ")
            If pRemoteDU.DokladUzavierky.DruhUctDokladu Is Nothing Then Throw New Exception($"Na centrále sa nenašiel druh účt. dokladu {lokalnyDokl?.Nazov} - {lokalnyDokl?.Oid} ")
        ElseIf pRemoteUow.AplikaciaDataEcoSun.Licencie.AppJU Then
            Throw New Exception("Offline prevádzky - JU vetva 1")
        End If
        ' With zero items the loop and its events are skipped, but Prepocet and the saldo transfer
        ' still run.
        Dim pocetSkutPoloziek As Integer = pLokalnaDU.DokladUzavierky.Polozky.Count
        If pocetSkutPoloziek > 0 Then
            Dim pocetSpracovanychPolozky As Integer = 0
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaOasisUzavierkaZaciatok(pocetSkutPoloziek)

            ' Remote items are loaded in one query, keyed by Oid, instead of one lookup per item;
            ' the stock cards below are loaded the same way from their distinct Oids.
            Dim uzOidList As List(Of Guid) = pLokalnaDU.DokladUzavierky.Polozky.Cast(Of tPolFS).Select(Function(x) x.Oid).ToList()
            Dim existujuceDokladoveUzavierkyPol As Dictionary(Of Guid, tPolFS) = pRemoteUow.Query(Of tPolFS).Where(Function(p) uzOidList.Contains(p.Oid)).ToList().ToDictionary(Function(p) p.Oid)
            'dalsie data na neskorsie updaty
            'skladove karty na hladanie
            Dim skladoveKartyOidList As List(Of Guid) = pLokalnaDU.DokladUzavierky.Polozky.Cast(Of tPolFS).Where(Function(x) x.SkladKarta IsNot Nothing).[Select](Function(x) x.SkladKarta.Oid).Distinct().ToList()
            Dim skladoveKarty As Dictionary(Of Guid, tKarta) = pRemoteUow.Query(Of tKarta).Where(Function(k) skladoveKartyOidList.Contains(k.Oid)).ToList().ToDictionary(Function(k) k.Oid)

            For Each polLokal As tPolFS In pLokalnaDU.DokladUzavierky.Polozky
                Dim polRemote As tPolFS = Nothing
                ' TryGetValue leaves polRemote as Nothing when the central data has no item with
                ' this Oid, which leads to a new item.
                existujuceDokladoveUzavierkyPol.TryGetValue(polLokal.Oid, polRemote)

                If polRemote Is Nothing Then
                    polRemote = New tPolFS(pRemoteUow)
                Else
                    'ak pre zaznam bola vykonana LLU tak tu oziviam
                    If polRemote.IsDeleted Then polRemote.UnDelete()
                End If
                pRemoteDU.DokladUzavierky.Polozky.Add(polRemote)
                polRemote.ImportPropertyFrom(polLokal, True)
                polRemote.Oid = polLokal.Oid
                pRemoteDU.DokladUzavierky.Polozky.Add(polRemote)

                ' A stock card found neither on the imported item nor among the preloaded cards
                ' stops the whole transfer after a Critical status event.
                If polLokal.SkladKarta IsNot Nothing Then
                    If polRemote.SkladKarta Is Nothing Then
                        Dim karEx As tKarta = Nothing
                        If skladoveKarty.TryGetValue(polLokal.SkladKarta.Oid, karEx) Then
                            polRemote.SkladKarta = karEx
                        End If
                    End If
                    If polRemote.SkladKarta Is Nothing Then
                        RaiseEvent OnAktualizaciaStatus(ErrorType.Critical, $"Nie je možné nájsť kartu: ""{polLokal.SkladKarta.KatalogCisloNazov}""", $"Oid: {polLokal.SkladKarta.Oid.ToString()}")
                        Throw New Exception($"Na centrále nie je možné nájsť kartu: ""{polLokal.SkladKarta.KatalogCisloNazov}"", Oid: {polLokal.SkladKarta.Oid}")
                    Else
                        ' Net quantity is Prijem_mj minus Vydaj_mj; for example, Vydaj_mj 3 and
                        ' Prijem_mj 0 give -3. Local and remote values are compared after the
                        ' import, and any difference aborts the transfer.
                        If polLokal.Vydaj_mj * -1 + polLokal.Prijem_mj <> polRemote.Vydaj_mj * -1 + polRemote.Prijem_mj Then
                            Throw New Exception($"Množstvo na položke {polLokal.Oid.ToString()} s {polLokal.SkladKarta.KatalogCisloNazov} je rozdielne na prevádzke vs centrále - {polLokal.Vydaj_mj * -1 + polLokal.Prijem_mj} vs {polRemote.Vydaj_mj * -1 + polRemote.Prijem_mj}")
                        End If
                        ' Queues the card Oid with its net quantity, for example (card, -3), for
                        ' the later stock correction handled through pSync.
                        pSync.StavyNaOpravu.Add((polLokal.SkladKarta.Oid, polLokal.Vydaj_mj * -1 + polLokal.Prijem_mj))
                    End If
                End If
                ' A status event fires for every item, but the progress event fires only at each
                ' multiple of 25. With 60 items it fires at 25 and 50, and the last 10 are not
                ' reported.
                RaiseEvent OnAktualizaciaStatus(ErrorType.Warning, $"Položka dokladu: ""{polLokal.Nazov}""", $"Oid: {pLokalnaDU.Oid.ToString()}")
                pocetSpracovanychPolozky += 1
                'Interval na progresbar
                If pocetSpracovanychPolozky Mod 25 = 0 Then
                    RaiseEvent OnAktualizaciaOasisUzavierkaPriebeh(pocetSpracovanychPolozky)
                End If
            Next
        End If

        ' Recalculation runs after all items are attached, so the totals include the items copied
        ' above.
        pRemoteDU.DokladUzavierky.Prepocet()

        'NORRITEC 

        If pLokalnaDU.DokladUzavierky.Saldo IsNot Nothing Then
            ' This block runs only when the local document has a saldo; otherwise an existing
            ' remote saldo is not changed.
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Warning, "Saldo dokladu", String.Empty)
            If pRemoteDU.DokladUzavierky.Saldo Is Nothing Then
                pRemoteDU.DokladUzavierky.Saldo = New tSaldo(pRemoteUow)
            Else
                If pRemoteDU.DokladUzavierky.Saldo.IsDeleted Then pRemoteDU.DokladUzavierky.Saldo.UnDelete()
            End If
            pRemoteDU.DokladUzavierky.Saldo.ImportPropertyFrom(pLokalnaDU.DokladUzavierky.Saldo, True)
            pRemoteDU.DokladUzavierky.Saldo.Oid = pLokalnaDU.DokladUzavierky.Saldo.Oid
            ' The organization is taken from the remote document rather than from the import, so
            ' the saldo points to the central organization object.
            pRemoteDU.DokladUzavierky.Saldo.Organizacia = pRemoteDU.DokladUzavierky.Organizacia

            For Each spolLok As tSaldoPol In pLokalnaDU.DokladUzavierky.Saldo.Polozky
                ' Saldo entries are looked up one by one by Oid; an entry found in deleted state
                ' is undeleted before the import.
                Dim spolRemote As tSaldoPol = pRemoteUow.FindObjectByOid(Of tSaldoPol)(spolLok.Oid, True)
                If spolRemote Is Nothing Then
                    spolRemote = New tSaldoPol(pRemoteUow)
                Else
                    'ak pre zaznam bola vykonana LLU tak tu oziviam
                    If spolRemote.IsDeleted Then spolRemote.UnDelete()
                End If
                pRemoteDU.DokladUzavierky.Saldo.Polozky.Add(spolRemote)
                spolRemote.ImportPropertyFrom(spolLok, True)
                spolRemote.Oid = spolLok.Oid
                pRemoteDU.DokladUzavierky.Saldo.Polozky.Add(spolRemote)
                If pRemoteUow.AplikaciaDataEcoSun.Licencie.AppPU Then
                    Dim spolecneUctovanie As Boolean = Not pLokalneUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ
                    ' A cash document is copied only when the entry links a cash item and the AZ
                    ' flag is off. If the linked item is missing locally, the entry is skipped
                    ' without an error.
                    If Not spolLok.OidPokladnicnyDokladPol.Equals(Guid.Empty) AndAlso spolecneUctovanie Then
                        Dim pokladnicnyPol As tPokladnicnyDokladPol = pLokalneUow.FindObjectByOid(Of tPokladnicnyDokladPol)(spolLok.OidPokladnicnyDokladPol, True)
                        If pokladnicnyPol IsNot Nothing Then
                            RaiseEvent OnAktualizaciaStatus(ErrorType.Warning, "Pokladničný doklad", String.Empty)
                            Dim pokladnicnyDokl As tPokladnicnyDoklad = pokladnicnyPol.PokladnaDoklad
                            Dim pokladnicnyDoklRemote As tPokladnicnyDoklad = pRemoteUow.FindObjectByOid(Of tPokladnicnyDoklad)(pokladnicnyDokl.Oid, True)
                            If pokladnicnyDoklRemote Is Nothing Then
                                pokladnicnyDoklRemote = New tPokladnicnyDoklad(pRemoteUow)
                            Else
                                'ak pre zaznam bola vykonana LLU tak tu oziviam
                                If pokladnicnyDoklRemote.IsDeleted Then pokladnicnyDoklRemote.UnDelete()
                            End If
                            pokladnicnyDoklRemote.ImportPropertyFrom(pokladnicnyDokl, True)
                            pokladnicnyDoklRemote.Oid = pokladnicnyDokl.Oid
                            ' The cash register is resolved by Oid in the central data; if it is
                            ' missing there, the transfer stops.
                            pokladnicnyDoklRemote.Pokladna = pRemoteUow.FindObjectByOid(Of tPokladna)(pokladnicnyDokl.Pokladna.Oid, True)
                            If pokladnicnyDoklRemote.Pokladna Is Nothing Then Throw New Exception($"Na centrále sa nenašla pokladňa {pokladnicnyDokl.Pokladna.Cislo} - {pokladnicnyDokl.Pokladna.Oid}")
                            Dim pokladnicnyPolRemote As tPokladnicnyDokladPol = pRemoteUow.FindObjectByOid(Of tPokladnicnyDokladPol)(pokladnicnyPol.Oid, True)
                            If pokladnicnyPolRemote Is Nothing Then
                                pokladnicnyPolRemote = New tPokladnicnyDokladPol(pRemoteUow)
                            Else
                                'ak pre zaznam bola vykonana LLU tak tu oziviam
                                If pokladnicnyPolRemote.IsDeleted Then pokladnicnyPolRemote.UnDelete()
                            End If
                            ' The remote cash item is not imported as a whole. Only these fields
                            ' are set, linking it to the remote cash document, the remote saldo
                            ' and the remote saldo entry, with VS taken from the remote saldo.
                            pokladnicnyPolRemote.PokladnaDoklad = pokladnicnyDoklRemote
                            pokladnicnyPolRemote.Oid = pokladnicnyPol.Oid
                            pokladnicnyPolRemote.Prijem = pokladnicnyPol.Prijem
                            pokladnicnyPolRemote.Saldo = pRemoteDU.DokladUzavierky.Saldo
                            pokladnicnyPolRemote.VS = pRemoteDU.DokladUzavierky.Saldo.VarSymbol
                            pokladnicnyPolRemote.Uhrada = spolRemote
                        End If
                    End If
                ElseIf pRemoteUow.AplikaciaDataEcoSun.Licencie.AppJU Then
                    ' Under the JU license the first saldo entry stops the transfer.
                    Throw New Exception("Offline prevádzky - JU vetva 2")
                End If
            Next
        End If
        ' The flags are set even when there is no saldo or no items. Locally DL is cleared and FA
        ' set; remotely both are set.
        pLokalnaDU.DokladUzavierky.DL = False
        pLokalnaDU.DokladUzavierky.FA = True
        pRemoteDU.DokladUzavierky.FA = True
        pRemoteDU.DokladUzavierky.DL = True
    End Sub

    ''' <summary>
    ''' Vráti referenciu saldoveho zaznamu platidla v ciel. UOW.
    ''' </summary>
    Private Function VratReferenciuNorritecPlatidla(Of T As {XPObjectObneDor})(CieloveUow As UnitOfWorkEcoSun, Zdroj As T) As T
        ' A missing source reference returns Nothing instead of an error.
        If Zdroj Is Nothing Then Return Nothing

        ' A deleted target record counts as missing, and the ChangeForbidden exception carries the
        ' source object.
        Dim cielovyZaznam As T = CieloveUow.FindObjectByOid(Of T)(Zdroj.Oid, True)
        If cielovyZaznam Is Nothing OrElse cielovyZaznam.IsDeleted Then
            Throw New ChangeForbidden(Zdroj, $"V centrále chýba aktívny záznam {GetType(T).Name} potrebný pre saldo platidla.")
        End If
        Return cielovyZaznam
    End Function

    ''' <summary>
    ''' Postaví logický kľúč predpisu pre kontrolu zmeny referencií.
    ''' </summary>
    Private Function KlucPredpisuPlatidla(Predpis As tSaldoPol) As String
        ' Builds "account Oid|currency Oid", writing a missing reference as Guid.Empty, so two
        ' entries that both lack an account still produce equal keys.
        Return $"{If(Predpis.Ucet Is Nothing, Guid.Empty, Predpis.Ucet.Oid)}|{If(Predpis.Mena Is Nothing, Guid.Empty, Predpis.Mena.Oid)}"
    End Function

    ''' <summary>
    ''' Prenos saldo platidla môže smerom na centrálu meniť iba mimoúčtovnú časť.
    ''' </summary>
    Private Sub OverZmenuPredpisuPlatidla(RemotePredpis As tSaldoPol, LokalnyPredpis As tSaldoPol)
        ' Only posted remote entries (ZauctUhr) are checked; an unposted one returns at once and
        ' may change freely.
        If Not RemotePredpis.ZauctUhr Then Return

        ' A missing local entry makes this False and leads to the exception. AndAlso stops
        ' evaluation early, so the HS comparison below never reads a null entry.
        Dim okNezmeneny As Boolean = LokalnyPredpis IsNot Nothing AndAlso
                                     RemotePredpis.Predpis = LokalnyPredpis.Predpis AndAlso
                                     RemotePredpis.CmPredpis = LokalnyPredpis.CmPredpis AndAlso
                                     RemotePredpis.Datum = LokalnyPredpis.Datum AndAlso
                                     RemotePredpis.CisloDokladu = LokalnyPredpis.CisloDokladu AndAlso
                                     RemotePredpis.Kurz = LokalnyPredpis.Kurz AndAlso
                                     RemotePredpis.CudziaMena = LokalnyPredpis.CudziaMena AndAlso
                                     RemotePredpis.RokZdroja = LokalnyPredpis.RokZdroja AndAlso
                                     KlucPredpisuPlatidla(RemotePredpis) = KlucPredpisuPlatidla(LokalnyPredpis)

        If okNezmeneny Then
            ' The HS reference is compared by Oid, with a missing reference treated as Guid.Empty
            ' on both sides.
            Dim remoteHs = If(RemotePredpis.HS Is Nothing, Guid.Empty, RemotePredpis.HS.Oid)
            Dim localHs = If(LokalnyPredpis.HS Is Nothing, Guid.Empty, LokalnyPredpis.HS.Oid)
            If remoteHs = localHs Then Return
        End If

        ' Reached when any compared field or the HS reference differs on a posted entry.
        Throw New ChangeForbidden(RemotePredpis, "Predpis platidla je na centrále zaúčtovaný. Pred jeho zmenou zrušte účtovanie.")
    End Sub

#End Region

End Class
