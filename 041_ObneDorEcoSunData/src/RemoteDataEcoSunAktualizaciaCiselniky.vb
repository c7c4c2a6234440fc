' Copies code lists from the central database into the local one through two units of work per
' call, one opened by VratNoveLokalneUow and one by VratNoveRemoteUow, and also holds helpers for
' the stock-card transfer. Each Aktualizacia* list method reads every central record, looks up or
' creates the local record with the same Oid, restores it if it was deleted, copies the properties
' across and commits once at the end. AktualizaciaSkladuWrapper connects to the central site, logs
' in, and then runs one of four card-transfer strategies. The private helpers decide which cards
' to mark after a price change, collect cards in batches for recalculation and commit, and build
' the prefetch paths and reference sets that the V3 transfer uses.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Web
Imports System.Net.Http.Json
Imports System.Text.Json
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Partial Public Class RemoteDataEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Upserts warehouses from the central site. Only central records are visited, so a local
    ''' warehouse missing centrally is neither deleted nor changed. Nothing is written until the
    ''' single CommitChanges at the end, so an exception in the loop leaves the local data as it
    ''' was.
    ''' </summary>
    Public Sub AktualizaciaSklady()
        Log("Číselník Sklady - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tSklad)(remoteUow)
        For Each remoteItem As tSklad In remoteItems
            ' The lookup uses the central Oid, so a record created on an earlier run is found
            ' again instead of duplicated. The IsDeleted branch below means a deleted local record
            ' can come back from this lookup, and it is then restored.
            Dim lokalItem As tSklad = lokalneUow.FindObjectByOid(Of tSklad)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tSklad(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            ' Oid is assigned after the import so that a newly created local object gets the
            ' central key, which is what the lookup above relies on next time.
            lokalItem.Oid = remoteItem.Oid
            ' Set after the import, so the imported value is always overwritten and local
            ' warehouses never have automatic card creation enabled.
            lokalItem.AutomatickyZakladatKarty = False
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Sklady - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Same upsert-by-Oid pattern as AktualizaciaSklady, with no local overrides.
    ''' </summary>
    Public Sub AktualizaciaCiselnyRad()
        Log("Číselník Číselné rady - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tCiselnyRad)(remoteUow)
        For Each remoteItem As tCiselnyRad In remoteItems
            Dim lokalItem As tCiselnyRad = lokalneUow.FindObjectByOid(Of tCiselnyRad)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tCiselnyRad(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Číselné rady - aktualizácia z centrály dokončená")
    End Sub

    Public Sub AktualizaciaTypPohybu()
        Log("Číselník Typy pohybov - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tTypPohybu)(remoteUow)
        For Each remoteItem As tTypPohybu In remoteItems
            Dim lokalItem As tTypPohybu = lokalneUow.FindObjectByOid(Of tTypPohybu)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tTypPohybu(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Typy pohybov - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Same upsert pattern, except that three locally chosen references survive the import from the
    ''' central site.
    ''' </summary>
    Public Sub AktualizaciaDokladTyp()
        Log("Číselník Typy dokladov - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tDokladTyp)(remoteUow)
        For Each remoteItem As tDokladTyp In remoteItems
            Dim lokalItem As tDokladTyp = lokalneUow.FindObjectByOid(Of tDokladTyp)(remoteItem.Oid, True)
            ' The special account, the special document kind and HS are captured before
            ' ImportPropertyFrom overwrites them. For a new item the null-conditional operator
            ' yields Nothing for all three.
            Dim SpecUct As tUcetAnalytika = lokalItem?.SpecialnyUcet
            Dim SpecDruhUctDokladu As tDruhUctDokladu = lokalItem?.DruhUctDokladuSpecial
            Dim lokal_HS As tHS = lokalItem?.HS
            If lokalItem Is Nothing Then
                lokalItem = New tDokladTyp(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
            ' A local value is restored only when one existed. If the local item had no special
            ' account, the central value copied by the import stays.
            If SpecUct IsNot Nothing Then
                lokalItem.SpecialnyUcet = SpecUct
            End If
            If SpecDruhUctDokladu IsNot Nothing Then
                lokalItem.DruhUctDokladuSpecial = SpecDruhUctDokladu
            End If
            If lokal_HS IsNot Nothing Then lokalItem.HS = lokal_HS
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Typy dokladov - aktualizácia z centrály dokončená")
    End Sub

    Public Sub AktualizaciaPokladna()
        Log("Číselník Pokladne - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tPokladna)(remoteUow)
        For Each remoteItem As tPokladna In remoteItems
            Dim lokalItem As tPokladna = lokalneUow.FindObjectByOid(Of tPokladna)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tPokladna(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Pokladne - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Same upsert-by-Oid pattern as the other code lists.
    ''' </summary>
    Public Sub AktualizaciaDphPlneniePreTyp()
        Log("Číselník DPH plnenie pre typy dokladov - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tDphPlneniePreTyp)(remoteUow)
        For Each remoteItem As tDphPlneniePreTyp In remoteItems
            Dim lokalItem As tDphPlneniePreTyp = lokalneUow.FindObjectByOid(Of tDphPlneniePreTyp)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tDphPlneniePreTyp(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník DPH plnenie pre typy dokladov - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Same upsert-by-Oid pattern. AktualizaciaDokladTyp keeps a local tDruhUctDokladu reference,
    ''' which this update can modify.
    ''' </summary>
    Public Sub AktualizaciaDruhUctDokladu()
        Log("Číselník Druhy účtovných dokladov - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tDruhUctDokladu)(remoteUow)
        For Each remoteItem As tDruhUctDokladu In remoteItems
            Dim lokalItem As tDruhUctDokladu = lokalneUow.FindObjectByOid(Of tDruhUctDokladu)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tDruhUctDokladu(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Druhy účtovných dokladov - aktualizácia z centrály dokončená")
    End Sub

    Public Sub AktualizaciaDphPlnenie()
        Log("Číselník DPH plnenie - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tDphPlnenie)(remoteUow)
        For Each remoteItem As tDphPlnenie In remoteItems
            Dim lokalItem As tDphPlnenie = lokalneUow.FindObjectByOid(Of tDphPlnenie)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tDphPlnenie(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník DPH plnenie - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Same upsert-by-Oid pattern, applied to currencies.
    ''' </summary>
    Public Sub AktualizaciaMena()
        Log("Číselník Meny - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tMena)(remoteUow)
        For Each remoteItem As tMena In remoteItems
            Dim lokalItem As tMena = lokalneUow.FindObjectByOid(Of tMena)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tMena(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Meny - aktualizácia z centrály dokončená")
    End Sub

    Public Sub AktualizaciaDruhPlatidla()
        Log("Číselník Druhy platidiel - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tDruhPlatidla)(remoteUow)
        For Each remoteItem As tDruhPlatidla In remoteItems
            Dim lokalItem As tDruhPlatidla = lokalneUow.FindObjectByOid(Of tDruhPlatidla)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tDruhPlatidla(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid
        Next

        lokalneUow.CommitChanges()
        Log("Číselník Druhy platidiel - aktualizácia z centrály dokončená")
    End Sub

    ''' <summary>
    ''' Upserts quantity-discount headers and then their items. Items are matched by their own Oid,
    ''' and local items that no longer exist centrally are left untouched.
    ''' </summary>
    Public Sub AktualizaciaMnozstevnaZlava()
        Log("Číselník Množstevné zľavy - začiatok aktualizácie z centrály")
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()

        Dim remoteItems As New XPCollection(Of tZlavaMnozstevna)(remoteUow)
        For Each remoteItem As tZlavaMnozstevna In remoteItems
            Dim lokalItem As tZlavaMnozstevna = lokalneUow.FindObjectByOid(Of tZlavaMnozstevna)(remoteItem.Oid, True)
            If lokalItem Is Nothing Then
                lokalItem = New tZlavaMnozstevna(lokalneUow)
            ElseIf lokalItem.IsDeleted Then
                lokalItem.UnDelete()
            End If
            lokalItem.ImportPropertyFrom(remoteItem, True)
            lokalItem.Oid = remoteItem.Oid

            ' remoteItem.Polozky is read through the remote unit of work, so each central item is
            ' mirrored into lokalneUow the same way as its header.
            For Each remotePol As tZlavaMnozstevnaPol In remoteItem.Polozky
                Dim lokalPol As tZlavaMnozstevnaPol = lokalneUow.FindObjectByOid(Of tZlavaMnozstevnaPol)(remotePol.Oid, True)
                If lokalPol Is Nothing Then
                    lokalPol = New tZlavaMnozstevnaPol(lokalneUow)
                ElseIf lokalPol.IsDeleted Then
                    lokalPol.UnDelete()
                End If
                lokalPol.ImportPropertyFrom(remotePol, True)
                lokalPol.Oid = remotePol.Oid
                ' After the import the parent link is set explicitly to the header from
                ' lokalneUow, so the item points to the local object whatever reference the import
                ' assigned.
                lokalPol.Zlava = lokalItem
            Next
        Next

        ' Headers and items are committed together, so one failure leaves both unwritten.
        lokalneUow.CommitChanges()
        Log("Číselník Množstevné zľavy - aktualizácia z centrály dokončená")
    End Sub


    ''' <summary>
    ''' Runs a full warehouse transfer: connect, log in, then transfer the cards. The result tuple
    ''' is (success, message), and the message is empty on success. The first failing step logs the
    ''' error and returns at once. pUseThisObject lets the caller supply an already constructed
    ''' instance instead of a new one.
    ''' </summary>
    Public Shared Function AktualizaciaSkladuWrapper(pADE As AplikaciaDataEcosun, pCezGUI As Boolean, pCisloSkladu As String,
                                            pUplnaNamiestoRychlej As Boolean, Optional pUseThisObject As RemoteDataEcoSun = Nothing, Optional pUplnaV2 As Boolean = False, Optional pUplnaV3 As Boolean = False) As (Boolean, String)
        Dim remoteData As RemoteDataEcoSun
        If pUseThisObject Is Nothing Then
            remoteData = New RemoteDataEcoSun(pADE)
        Else
            remoteData = pUseThisObject
        End If
        Log(pADE, $"Aktualizácia skladu ""{pCisloSkladu}"" - pripojenie na centrálu")
        ' The central site to connect to is taken from the current data environment's Remote
        ' settings, and so are the user name and password in the login below.
        Dim vysledok As (Boolean, String) = remoteData.Inicializacia(pADE.AktualneSDatoveProstredie.Remote.CentralaOid, pCezGUI, False)
        If Not vysledok.Item1 Then
            Log(pADE, $"CHYBA - pripojenie na centrálu: {vysledok.Item2}")
            Return (False, vysledok.Item2)
        End If
        Log(pADE, "Aktualizácia skladu - prihlásenie do centrály")
        vysledok = remoteData.Login(pADE.AktualneSDatoveProstredie.Remote.Uzivatel, pADE.AktualneSDatoveProstredie.Remote.Heslo, pCezGUI)
        If Not vysledok.Item1 Then
            Log(pADE, $"CHYBA - prihlásenie do centrály: {vysledok.Item2}")
            Return (False, vysledok.Item2)
        End If

        ' Flag precedence is V3, then V2, then full, then quick. With pUplnaV3 and pUplnaV2 both
        ' True, only AktualizaciaCelySkladUplnaV3 runs. With every flag False, the quick transfer
        ' is used.
        Dim aktualizaciaKariet As Func(Of String, Boolean, (Boolean, String))
        If pUplnaV3 Then
            aktualizaciaKariet = AddressOf remoteData.AktualizaciaCelySkladUplnaV3
        ElseIf pUplnaV2 Then
            aktualizaciaKariet = AddressOf remoteData.AktualizaciaCelySkladUplnaV2
        ElseIf pUplnaNamiestoRychlej Then
            aktualizaciaKariet = AddressOf remoteData.AktualizaciaCelySkladUplna
        Else
            aktualizaciaKariet = AddressOf remoteData.AktualizaciaCelySkladRychla
        End If
        Log(pADE, $"Aktualizácia skladu ""{pCisloSkladu}"" - spúšťam prenos kariet")
        vysledok = aktualizaciaKariet.Invoke(pCisloSkladu, pCezGUI)
        If Not vysledok.Item1 Then
            Log(pADE, $"CHYBA - aktualizácia skladu: {vysledok.Item2}")
            Return (False, vysledok.Item2)
        End If
        ' Dispose runs only on the success path, and it disposes a supplied pUseThisObject as
        ' well.
        remoteData.Dispose()
        Log(pADE, $"OK - aktualizácia skladu ""{pCisloSkladu}"" úspešne dokončená")
        Return (True, String.Empty)
    End Function

    ''' <summary>
    ''' Returns True when a card's sale price or price validity differs between local and central
    ''' data. When rovnoAjOznac is set, it also marks a changed card with OznacX = "X". A missing
    ''' local card counts as changed (True), but if marking was requested it throws, because there
    ''' is nothing to mark.
    ''' </summary>
    Private Function AktualizaciaKarietMamKartuOznacit(lokalK As tKarta, remoteK As tKarta, remoteViewRecord As ViewRecord, rovnoAjOznac As Boolean) As Boolean
        If lokalK Is Nothing Then
            If rovnoAjOznac Then
                Throw New Exception("Karta neexistuje - nie je možné ju označiť")
            Else
                Return True
            End If
        End If

        ' The price field is chosen by the integer value of VydavatZaCenu. For example, if that
        ' value is 2, the fields read are CenaDph2 and PlatnostCeny2, or CenaDph2Neviazana and
        ' PlatnostCeny2Neviazana.
        Dim vydavatZaCenu As eAkaCenaTyp = LokalneAppData.Nastavenia.PocitacShop.VydavatZaCenu
        Dim cenaLok As Decimal
        Dim cenaLokPlatnost As Date
        Dim cenaRem As Decimal
        Dim cenaRemPlatnost As Date
        'zistujem ci mam nastaveny sklad neviazany
        Dim moznozikartaneviazani As Boolean = lokalK.Sklad.Neviazany
        If moznozikartaneviazani Then
            cenaLok = ExtensionsString.ToDecimal(lokalK.GetMemberValue($"CenaDph{CType(vydavatZaCenu, Integer)}Neviazana").ToString())
            ' ToDate is given the value's ToString, with "?." passing Nothing when the validity is
            ' empty. The remaining arguments are the same in all six reads, so local and central
            ' dates are converted identically.
            cenaLokPlatnost = ObneDor.Fw.Base.ExtensionsString.ToDate(lokalK.GetMemberValue($"PlatnostCeny{CType(vydavatZaCenu, Integer)}Neviazana")?.ToString(), "", True)
        Else
            cenaLok = ExtensionsString.ToDecimal(lokalK.Katalog.GetMemberValue($"CenaDph{CType(vydavatZaCenu, Integer)}").ToString())
            cenaLokPlatnost = ObneDor.Fw.Base.ExtensionsString.ToDate(lokalK.Katalog.GetMemberValue($"PlatnostCeny{CType(vydavatZaCenu, Integer)}")?.ToString(), "", True)
        End If
        ' The central price comes from a loaded card object if one is given. Otherwise it comes
        ' from a view record, where catalog fields are addressed by the path "Katalog.CenaDph…".
        ' With neither, the comparison is impossible and an exception is thrown.
        If remoteK IsNot Nothing Then
            If moznozikartaneviazani Then
                cenaRem = ExtensionsString.ToDecimal(remoteK.GetMemberValue($"CenaDph{CType(vydavatZaCenu, Integer)}Neviazana").ToString())
                cenaRemPlatnost = ObneDor.Fw.Base.ExtensionsString.ToDate(remoteK.GetMemberValue($"PlatnostCeny{CType(vydavatZaCenu, Integer)}Neviazana")?.ToString(), "", True)
            Else
                cenaRem = ExtensionsString.ToDecimal(remoteK.Katalog.GetMemberValue($"CenaDph{CType(vydavatZaCenu, Integer)}").ToString())
                cenaRemPlatnost = ObneDor.Fw.Base.ExtensionsString.ToDate(remoteK.Katalog.GetMemberValue($"PlatnostCeny{CType(vydavatZaCenu, Integer)}")?.ToString(), "", True)
            End If
        ElseIf remoteViewRecord IsNot Nothing Then
            If moznozikartaneviazani Then
                cenaRem = ExtensionsString.ToDecimal(remoteViewRecord($"CenaDph{CType(vydavatZaCenu, Integer)}Neviazana").ToString())
                cenaRemPlatnost = ObneDor.Fw.Base.ExtensionsString.ToDate(remoteViewRecord($"PlatnostCeny{CType(vydavatZaCenu, Integer)}Neviazana")?.ToString(), "", True)
            Else
                cenaRem = ExtensionsString.ToDecimal(remoteViewRecord($"Katalog.CenaDph{CType(vydavatZaCenu, Integer)}").ToString())
                cenaRemPlatnost = ObneDor.Fw.Base.ExtensionsString.ToDate(remoteViewRecord($"Katalog.PlatnostCeny{CType(vydavatZaCenu, Integer)}")?.ToString(), "", True)
            End If
        Else
            Throw New Exception("Chýbajú remote údaje pri určovaní kariet na označenie")
        End If

        ' Either difference counts. An equal price with a different validity date still reports a
        ' change. A card is only ever marked here, never unmarked.
        Dim zmenilaSaCena As Boolean = cenaLok <> cenaRem OrElse cenaLokPlatnost <> cenaRemPlatnost
        If rovnoAjOznac AndAlso zmenilaSaCena Then
            lokalK.OznacX = "X"
        End If
        Return zmenilaSaCena
    End Function

    ''' <summary>
    ''' Both dictionaries are keyed by Oid. Several cards sharing one catalog store that catalog
    ''' once, and adding the same card twice just overwrites the entry.
    ''' </summary>
    Private Sub AktualizaciaKarietDavkaPridaj(pDavka As DavkaAktualizacieKariet, pKarta As tKarta)
        pDavka.Katalogy(pKarta.Katalog.Oid) = pKarta.Katalog
        pDavka.Karty(pKarta.Oid) = pKarta
    End Sub

    ''' <summary>
    ''' Recalculates the batched catalogs and cards, commits, and then empties the batch. An empty
    ''' batch returns without recalculating or committing.
    ''' </summary>
    Private Sub AktualizaciaKarietDavkaUloz(pLokalneUow As UnitOfWorkEcoSun, pDavka As DavkaAktualizacieKariet)
        If pDavka.Karty.Count = 0 Then Return
        ' The recalculation must finish before CommitChanges so that its results are saved in the
        ' same commit.
        Using prepocty As New PrepoctyOasis(CType(LokalneAppData, AplikaciaData), pLokalneUow)
            prepocty.PrepocetKatalogovDavka(pDavka.Katalogy.Values, pDavka.Karty.Values)
        End Using
        pLokalneUow.CommitChanges()
        ' The batch is cleared only after a successful commit. If the commit throws, the batch
        ' keeps its contents.
        pDavka.Katalogy.Clear()
        pDavka.Karty.Clear()
    End Sub


    ''' <summary>
    ''' Builds the reference paths to preload for cards. These are every persistent property of
    ''' tKarta whose type is an XPObjectObneDor, every such property of tKatalog with the prefix
    ''' "Katalog.", and the catalog's EANy collection. Distinct drops duplicate paths.
    ''' </summary>
    Private Function AktualizaciaKarietV3CestyPrednacitania(pRemoteUow As UnitOfWorkEcoSun) As String()
        Dim zoznam As New List(Of String)


        For Each prop In pRemoteUow.GetClassInfo(GetType(tKarta)).PersistentProperties
            If GetType(XPObjectObneDor).IsAssignableFrom(prop.MemberType) Then
                zoznam.Add(prop.Name) 'Prvé úrovne
            End If
        Next
        For Each prop In pRemoteUow.GetClassInfo(GetType(tKatalog)).PersistentProperties
            If GetType(XPObjectObneDor).IsAssignableFrom(prop.MemberType) Then
                'Druhé úrovne 
                zoznam.Add($"Katalog.{prop.Name}")
            End If
        Next

        zoznam.Add($"Katalog.EANy")
        Return zoznam.Distinct.ToArray
    End Function

    ''' <summary>
    ''' Loads local objects of one type by Oid in chunks of constPocetKarietVDavke keys, after
    ''' removing duplicate Oids. Keys with no local object are skipped, so the result can be shorter
    ''' than the input, and empty input gives an empty list.
    ''' </summary>
    Private Function AktualizaciaKarietV3NacitajLokalneObjekty(pLokalneUow As UnitOfWorkEcoSun, pTyp As Type, pOids As IEnumerable(Of Guid)) As List(Of XPObjectObneDor)
        Dim result As New List(Of XPObjectObneDor)
        Dim ZoznamOids As List(Of Guid) = pOids.Distinct.ToList
        For i = 0 To ZoznamOids.Count - 1 Step constPocetKarietVDavke
            Dim davka As New List(Of Object)
            ' Math.Min stops the last chunk at the end of the list. For example, with 250 Oids and
            ' a chunk size of 100, the chunks are 0–99, 100–199 and 200–249.
            For o = i To Math.Min(i + constPocetKarietVDavke, ZoznamOids.Count) - 1
                davka.Add(ZoznamOids(o))
            Next
            For Each lokalObject In pLokalneUow.GetObjectsByKey(pLokalneUow.GetClassInfo(pTyp), davka, False)
                If lokalObject IsNot Nothing Then
                    result.Add(CType(lokalObject, XPObjectObneDor))
                End If
            Next
        Next
        Return result
    End Function


    ''' <summary>
    ''' Records the Oid of every non-empty XPObjectObneDor reference on the object, grouped by the
    ''' referenced object's runtime type, so each type can later be loaded in one pass. The HashSet
    ''' ignores an Oid that is already present, and a new set is created the first time a type is
    ''' seen.
    ''' </summary>
    Private Sub AktualizaciaKarietV3PridajRemoteReferencie(pObjekt As XPObjectObneDor, pReferencie As Dictionary(Of Type, HashSet(Of Guid)))
        For Each prop In pObjekt.ClassInfo.PersistentProperties
            If Not GetType(XPObjectObneDor).IsAssignableFrom(prop.MemberType) Then Continue For
            Dim reference As XPObjectObneDor = TryCast(pObjekt.GetMemberValue(prop.Name), XPObjectObneDor)
            If reference Is Nothing Then Continue For
            Dim zoznamNaNacitanie As HashSet(Of Guid) = Nothing
            If Not pReferencie.TryGetValue(reference.GetType, zoznamNaNacitanie) Then
                zoznamNaNacitanie = New HashSet(Of Guid)
                pReferencie.Add(reference.GetType, zoznamNaNacitanie)
            End If
            zoznamNaNacitanie.Add(reference.Oid)
        Next
    End Sub

End Class
