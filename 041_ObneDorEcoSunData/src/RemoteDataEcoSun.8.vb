' Copies the per-payment-kind settlement records (salda) of a local daily closing into the
' matching closing in the central database, through a remote unit of work, and then recomputes
' their totals. The transfer method checks everything before it writes anything: that the two
' closings match, that no local payments exist, one saldo per payment kind, unique charge keys,
' the accounting year, Oid collisions and posted headers. Salda are matched by payment kind and
' charges by KlucPredpisuPlatidla. Any exception rolls the remote transaction back and is
' rethrown. Each written saldo is finished by the totals routine, which derives sums, the balance
' flag and the payment direction from its items.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Dbf.Import


Partial Public Class RemoteDataEcoSun
    Implements IDisposable

    ' PROTECTED
    Private Sub SumujSaldoPlatidlaPoPrenose(ByVal Saldo As tSaldo)
        ' Rebuilds a saldo's totals from its items. Predpis items count as charges and every other
        ' type counts as a payment; only PP payments go into the bank totals. It then sets the
        ' flag U and finally TypPlatby. Because AndAlso binds tighter than OrElse, Výdaj is chosen
        ' for a negative charge on receivables or a positive charge on payables, and Príjem in
        ' every other case.
        Dim predpisy As List(Of tSaldoPol) = Saldo.Polozky.OfType(Of tSaldoPol)().Where(
            Function(p As tSaldoPol) p.Typ = eSaldoPolTyp.Predpis).ToList
        Dim uhrady As List(Of tSaldoPol) = Saldo.Polozky.OfType(Of tSaldoPol)().Where(
            Function(p As tSaldoPol) p.Typ <> eSaldoPolTyp.Predpis).ToList
        Saldo.Predpis = predpisy.Sum(Function(p As tSaldoPol) p.Predpis)
        Saldo.CmPredpis = predpisy.Sum(Function(p As tSaldoPol) p.CmPredpis)
        Saldo.Uhrada = uhrady.Sum(Function(p As tSaldoPol) p.Uhrada)
        Saldo.CmUhrada = uhrady.Sum(Function(p As tSaldoPol) p.CmUhrada)
        Saldo.UhradaBankou = uhrady.Where(Function(p As tSaldoPol) p.FormaUhrady = eFormaUhrady.PP).Sum(Function(p As tSaldoPol) p.Uhrada)
        Saldo.CmUhradaBankou = uhrady.Where(Function(p As tSaldoPol) p.FormaUhrady = eFormaUhrady.PP).Sum(Function(p As tSaldoPol) p.CmUhrada)
        ' DefaultIfEmpty keeps Max from throwing when there are no payments, so such a saldo gets
        ' Date.MinValue.
        Saldo.DatumPoslednejUhrady = uhrady.Select(Function(p As tSaldoPol) p.Datum).DefaultIfEmpty(Date.MinValue).Max
        Saldo.Rozdiel = Saldo.Predpis - Saldo.Uhrada
        Saldo.CmRozdiel = Saldo.CmPredpis - Saldo.CmUhrada
        ' When Uhrada is zero, one of the two inner conditions always holds, so any unpaid saldo
        ' gets a blank flag here. Example: Predpis 100, Uhrada 0 gives " ".
        If ((Math.Abs(Saldo.Predpis) > Math.Abs(Saldo.Uhrada) OrElse Saldo.Predpis = 0) AndAlso Saldo.Uhrada = 0) Then
            Saldo.U = " "
        ElseIf Saldo.Predpis <> 0 AndAlso Saldo.Uhrada <> 0 AndAlso Math.Sign(Saldo.Predpis) <> Math.Sign(Saldo.Uhrada) Then
            Saldo.U = "-"
        ElseIf Math.Abs(Saldo.Predpis) > Math.Abs(Saldo.Uhrada) AndAlso Math.Abs(Saldo.Rozdiel) >= 0.005D Then
            Saldo.U = "-"
        ElseIf Math.Abs(Saldo.Predpis) < Math.Abs(Saldo.Uhrada) AndAlso Math.Abs(Saldo.Rozdiel) >= 0.005D Then
            Saldo.U = "+"
        Else
            Saldo.U = "U"
        End If
        ' A zero charge with zero payment is marked "U" when NastavitPriznakUPriNulovomPredpise is
        ' on, Jaldebex is set, or Evvevio is set. Otherwise it stays blank.
        If Saldo.Predpis = 0 AndAlso Saldo.Uhrada = 0 AndAlso (Not (Not Saldo.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NastavitPriznakUPriNulovomPredpise AndAlso Not Saldo.AplikaciaDataEcoSun.SpolocneAppData.Jaldebex) OrElse Saldo.AplikaciaDataEcoSun.SpolocneAppData.Evvevio) Then Saldo.U = "U"

        ' prepočty typu platby
        If (Saldo.Typ = eTypNorritec.Pohľadávky OrElse Saldo.Typ = eTypNorritec.PredfaktúryPohľadávky) AndAlso Saldo.Predpis < 0 OrElse (Saldo.Typ = eTypNorritec.Záväzky OrElse
            Saldo.Typ = eTypNorritec.PredfaktúryZáväzky) AndAlso Saldo.Predpis > 0 Then Saldo.TypPlatby = eTypPlatbySaldo.Výdaj Else Saldo.TypPlatby = eTypPlatbySaldo.Príjem
    End Sub

    ''' <summary>
    ''' Runs in the order validation, header, charges, totals for each local saldo. It then zeroes
    ''' central salda whose payment kind no longer exists locally. Objects are created and changed
    ''' only inside pRemoteUow.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaShopNorritecPlatidiel(ByVal pRemoteUow As UnitOfWorkEcoSun,
                                                        ByVal pLokalnaDU As tDennaUzavierka,
                                                        ByVal pRemoteDU As tDennaUzavierka)
        ' Every failure, including the ChangeForbidden checks below, rolls back the whole remote
        ' transaction, so a rejection never leaves a partial transfer.
        Try
            ' The remote closing must be the live object with the same Oid as the local one.
            If pRemoteDU.IsDeleted OrElse pRemoteDU.Oid <> pLokalnaDU.Oid Then Throw New ChangeForbidden(pLokalnaDU, "Cieľová uzávierka norritec chýba alebo je vymazaná.")
            Dim lokalneNorritecPlatidiel As List(Of tSaldo) = DataSpolfunEcoSun.VratNorritecPlatidiel(pLokalnaDU)
            ' Only automatically generated charges may be sent. A local payment or exchange-rate
            ' item would be lost, because just Predpis items are copied.
            If lokalneNorritecPlatidiel.Any(
                   Function(s As tSaldo)
                       Return s.Polozky.OfType(Of tSaldoPol)().Any(Function(p As tSaldoPol) p.Typ <> eSaldoPolTyp.Predpis)
                   End Function) Then
                Throw New ChangeForbidden(pLokalnaDU, "Lokálne saldo platidla obsahuje vlastnú úhradu alebo kurzový rozdiel. Tento prenos odosiela automatické predpisy; najprv vyriešte lokálne párovanie.")
            End If

            Dim remoteNorritecPlatidiel As List(Of tSaldo) = DataSpolfunEcoSun.VratNorritecPlatidiel(pRemoteDU)
            Dim lokalneNorritecPodlaDruhu = lokalneNorritecPlatidiel.GroupBy(Function(s) DataSpolfunEcoSun.VratDruhPlatidlaNorritec(s))
            Dim remoteNorritecPodlaDruhu = remoteNorritecPlatidiel.GroupBy(Function(s) DataSpolfunEcoSun.VratDruhPlatidlaNorritec(s))
            ' One saldo per payment kind on each side is required. This also keeps the
            ' ToDictionary calls that follow from throwing on a duplicate key.
            If lokalneNorritecPodlaDruhu.Any(Function(g) g.Count > 1) OrElse
                remoteNorritecPodlaDruhu.Any(Function(g) g.Count > 1) Then
                Throw New ChangeForbidden(pLokalnaDU, "Pre jeden druh platidla existuje viac samostatných sáld uzávierky. Prenos by nebol jednoznačný.")
            End If

            Dim lokalneNorritecPodlaDruhuDict = lokalneNorritecPlatidiel.ToDictionary(Function(s) DataSpolfunEcoSun.VratDruhPlatidlaNorritec(s))
            Dim remoteNorritecPodlaDruhuDict = remoteNorritecPlatidiel.ToDictionary(Function(s) DataSpolfunEcoSun.VratDruhPlatidlaNorritec(s))
            For Each lokalneSaldoPlatidla In lokalneNorritecPlatidiel
                Dim druhPlatidla As eDruhPlatidla = DataSpolfunEcoSun.VratDruhPlatidlaNorritec(lokalneSaldoPlatidla)
                Dim remoteSaldoPlatidla As tSaldo = Nothing
                remoteNorritecPodlaDruhuDict.TryGetValue(druhPlatidla, remoteSaldoPlatidla)
                ' The new or matched central saldo keeps the local Oid. If that Oid already
                ' belongs to a different central object than the one matched by payment kind,
                ' writing would merge two records.
                Dim cieleSaldoPlatidla As tSaldo = pRemoteUow.FindObjectByOid(Of tSaldo)(lokalneSaldoPlatidla.Oid, True)
                If cieleSaldoPlatidla IsNot Nothing AndAlso cieleSaldoPlatidla IsNot remoteSaldoPlatidla Then
                    Throw New ChangeForbidden(lokalneSaldoPlatidla, "OID lokálneho norritec už na centrále patrí inému alebo vymazanému záznamu.")
                End If
                ' The check runs before a missing saldo is created, so a wrong-year saldo never
                ' gets a central object.
                If lokalneSaldoPlatidla.RokZdroja <> pRemoteUow.AplikaciaDataEcoSun.ROT.AppRok.Rok Then
                    Throw New ChangeForbidden(lokalneSaldoPlatidla, "Saldo platidla patrí do iného účtovného roka ako cieľová uzávierka.")
                End If
                If remoteSaldoPlatidla Is Nothing Then
                    ' The new central saldo is added to the dictionary so its payment kind counts
                    ' as present. Duplicates cannot occur because local payment kinds were checked
                    ' for uniqueness above.
                    remoteSaldoPlatidla = New tSaldo(pRemoteUow) With {.Oid = lokalneSaldoPlatidla.Oid}
                    remoteNorritecPodlaDruhuDict.Add(druhPlatidla, remoteSaldoPlatidla)
                End If

                Dim lokalnePredpisy As List(Of tSaldoPol) = lokalneSaldoPlatidla.Polozky.OfType(Of tSaldoPol)().Where(Function(p As tSaldoPol) p.Typ = eSaldoPolTyp.Predpis).ToList()
                Dim remotePredpisy As List(Of tSaldoPol) = remoteSaldoPlatidla.Polozky.OfType(Of tSaldoPol)().Where(Function(p As tSaldoPol) p.Typ = eSaldoPolTyp.Predpis).ToList()
                ' Charges are paired by KlucPredpisuPlatidla, so a repeated key on either side
                ' would make the pairing ambiguous and break the ToDictionary below.
                If lokalnePredpisy.GroupBy(Function(p) KlucPredpisuPlatidla(p)).Any(Function(g) g.Count > 1) OrElse
                    remotePredpisy.GroupBy(Function(p) KlucPredpisuPlatidla(p)).Any(Function(g) g.Count > 1) Then
                    Throw New ChangeForbidden(lokalneSaldoPlatidla, "Predpisy platidla nemajú jednoznačnú analytiku a menu.")
                End If

                ' Account, HS, currency and organisation are resolved inside the remote session,
                ' so the posted-header check can compare them by reference with IsNot.
                Dim noveUcetAnalytika As tUcetAnalytika = VratReferenciuNorritecPlatidla(Of tUcetAnalytika)(pRemoteUow, lokalneSaldoPlatidla.Ucet)
                Dim noveHS As tHS = VratReferenciuNorritecPlatidla(Of tHS)(pRemoteUow, lokalneSaldoPlatidla.HS)
                Dim noveMena As tMena = VratReferenciuNorritecPlatidla(Of tMena)(pRemoteUow, lokalneSaldoPlatidla.Mena)
                Dim novaOrganizacia As tOrganizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaPlatidla(pRemoteUow, druhPlatidla, True)
                ' Once any central charge is posted, the header may only be rewritten when every
                ' compared field is already equal. A posted charge alone is not a reason to
                ' reject.
                If remotePredpisy.Any(Function(p As tSaldoPol) p.ZauctUhr) AndAlso
                    (remoteSaldoPlatidla.VarSymbol <> lokalneSaldoPlatidla.VarSymbol OrElse
                     remoteSaldoPlatidla.CisloDokladu <> lokalneSaldoPlatidla.CisloDokladu OrElse
                     remoteSaldoPlatidla.Datum <> lokalneSaldoPlatidla.Datum OrElse
                     remoteSaldoPlatidla.DatumSplatnosti <> lokalneSaldoPlatidla.DatumSplatnosti OrElse
                     remoteSaldoPlatidla.Typ <> lokalneSaldoPlatidla.Typ OrElse
                     remoteSaldoPlatidla.Ucet IsNot noveUcetAnalytika OrElse
                     remoteSaldoPlatidla.HS IsNot noveHS OrElse
                     remoteSaldoPlatidla.Mena IsNot noveMena OrElse
                     remoteSaldoPlatidla.Organizacia IsNot novaOrganizacia OrElse
                     remoteSaldoPlatidla.Kurz <> lokalneSaldoPlatidla.Kurz OrElse
                     remoteSaldoPlatidla.CudziaMena <> lokalneSaldoPlatidla.CudziaMena) Then
                    Throw New ChangeForbidden(remoteSaldoPlatidla, "Hlavička norritec má na centrále zaúčtovaný predpis. Pred zmenou zrušte účtovanie.")
                End If

                ' Aktualizácia hlavičky cieľového norritec.
                remoteSaldoPlatidla.PovolNulovePolozky = True
                ' Links the central saldo to the central closing, not the local one.
                remoteSaldoPlatidla.OidZdroj = pRemoteDU.Oid
                remoteSaldoPlatidla.Tabulka = pRemoteDU.GetType.ToString
                remoteSaldoPlatidla.RokZdroja = lokalneSaldoPlatidla.RokZdroja
                remoteSaldoPlatidla.Datum = lokalneSaldoPlatidla.Datum
                remoteSaldoPlatidla.DatumSplatnosti = lokalneSaldoPlatidla.DatumSplatnosti
                remoteSaldoPlatidla.CisloDokladu = lokalneSaldoPlatidla.CisloDokladu
                remoteSaldoPlatidla.VarSymbol = lokalneSaldoPlatidla.VarSymbol
                ' The agenda is always forced to InéPohľadávky, whatever the local value is.
                remoteSaldoPlatidla.Agenda = eSaldoAgenda.InéPohľadávky
                remoteSaldoPlatidla.Typ = lokalneSaldoPlatidla.Typ
                remoteSaldoPlatidla.Organizacia = novaOrganizacia
                remoteSaldoPlatidla.Ucet = noveUcetAnalytika
                remoteSaldoPlatidla.HS = noveHS
                remoteSaldoPlatidla.Mena = noveMena
                remoteSaldoPlatidla.Kurz = lokalneSaldoPlatidla.Kurz
                remoteSaldoPlatidla.CudziaMena = lokalneSaldoPlatidla.CudziaMena

                ' Key uniqueness was checked above, so each local charge can match at most one
                ' central charge.
                Dim existujuceRemotePredpisy As Dictionary(Of String, tSaldoPol) = remotePredpisy.ToDictionary(Function(p) KlucPredpisuPlatidla(p))
                Dim spracovanePredpisy As New List(Of tSaldoPol)
                For Each lPredpis In lokalnePredpisy
                    Dim rPredpis As tSaldoPol = Nothing
                    existujuceRemotePredpisy.TryGetValue(KlucPredpisuPlatidla(lPredpis), rPredpis)
                    ' The same Oid collision rule as for the header: an existing central object
                    ' with this Oid must be the charge matched by key.
                    Dim cieliPredpis As tSaldoPol = pRemoteUow.FindObjectByOid(Of tSaldoPol)(lPredpis.Oid, True)
                    If cieliPredpis IsNot Nothing AndAlso cieliPredpis IsNot rPredpis Then
                        Throw New ChangeForbidden(lPredpis, "OID lokálneho predpisu už na centrále patrí inému alebo vymazanému záznamu.")
                    End If

                    If rPredpis Is Nothing Then
                        ' A new charge takes the local Oid and is attached to the central saldo.
                        rPredpis = New tSaldoPol(pRemoteUow) With {.Oid = lPredpis.Oid, .Saldo = remoteSaldoPlatidla}
                    Else
                        ' An existing charge must pass OverZmenuPredpisuPlatidla before any of its
                        ' fields are overwritten.
                        OverZmenuPredpisuPlatidla(rPredpis, lPredpis)
                    End If
                    rPredpis.OidZdroj = pRemoteDU.Oid
                    rPredpis.Tabulka = pRemoteDU.GetType.ToString
                    rPredpis.RokZdroja = lPredpis.RokZdroja
                    rPredpis.Typ = eSaldoPolTyp.Predpis
                    rPredpis.DruhPlatidla = druhPlatidla
                    rPredpis.Datum = lPredpis.Datum
                    rPredpis.CisloDokladu = lPredpis.CisloDokladu
                    rPredpis.Poznamka = lPredpis.Poznamka
                    rPredpis.FormaUhrady = lPredpis.FormaUhrady
                    rPredpis.Predpis = lPredpis.Predpis
                    rPredpis.CmPredpis = lPredpis.CmPredpis
                    rPredpis.Kurz = lPredpis.Kurz
                    rPredpis.CudziaMena = lPredpis.CudziaMena
                    rPredpis.Ucet = VratReferenciuNorritecPlatidla(Of tUcetAnalytika)(pRemoteUow, lPredpis.Ucet)
                    rPredpis.HS = VratReferenciuNorritecPlatidla(Of tHS)(pRemoteUow, lPredpis.HS)
                    rPredpis.Mena = VratReferenciuNorritecPlatidla(Of tMena)(pRemoteUow, lPredpis.Mena)
                    spracovanePredpisy.Add(rPredpis)
                Next

                ' Central charges with no local counterpart are zeroed instead of deleted. This is
                ' why PovolNulovePolozky is switched on for the header. They still pass
                ' OverZmenuPredpisuPlatidla with Nothing as the local side.
                For Each rPredpis In remotePredpisy.Where(Function(p As tSaldoPol) Not spracovanePredpisy.Contains(p))
                    OverZmenuPredpisuPlatidla(rPredpis, Nothing)
                    rPredpis.Predpis = 0
                    rPredpis.CmPredpis = 0
                Next

                ' The totals must be recomputed after the charges change, because the header sums,
                ' flag and direction come only from the items.
                SumujSaldoPlatidlaPoPrenose(remoteSaldoPlatidla)
            Next

            ' These are central salda whose payment kind the local closing no longer has. With an
            ' empty local list, every central saldo of the closing ends up here.
            For Each remoteSaldoPlatidla In remoteNorritecPlatidiel.Where(Function(s As tSaldo) Not lokalneNorritecPodlaDruhuDict.ContainsKey(DataSpolfunEcoSun.VratDruhPlatidlaNorritec(s)))
                ' A zeroed saldo is allowed only if it holds nothing but unposted charges, so no
                ' payment or posting loses its charge.
                If remoteSaldoPlatidla.Polozky.OfType(Of tSaldoPol)().Any(Function(p As tSaldoPol) p.Typ <> eSaldoPolTyp.Predpis OrElse p.ZauctUhr) Then
                    Throw New ChangeForbidden(remoteSaldoPlatidla, "Platidlo už na prevádzke nemá predpis, ale jeho centrálne saldo má úhradu alebo účtovanie. Najprv vyriešte párovanie v centrále.")
                End If

                remoteSaldoPlatidla.PovolNulovePolozky = True
                ' Every item is zeroed, but the items are kept.
                For Each predpis As tSaldoPol In remoteSaldoPlatidla.Polozky
                    predpis.Predpis = 0
                    predpis.CmPredpis = 0
                Next
                SumujSaldoPlatidlaPoPrenose(remoteSaldoPlatidla)
            Next
        Catch
            ' The exception is rethrown unchanged after the rollback, so the caller still sees the
            ' ChangeForbidden details.
            pRemoteUow.RollbackTransaction()
            Throw
        End Try
    End Sub

End Class
