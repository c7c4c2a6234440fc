' Copies reference data from the remote central database into the local one: the own-organization
' settings, VAT rates, units, material groups, cost centres, analytic accounts and MJPV records.
' Each routine opens a fresh local and remote unit of work, walks the remote objects and finds the
' local object with the same Oid, deleted ones included. It then undeletes it or creates it,
' copies the properties across, keeps the central Oid, and commits. MJPV works differently: it
' compares projected columns of both sides first, then transfers only the differing Oids in
' batches. Referenced objects are resolved to local objects through KontextAktualizacieKarietV3.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>Vzdialená databáza resp. centrála EcoSun</summary>
Partial Public Class RemoteDataEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Rebuilds the local own-organization settings from the central global settings, pulling every
    ''' referenced record (NACE code, statutory persons, accounts, addresses, premises, contact
    ''' numbers, persons) through NajdiAleboVytvorLokalnyZaznam. All writes go through
    ''' uowNastavenia, not through lokalneUow.
    ''' </summary>
    Public Sub AktualizaciaVlastnaOrganizacia()
        Log("Číselník Vlastná organizácia - začiatok aktualizácie z centrály")

        Dim lokalneUow = VratNoveLokalneUow()
        Dim uowNastavenia As UnitOfWorkEcoSun
        Dim remoteUow = VratNoveRemoteUow()

        Dim centralneNastavenia As tNastaveniaEcoSunGlobal = remoteUow.AplikaciaDataEcoSun.Nastavenia.Global
        Dim centralnaOrganizacia As tOrganizacia = centralneNastavenia.VlastnaOrganizacia

        With lokalneUow.AplikaciaDataEcoSun.Nastavenia.Global
            Dim lokalnaOrganizacia As tOrganizacia = .VlastnaOrganizacia
            ' The settings object may live in a unit of work other than lokalneUow, so records are
            ' created in its own unit of work. This keeps the settings and the records it
            ' references in one session.
            uowNastavenia = DirectCast(.Uow, UnitOfWorkEcoSun)
            .VlastnaOrganizacia = NajdiAleboVytvorLokalnyZaznam(Of tOrganizacia)(uowNastavenia, remoteUow,
                                centralneNastavenia.VlastnaOrganizacia)
            ' Re-read after the assignment: the value taken on the earlier line is the
            ' organization before the update, while the collection adds below must target the
            ' newly resolved one.
            lokalnaOrganizacia = .VlastnaOrganizacia
            .Parametre.TypOrganizacie = centralneNastavenia.Parametre.TypOrganizacie
            .NeplatcaDPH = centralneNastavenia.NeplatcaDPH
            .SkNaceFirmy = NajdiAleboVytvorLokalnyZaznam(Of tSkNace)(uowNastavenia, remoteUow,
                            centralneNastavenia.SkNaceFirmy)
            .VOStatutar1 = NajdiAleboVytvorLokalnyZaznam(Of tOsoba)(uowNastavenia, remoteUow,
                            centralneNastavenia.VOStatutar1)
            .VOStatutar1Od = centralneNastavenia.VOStatutar1Od
            .VOStatutar1Do = centralneNastavenia.VOStatutar1Do
            .VOStatutar2 = NajdiAleboVytvorLokalnyZaznam(Of tOsoba)(uowNastavenia, remoteUow,
                            centralneNastavenia.VOStatutar2)
            .VOStatutar2Od = centralneNastavenia.VOStatutar2Od
            .VOStatutar2Do = centralneNastavenia.VOStatutar2Do
            .VOOpravnenaOsoba = NajdiAleboVytvorLokalnyZaznam(Of tOsoba)(uowNastavenia, remoteUow,
                            centralneNastavenia.VOOpravnenaOsoba)
            .ObchodnyRegister = centralneNastavenia.ObchodnyRegister
            .ObchodnyRegisterENG = centralneNastavenia.ObchodnyRegisterENG
            .ObchodnyRegisterDE = centralneNastavenia.ObchodnyRegisterDE
            .LogoFirmy = centralneNastavenia.LogoFirmy
            .PeciatkaFirmy = centralneNastavenia.PeciatkaFirmy

            Dim lokalnyUcet As tBankovyUcet
            ' Each central account is resolved to a local record and linked to the organization.
            ' The commit persists these links before the single HlavnyUcet reference is set from
            ' the same set of records.
            For Each centralnyBankovyUcet As tBankovyUcet In centralnaOrganizacia.BankoveUcty
                lokalnyUcet = NajdiAleboVytvorLokalnyZaznam(Of tBankovyUcet)(uowNastavenia, remoteUow, centralnyBankovyUcet)
                lokalnaOrganizacia.BankoveUcty.Add(lokalnyUcet)
            Next
            uowNastavenia.CommitChanges()
            lokalnaOrganizacia.HlavnyUcet = NajdiAleboVytvorLokalnyZaznam(Of tBankovyUcet)(uowNastavenia, remoteUow,
                                        centralnaOrganizacia.HlavnyUcet)

            Dim lokalnaAdresa As tAdresa
            ' Same pattern for addresses: link the collection, commit, then set the billing and
            ' postal address references.
            For Each centralnaAdresa As tAdresa In centralnaOrganizacia.Adresy
                lokalnaAdresa = NajdiAleboVytvorLokalnyZaznam(Of tAdresa)(uowNastavenia, remoteUow, centralnaAdresa)
                lokalnaOrganizacia.Adresy.Add(lokalnaAdresa)
            Next
            uowNastavenia.CommitChanges()
            lokalnaOrganizacia.FakturacnaAdresa = NajdiAleboVytvorLokalnyZaznam(Of tAdresa)(uowNastavenia, remoteUow,
                                centralnaOrganizacia.FakturacnaAdresa)
            lokalnaOrganizacia.PostovaAdresa = NajdiAleboVytvorLokalnyZaznam(Of tAdresa)(uowNastavenia, remoteUow,
                                centralnaOrganizacia.PostovaAdresa)


            Dim lokalnaPrevadzka As tPrevadzka
            For Each centralnaPrevadzka As tPrevadzka In centralnaOrganizacia.Prevadzky
                lokalnaPrevadzka = NajdiAleboVytvorLokalnyZaznam(Of tPrevadzka)(uowNastavenia, remoteUow, centralnaPrevadzka)
                lokalnaOrganizacia.Prevadzky.Add(lokalnaPrevadzka)
            Next

            'Ak nenastavime oboje AllowDelete/AllowCreate na VLASTNEJ ORGANIZACII na hodnotu TRUE, tak Save() skonci chybou pri ULOZENI
            'TEL/MOB spojeni
            Dim noveKomunikacneCisloLokalne As tKomunikacneCislo
            ' First pass over KomunikacnyZoznamAll only makes sure a local counterpart exists for
            ' each number; nothing is added to a collection here. The commit saves them before the
            ' second pass links just the KomunikacnyZoznam entries to the organization.
            For Each noveKomunikacneCislo As tKomunikacneCislo In centralnaOrganizacia.KomunikacnyZoznamAll
                noveKomunikacneCisloLokalne = NajdiAleboVytvorLokalnyZaznam(Of tKomunikacneCislo)(uowNastavenia, remoteUow, noveKomunikacneCislo)
            Next
            uowNastavenia.CommitChanges()
            Dim tempKomunikacneCisloLokalne As tKomunikacneCislo
            For Each noveKomunikacneCislo As tKomunikacneCislo In centralnaOrganizacia.KomunikacnyZoznam
                tempKomunikacneCisloLokalne = NajdiAleboVytvorLokalnyZaznam(Of tKomunikacneCislo)(uowNastavenia, remoteUow, noveKomunikacneCislo)
                lokalnaOrganizacia.KomunikacnyZoznam.Add(tempKomunikacneCisloLokalne)
            Next

            'AllowDelete = True, hodilo na SAVE INVALID OPERATION EXCEPTION
            uowNastavenia.CommitChanges()
            ' Mobile, phone and mail are resolved only after the numbers were committed, so they
            ' point at records already saved in uowNastavenia.
            lokalnaOrganizacia.Mobil = NajdiAleboVytvorLokalnyZaznam(Of tKomunikacneCislo)(uowNastavenia, remoteUow,
                                        centralnaOrganizacia.Mobil)
            lokalnaOrganizacia.Telefon = NajdiAleboVytvorLokalnyZaznam(Of tKomunikacneCislo)(uowNastavenia, remoteUow,
                                        centralnaOrganizacia.Telefon)
            lokalnaOrganizacia.Mail = NajdiAleboVytvorLokalnyZaznam(Of tKomunikacneCislo)(uowNastavenia, remoteUow,
                                        centralnaOrganizacia.Mail)

            ' Persons follow the same link-commit-then-reference order, ending with HlavnaOsoba.
            For Each centralnaOsoba As tOsoba In centralnaOrganizacia.Osoby
                Dim lokalnaOsoba As tOsoba
                lokalnaOsoba = NajdiAleboVytvorLokalnyZaznam(Of tOsoba)(uowNastavenia, remoteUow, centralnaOsoba)
                lokalnaOrganizacia.Osoby.Add(lokalnaOsoba)
            Next
            uowNastavenia.CommitChanges()
            lokalnaOrganizacia.HlavnaOsoba = NajdiAleboVytvorLokalnyZaznam(Of tOsoba)(uowNastavenia, remoteUow,
                            centralnaOrganizacia.HlavnaOsoba)
        End With

        ' Final commit saves HlavnaOsoba and the scalar settings copied at the start, such as
        ' NeplatcaDPH and the register texts.
        uowNastavenia.CommitChanges()

        Log("Číselník Vlastná organizácia - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Full copy of the VAT-rate list. Every central row is upserted locally by Oid. Local rows
    ''' that no longer exist centrally are left as they are, and one commit at the end saves the
    ''' whole list.
    ''' </summary>
    Public Sub AktualizaciaDPH()
        Log("Číselník DPH - začiatok aktualizácie z centrály")

        Dim lokalneUow = VratNoveLokalneUow()
        Dim remoteUow = VratNoveRemoteUow()

        Dim modelCollection As New XPCollection(Of tDphSadzba)(remoteUow)
        Dim model As tDphSadzba
        For Each centralnaDph In modelCollection
            ' The True flag lets soft-deleted rows be returned, which is why the branch below
            ' checks IsDeleted. Example: a central rate with Oid X that was deleted locally is
            ' undeleted and overwritten rather than duplicated.
            model = lokalneUow.FindObjectByOid(Of tDphSadzba)(centralnaDph.Oid, True)
            If model Is Nothing Then
                model = New tDphSadzba(lokalneUow)
            Else
                If model.IsDeleted Then
                    model.UnDelete()
                End If
            End If
            model.ImportPropertyFrom(centralnaDph, True)
            ' The Oid is assigned after ImportPropertyFrom so the import cannot overwrite it, and
            ' a newly created object takes the central key.
            model.Oid = centralnaDph.Oid
        Next

        With lokalneUow
            .CommitChanges()
        End With

        Log("Číselník DPH - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Same upsert-by-Oid copy as the VAT list, applied to units of measure.
    ''' </summary>
    Public Sub AktualizaciaMJ()
        Log("Číselník Merné jednotky - začiatok aktualizácie z centrály")

        Dim lokalneUow = VratNoveLokalneUow()
        Dim remoteUow = VratNoveRemoteUow()

        Dim modelCollection As New XPCollection(Of tMJ)(remoteUow)
        Dim model As tMJ
        For Each centralnaMj In modelCollection
            model = lokalneUow.FindObjectByOid(Of tMJ)(centralnaMj.Oid, True)
            If model Is Nothing Then
                model = New tMJ(lokalneUow)
            Else
                If model.IsDeleted Then
                    model.UnDelete()
                End If
            End If
            model.ImportPropertyFrom(centralnaMj, True)
            model.Oid = centralnaMj.Oid
        Next

        With lokalneUow
            .CommitChanges()
        End With

        Log("Číselník Merné jednotky - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Differential MJPV transfer. Both units of work are disposed by the Using blocks, and the
    ''' local one is committed only when at least one record was queued.
    ''' </summary>
    Public Sub AktualizaciaMJPV()

        Log("MJPV - začiatok aktualizácie z centrály")

        Dim casZaciatku As Date = Now

        Using lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
            Using remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

                Dim pocetZmeny As Integer = AktualizaciaMJPVPrenesZmeny(lokalneUow, remoteUow)

                If pocetZmeny > 0 Then
                    lokalneUow.CommitChanges()
                End If

                ' Logs how many records were created, changed or restored, plus the elapsed time
                ' formatted by Retazce.RozdielCasuSlovom.
                Log($"MJPV - aktualizácia z centrály dokončená; nových, zmenených alebo obnovených: {pocetZmeny}, trvanie: {Retazce.RozdielCasuSlovom(Now - casZaciatku)}")

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Works in three phases. It projects both sides into lightweight views and collects the Oids
    ''' whose local row is missing, soft-deleted or different. It then loads just those remote
    ''' objects in batches and writes them locally. Nothing is written during the comparison phase.
    ''' </summary>
    Private Function AktualizaciaMJPVPrenesZmeny(ByVal pLokalneUow As UnitOfWorkEcoSun, ByVal pRemoteUow As UnitOfWorkEcoSun) As Integer

        ' atributy zo základnej triedy XPObjectObneDor, ktoré nechceme synchronizovať
        Dim hso As HashSet(Of String) = New HashSet(Of String) From {"Oid", "GCRecord", "OptimisticLockField", "LogDatumVytvorenia", "LogDatumZmeny", "LogVytvorilLogin", "LogZmenilLogin"}

        ' zoznam property, ktoré sa budú prenášať - všetko okrem referencií na XPObjectObneDor a okrem vyššie definovaných atribútov
        Dim hsp As List(Of XPMemberInfo) = pRemoteUow.GetClassInfo(GetType(tMjPV)).PersistentProperties.Cast(Of XPMemberInfo).Where(Function(member) Not hso.Contains(member.Name) AndAlso Not GetType(XPObjectObneDor).IsAssignableFrom(member.MemberType)).ToList

        ' názvy triedy odkazovaného entitného typu
        Dim rr As Dictionary(Of Type, HashSet(Of Guid)) = New Dictionary(Of Type, HashSet(Of Guid))

        ' For each reference type among the compared members, all local Oids of that type go into
        ' rr. A remote reference to an object the local side lacks is then compared as null.
        For Each typ As Type In hsp.Where(Function(member) GetType(XPObjectObneDor).IsAssignableFrom(member.MemberType)).Select(Function(member) member.MemberType).Distinct

            Using view As XPView = New XPView(pLokalneUow, typ)

                view.Properties.Add(VratViewProperty("Oid"))
                rr.Add(typ, New HashSet(Of Guid)(view.Cast(Of ViewRecord).Select(Function(zaznam) DirectCast(zaznam("Oid"), Guid))))

            End Using
        Next

        ' Oids of remote rows that must be written locally; the count is the function's result.
        Dim aktualizacia As List(Of Guid) = New List(Of Guid)

        ' Remote rows are read without deleted ones and local rows with them, so a locally
        ' soft-deleted row is still matched by Oid. Rows deleted on the remote side never appear
        ' here and so are never queued.
        Using viewRemote As XPView = VratMJPVView(pRemoteUow, hsp, False)
            Using viewLocal As XPView = VratMJPVView(pLokalneUow, hsp, True)

                Dim mjpvLocal As Dictionary(Of Guid, ViewRecord) = viewLocal.Cast(Of ViewRecord).ToDictionary(Function(zaznam) DirectCast(zaznam("Oid"), Guid))
                Dim mjpvLocalRecord As ViewRecord
                Dim oid As Guid

                For Each recordRemote As ViewRecord In viewRemote
                    oid = DirectCast(recordRemote("Oid"), Guid)
                    mjpvLocalRecord = Nothing
                    ' Queued when there is no local row with this Oid, or when the local row's
                    ' GCRecord is set, meaning it is soft-deleted and must be restored.
                    If Not mjpvLocal.TryGetValue(oid, mjpvLocalRecord) OrElse Not VratMJPVHodnotuView(mjpvLocalRecord("GCRecord")) Is Nothing Then
                        aktualizacia.Add(oid)
                    Else
                        For Each prop In hsp
                            Dim v1 As Object = VratMJPVHodnotuView(recordRemote(prop.Name))
                            ' A referenced Guid that has no local object of that type is treated
                            ' as null, matching what the local row can hold.
                            If v1 IsNot Nothing AndAlso rr.ContainsKey(prop.MemberType) AndAlso Not rr(prop.MemberType).Contains(DirectCast(v1, Guid)) Then
                                v1 = Nothing
                            End If
                            ' Object.Equals handles nulls and boxed value types, so two DBNull
                            ' columns (both mapped to Nothing) count as equal. The first differing
                            ' property queues the Oid once and ends the inner loop.
                            If Not Equals(VratMJPVHodnotuView(mjpvLocalRecord(prop.Name)), v1) Then
                                aktualizacia.Add(oid)
                                Exit For
                            End If
                        Next
                    End If
                Next

            End Using
        End Using

        Dim referencie As String() = hsp.Where(Function(member) GetType(XPObjectObneDor).IsAssignableFrom(member.MemberType)).Select(Function(member) member.Name).ToArray

        ' Batches of constPocetKarietVDavke Oids. If that constant were 100 and 250 Oids were
        ' queued, starts would be 0, 100 and 200, with the last batch holding 50. An empty list
        ' skips the loop entirely.
        For davkaStart As Integer = 0 To aktualizacia.Count - 1 Step constPocetKarietVDavke

            Dim davkaOid As List(Of Guid) = aktualizacia.Skip(davkaStart).Take(constPocetKarietVDavke).ToList
            ' Loads this batch's remote tMjPV objects through
            ' AktualizaciaKarietV3NacitajLokalneObjekty, given the remote unit of work.
            Dim davkaRemoteMjpv As List(Of tMjPV) = AktualizaciaKarietV3NacitajLokalneObjekty(pRemoteUow, GetType(tMjPV), davkaOid).Cast(Of tMjPV).ToList
            If referencie.Length > 0 Then
                ' Fetches the referenced objects of the whole batch in bulk instead of one query
                ' per record.
                pRemoteUow.PreFetch(Of tMjPV)(davkaRemoteMjpv, referencie)
            End If

            ' A fresh context per batch holds the local counterparts preloaded for that batch's
            ' references, which VratLokalnyObjekt later returns.
            Dim kontext As KontextAktualizacieKarietV3 = New KontextAktualizacieKarietV3()

            AktualizaciaKarietV3PrednacitajLokalneReferencie(pLokalneUow, davkaRemoteMjpv.Cast(Of XPObjectObneDor), kontext)

            ' SelectDeleted lets soft-deleted local rows be matched and undeleted instead of being
            ' shadowed by a new object with the same Oid.
            Using collectionLokalnaMjpv As XPCollection(Of tMjPV) = New XPCollection(Of tMjPV)(pLokalneUow, New InOperator("Oid", davkaOid)) With {.SelectDeleted = True}

                Dim slovnikLokalnaMjpv As Dictionary(Of Guid, tMjPV) = collectionLokalnaMjpv.ToDictionary(Function(mjpv) mjpv.Oid)

                For Each kartaRemote As tMjPV In davkaRemoteMjpv

                    Dim mjpvLocal As tMjPV
                    mjpvLocal = Nothing

                    ' When the Oid is absent, mjpvLocal stays Nothing and
                    ' AktualizaciaMJPVAktualizujZaznam creates a new record.
                    slovnikLokalnaMjpv.TryGetValue(kartaRemote.Oid, mjpvLocal)

                    AktualizaciaMJPVAktualizujZaznam(pLokalneUow, mjpvLocal, kartaRemote, kontext)

                Next

            End Using

        Next

        ' The caller uses this count to decide whether to commit.
        Return aktualizacia.Count

    End Function

    ''' <summary>
    ''' Builds a tMjPV view with Oid, GCRecord and one column per given member. pAjVymazane controls
    ''' whether soft-deleted rows are included.
    ''' </summary>
    Private Function VratMJPVView(pUow As UnitOfWorkEcoSun, pProperties As IEnumerable(Of XPMemberInfo), pAjVymazane As Boolean) As XPView

        VratMJPVView = New XPView(pUow, GetType(tMjPV)) With {.SelectDeleted = pAjVymazane}

        VratMJPVView.Properties.Add(VratViewProperty("Oid"))
        VratMJPVView.Properties.Add(VratViewProperty("GCRecord"))

        For Each prop In pProperties
            ' Reference members are projected as Name.Oid, so the column holds the referenced Guid
            ' rather than an object, which is what rr lookups and Equals compare.
            Dim path As String = If(GetType(XPObjectObneDor).IsAssignableFrom(prop.MemberType), $"{prop.Name}.{NameOf(XPObjectObneDor.Oid)}", prop.Name)
            VratMJPVView.Properties.Add(New ViewProperty(prop.Name, SortDirection.None, $"[{path}]", False, True))
        Next

    End Function

    ''' <summary>
    ''' Maps DBNull from view columns to Nothing, so null values compare equal regardless of which
    ''' side produced them.
    ''' </summary>
    Private Function VratMJPVHodnotuView(pHodnota As Object) As Object
        Return If(Convert.IsDBNull(pHodnota), Nothing, pHodnota)
    End Function

    ''' <summary>
    ''' Creates or undeletes the local record, then copies every persistent property except Oid from
    ''' the remote one. Unlike the comparison, this copy includes reference members.
    ''' </summary>
    Private Function AktualizaciaMJPVAktualizujZaznam(ByVal pLokalneUow As UnitOfWorkEcoSun, pLokalnaMJPV As tMjPV, ByVal pRemoteMJPV As tMjPV, ByVal pKontext As KontextAktualizacieKarietV3) As tMjPV

        If pLokalnaMJPV Is Nothing Then
            pLokalnaMJPV = New tMjPV(pLokalneUow)
        Else
            If pLokalnaMJPV.IsDeleted Then
                pLokalnaMJPV.UnDelete()
            End If
        End If

        ' Set before the loop, and the loop skips Oid, so the local key always equals the remote
        ' key.
        pLokalnaMJPV.Oid = pRemoteMJPV.Oid

        For Each member As XPMemberInfo In pRemoteMJPV.ClassInfo.PersistentProperties

            If member.Name = NameOf(tMjPV.Oid) Then
                Continue For
            End If

            If GetType(XPObjectObneDor).IsAssignableFrom(member.MemberType) Then
                ' Remote references are swapped for their local counterparts from the batch
                ' context. TryCast gives Nothing for an empty reference.
                pLokalnaMJPV.SetMemberValue(member.Name, pKontext.VratLokalnyObjekt(Of XPObjectObneDor)(TryCast(pRemoteMJPV.GetMemberValue(member.Name), XPObjectObneDor)))
            Else
                pLokalnaMJPV.SetMemberValue(member.Name, pRemoteMJPV.GetMemberValue(member.Name))
            End If

        Next

        Return pLokalnaMJPV

    End Function

    ''' <summary>
    ''' Delegates to AktualizaciaMJPV.
    ''' </summary>
    Private Sub AktualizaciaMJPVV3()

        AktualizaciaMJPV()

    End Sub

    ''' <summary>
    ''' Upsert-by-Oid copy of material groups, same steps as the VAT list.
    ''' </summary>
    Public Sub AktualizaciaMatSkup()
        Log("Číselník Materiálové skupiny - začiatok aktualizácie z centrály")

        Dim lokalneUow = VratNoveLokalneUow()
        Dim remoteUow = VratNoveRemoteUow()

        Dim modelCollection As New XPCollection(Of tKartaSkupina)(remoteUow)
        Dim model As tKartaSkupina
        For Each centralnaKS In modelCollection
            model = lokalneUow.FindObjectByOid(Of tKartaSkupina)(centralnaKS.Oid, True)
            If model Is Nothing Then
                model = New tKartaSkupina(lokalneUow)
            Else
                If model.IsDeleted Then
                    model.UnDelete()
                End If
            End If
            model.ImportPropertyFrom(centralnaKS, True)
            model.Oid = centralnaKS.Oid
        Next

        With lokalneUow
            .CommitChanges()
        End With

        Log("Číselník Materiálové skupiny - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Upsert-by-Oid copy of cost centres; local rows missing centrally are left as they are.
    ''' </summary>
    Public Sub AktualizaciaHS()

        Log("Číselník Hospodárske strediská - začiatok aktualizácie z centrály")

        Dim lokalneUow = VratNoveLokalneUow()
        Dim remoteUow = VratNoveRemoteUow()

        Dim modelCollection As New XPCollection(Of tHS)(remoteUow)
        Dim model As tHS
        For Each centralnaHS In modelCollection
            model = lokalneUow.FindObjectByOid(Of tHS)(centralnaHS.Oid, True)
            If model Is Nothing Then
                model = New tHS(lokalneUow)
            Else
                If model.IsDeleted Then
                    model.UnDelete()
                End If
            End If
            model.ImportPropertyFrom(centralnaHS, True)
            model.Oid = centralnaHS.Oid
        Next

        With lokalneUow
            .CommitChanges()
        End With

        Log("Číselník Hospodárske strediská - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Upsert-by-Oid copy of analytic accounts, committed once after all rows are processed.
    ''' </summary>
    Public Sub AktualizaciaUcetAnalytika()
        Log("Číselník Analytické účty - začiatok aktualizácie z centrály")

        Dim lokalneUow = VratNoveLokalneUow()
        Dim remoteUow = VratNoveRemoteUow()

        Dim modelCollection As New XPCollection(Of tUcetAnalytika)(remoteUow)
        Dim model As tUcetAnalytika
        For Each centralnyUcetAnal In modelCollection
            model = lokalneUow.FindObjectByOid(Of tUcetAnalytika)(centralnyUcetAnal.Oid, True)
            If model Is Nothing Then
                model = New tUcetAnalytika(lokalneUow)
            Else
                If model.IsDeleted Then
                    model.UnDelete()
                End If
            End If
            model.ImportPropertyFrom(centralnyUcetAnal, True)
            model.Oid = centralnyUcetAnal.Oid
        Next

        With lokalneUow
            .CommitChanges()
        End With

        Log("Číselník Analytické účty - aktualizácia z centrály dokončená")
    End Sub

End Class
