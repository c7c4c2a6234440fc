' Recalculates stored prices, stock levels and order quantities for catalog items (tKatalog) and
' their stock cards (tKarta). A VAT rate change runs through the catalog item and then through its
' cards in unbound warehouses, recomputing selling prices and stamping markup validity dates on up
' to eight price slots. The batch and full recalculations share the class's uowPrepocet unit of
' work. The full runs create it first and recreate it every 10000 records, while the batch routine
' and the lookup helpers only read it, so it must already exist when they are called. Long runs
' report progress through the Priebeh event and stop when PomocneFunkcie.ProgressCancelled is
' raised.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Text
Imports System.Numerics
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.Web.Services.Description
Imports DevExpress.Data.Summary
Imports DevExpress.Data.Browsing
Imports JsonSerializer = System.Text.Json.JsonSerializer
Imports ObneDor.Fw.Data.Mena
Imports DevExpress.Utils.Extensions


Partial Public Class PrepoctyOasis
    Implements IDisposable

    ''' <summary>
    ''' The catalog item is handled only when its rate object differs from the new one. Cards are
    ''' then handled one by one and skipped when their effective rate is already the new one: the
    ''' catalog's rate for dependent warehouses, the card's own rate for independent ones. The
    ''' change flags are set before PrepocetPredajnychCien so the recalculation sees a VAT change.
    ''' They are cleared at the end even when nothing was committed.
    ''' </summary>
    Private Sub ZmenaSadzbyDPH(katalog As tKatalog, novaSadzba As tDphSadzba, starePercento As Decimal, datumPlatnosti As Date, helper As tKatalog.CharakterCenyZmenaDPH, kartyNaPrepocet As List(Of tKarta))
        Dim zmeneneKarty As Boolean = False
        ' IsNot compares object references, so a different instance of the same rate still counts
        ' as a change.
        If katalog.DphSadzba IsNot novaSadzba Then
            katalog.ZmenaSadzbyDPH = True
            katalog.ZHromadnejFunkcie = True
            katalog.CharakterCienZmenaDPH = helper
            katalog.DphSadzba = novaSadzba
            PrepocetPredajnychCien(katalog, katalog.Uow)
            NastavDatumPlatnostiPrirazku(helper, katalog, datumPlatnosti)
            katalog.ZapisujCeny(True)
            zmeneneKarty = True
        End If
        For Each karta In kartyNaPrepocet.Where(Function(x) x.Sklad.Neviazany)
            If (Not karta.Sklad.NezavislaSadzbaDPH And katalog.DphSadzba Is novaSadzba) Or (karta.Sklad.NezavislaSadzbaDPH And karta.DphSadzba Is novaSadzba) Then
                Continue For
            End If
            karta.AplikacnaLogikaVypnuta = True
            karta.Katalog.ZmenaSadzbyDPH = True
            karta.ZHromadnejFunkcie = True
            karta.Katalog.CharakterCienZmenaDPH = helper
            ' Only an independent card whose current percentage equals the old one gets the new
            ' rate. With an old rate of 20 and a new one of 23, an independent card at 10 keeps 10
            ' but still has its prices recomputed. A card with no rate yields Nothing here, which
            ' the If treats as false.
            If karta.Sklad.NezavislaSadzbaDPH AndAlso karta.DphSadzba?.Percento = starePercento Then
                karta.DphSadzba = novaSadzba
            End If
            PrepocetPredajnychCien(karta, katalog.Uow)
            NastavDatumPlatnostiPrirazku(helper, karta, datumPlatnosti)
            karta.ZapisujCeny(True)
            zmeneneKarty = True
        Next

        katalog.AplikacnaLogikaVypnuta = True

        ' Changes to the catalog item and to every processed card are committed together through
        ' the catalog's unit of work.
        If zmeneneKarty Then
            katalog.Uow.CommitChanges()
        End If
        katalog.ZHromadnejFunkcie = False
        katalog.CharakterCienZmenaDPH = Nothing
        katalog.ZmenaSadzbyDPH = False
    End Sub

    ''' <summary>
    ''' Loops over price slots 1 to 8 and addresses properties by name. A card uses the "…Neviazana"
    ''' validity and markup properties, while the catalog item uses the plain ones. For example,
    ''' slot 3 on a card reads Prirazka3Neviazana and sets PlatnostCeny3Neviazana. A slot whose
    ''' character in helper is Nepoužívať is left unchanged.
    ''' </summary>
    Public Sub NastavDatumPlatnostiPrirazku(helper As tKatalog.CharakterCenyZmenaDPH, katalogKarta As XPObjectObneDor, datumPlatnosti As Date)
        ' Throws InvalidCastException if the object's Uow is not a UnitOfWorkEcoSun.
        Dim nastOasis As tNastaveniaOasisGlobal = CType(katalogKarta.Uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalOasis
        For i As Integer = 1 To 8
            Dim nazovChCeny As String = $"CharakterCeny{i}"
            Dim nazovPlCeny As String = $"PlatnostCeny{i}"
            Dim nazovPrirazka As String = $"Prirazka{i}"
            If TypeOf katalogKarta Is tKarta Then
                nazovPlCeny = $"PlatnostCeny{i}Neviazana"
                nazovPrirazka = $"Prirazka{i}Neviazana"
            End If
            ' A Nothing member value becomes 0 through CDec.
            Dim prirazka As Decimal = CDec(katalogKarta.GetMemberValue(nazovPrirazka))
            ' helper must expose properties CharakterCeny1 through CharakterCeny8, or CallByName
            ' throws.
            Dim ch As eCharakterCeny = CType(CallByName(helper, nazovChCeny, CallType.Get), eCharakterCeny)
            If ch <> eCharakterCeny.Nepoužívať Then
                katalogKarta.SetMemberValue(nazovPlCeny, datumPlatnosti)
                If TypeOf katalogKarta Is tKarta Then
                    ' For a card, the warehouse's unbound flag is passed; ZmenaSadzbyDPH only
                    ' sends cards from unbound warehouses, so it is True there. A catalog item
                    ' always passes False.
                    Call tKatalog.DajPrirazku(katalogKarta, i.ToString, (CType(katalogKarta, tKarta)).Sklad.Neviazany, nastOasis, prirazka, eZaokruhlenie.Nedefinovane)
                Else
                    Call tKatalog.DajPrirazku(katalogKarta, i.ToString, False, nastOasis, prirazka, eZaokruhlenie.Nedefinovane)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only ever sets ClearUpdateList to True, so the caller's value is kept while the object is
    ''' locked.
    ''' </summary>
    Private Sub PredClearUpdateList(ByRef theObject As Object, ByRef ClearUpdateList As Boolean)
        If Not CType(theObject, XPObjectObneDor).IsLocked(True) Then
            ClearUpdateList = True
        End If
    End Sub

    ''' <summary>
    ''' Drops null catalog items and keeps the first instance per Oid, returning before any query
    ''' when none remain. Cards are gathered per catalog, and the movement sums are loaded once for
    ''' all catalogs and handed to each catalog's PrepocetKompletKatalogKarty.
    ''' </summary>
    Friend Sub PrepocetKatalogovDavka(pKatalogy As IEnumerable(Of tKatalog), pKartyDavka As IEnumerable(Of tKarta))
        Dim zoznam As List(Of tKatalog) = (From pkat In pKatalogy.Where(Function(katalog) katalog IsNot Nothing).GroupBy(Function(katalog) katalog.Oid) Let katalog = pkat.First Select katalog).ToList
        If zoznam.Count = 0 Then
            Return
        End If
        Dim zoznamKatalogOid As List(Of Guid) = (From katalog In zoznam Select katalog.Oid).ToList
        Dim kartyProKatalogy As New Dictionary(Of Guid, tKarta)()

        ' Loads every stored card of the listed catalogs from uowPrepocet.
        For Each karta As tKarta In New XPQuery(Of tKarta)(uowPrepocet).Where(Function(o) zoznamKatalogOid.Contains(o.Katalog.Oid)).Select(Function(o) o).ToList
            kartyProKatalogy(karta.Oid) = karta
        Next
        ' Batch cards replace database cards with the same Oid, so their in-memory instances are
        ' used. Batch cards of catalogs not in the list are added too, but no catalog processes
        ' them.
        For Each karta As tKarta In pKartyDavka
            kartyProKatalogy(karta.Oid) = karta
        Next

        Dim kartyPodlaKatalogOid As Dictionary(Of Guid, List(Of tKarta)) = (From pkat In kartyProKatalogy.Values.GroupBy(Function(karta) karta.Katalog.Oid) Let skupina = pkat Select skupina.Key, skupina = skupina.ToList).ToDictionary(Function(skupina) skupina.Key, Function(skupina) skupina.skupina)
        Dim kartySaldoNaPrepocet As List(Of tKarta)
        Dim zoznamPrijemSum As List(Of PolSum) = DajPohybyKarietPreAktualizaciuKariet(zoznamKatalogOid)
        Dim zoznamPrijemObjSum As List(Of PolSumObj) = DajPohybyObjPreAktualizaciuKariet(zoznamKatalogOid)
        Dim zoznamDennyPredajSum As List(Of PolSumDenny) = DajDennyPredajPreAktualizaciuKariet(zoznamKatalogOid)

        For Each katalog In zoznam
            kartySaldoNaPrepocet = Nothing
            ' A catalog with no cards gets an empty list rather than Nothing.
            If Not kartyPodlaKatalogOid.TryGetValue(katalog.Oid, kartySaldoNaPrepocet) Then
                kartySaldoNaPrepocet = New List(Of tKarta)
            End If
            katalog.PrepocetKompletKatalogKarty(zoznamPrijemSum, zoznamPrijemObjSum, zoznamDennyPredajSum, kartySaldoNaPrepocet)
        Next

    End Sub


    ''' <summary>
    ''' Which catalogs are processed: an explicit Oid list wins. Otherwise lenTrebaPrepocet picks
    ''' catalogs whose card or the catalog itself is flagged TrebaPrepocet, deduplicated; without
    ''' either, every catalog is processed. Orphans are removed in the fresh unit of work before the
    ''' list is built.
    ''' </summary>
    Public Function PrepocetStavovPriemCenyVsetky2a(lenTrebaPrepocet As Boolean, Optional zoznamKatalogOid As List(Of Guid) = Nothing) As StringBuilder
        Dim txt As New StringBuilder
        Dim nazovHlavnejCinnosti As String = "Prepočet stavov a priemerných cien"
        RaiseEvent Priebeh(nazovHlavnejCinnosti, "Načítanie skladových kariet", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        ZmazSirotyPol(uowPrepocet)
        Dim qkartyVsetky = (New XPQuery(Of tKarta)(uowPrepocet)).Select(Function(qkarty) qkarty)

        Dim zoznamKatalogOidKuPrepoctu As List(Of Guid)
        If zoznamKatalogOid Is Nothing Then
            If lenTrebaPrepocet Then
                zoznamKatalogOidKuPrepoctu = (From k In New XPQuery(Of tKarta)(uowPrepocet).Where(Function(k) k.TrebaPrepocet Or k.Katalog.TrebaPrepocet) Select k.Katalog.Oid).Distinct.ToList
            Else
                zoznamKatalogOidKuPrepoctu = (From k In New XPQuery(Of tKatalog)(uowPrepocet) Select k.Oid).ToList
            End If
        Else
            zoznamKatalogOidKuPrepoctu = zoznamKatalogOid
        End If

        Dim pocetKariet As Integer = zoznamKatalogOidKuPrepoctu.Count
        DataSpolFun.ZapisLog(oAplikaciaData, "Funkcia", "Prepočet OASIS", $"Prepočet stavov a priemerných cien ({pocetKariet} kariet)", "", Nothing)
        RaiseEvent Priebeh(nazovHlavnejCinnosti, String.Empty, (pocetKariet).ToString, -10, True, False)
        Dim pocitadlo As Integer = 0
        Dim k1 As tKatalog = Nothing
        For Each oid As Guid In zoznamKatalogOidKuPrepoctu
            ' The flag is reset before leaving, so the next run does not stop at once, and the log
            ' records how far the run got.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                DataSpolFun.ZapisLog(oAplikaciaData, "Funkcia", "Prepočet OASIS", $"Prerušený prepočet stavov a priemerných cien", $"Na zázname {pocitadlo}", Nothing)
                Exit For
            End If
            pocitadlo += 1
            ' Every 10000th item the unit of work is replaced, which releases the objects loaded
            ' so far. This is why the loop works from Oids and reloads each object from the
            ' current session.
            If pocitadlo Mod 10000 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            End If
            k1 = uowPrepocet.GetObjectByKey(Of tKatalog)(oid)
            ' A catalog deleted after the Oid list was built comes back as Nothing and is skipped.
            If k1 IsNot Nothing Then
                RaiseEvent Priebeh($"{pocitadlo}/{pocetKariet} Karta {k1.Cislo}", String.Empty, String.Empty, pocitadlo, True, False)
                k1.PrepocetJednejKomplet(Nothing, Nothing, Nothing, Nothing)
            End If
        Next 'k

        If uowPrepocet IsNot Nothing Then uowPrepocet.Dispose()
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return txt
    End Function

    ''' <summary>
    ''' Recalculates reserved and contracted quantities for every card, without filtering. Unlike
    ''' the average-price run, it writes a header and a cancellation notice into the returned text.
    ''' </summary>
    Public Function PrepocetStavovObjednavok() As StringBuilder
        Dim txt As New StringBuilder
        Dim nazovHlavnejCinnosti As String = "Prepočet rezervovaného a kontrahovaného množstva"
        RaiseEvent Priebeh(nazovHlavnejCinnosti, "Načítanie skladových kariet", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        Dim qkarty = New XPQuery(Of tKarta)(uowPrepocet)
        Dim zoznamOid As List(Of Guid) = (From k In qkarty Select k.Oid).ToList
        Dim pocetKariet As Integer = zoznamOid.Count
        If pocetKariet > 0 Then txt.AppendLine($"&W{nazovHlavnejCinnosti} ({pocetKariet})")
        RaiseEvent Priebeh(nazovHlavnejCinnosti, String.Empty, (pocetKariet).ToString, -10, True, False)
        Dim pocitadlo As Integer = 0
        Dim k1 As tKarta = Nothing
        For Each kartaOid As Guid In zoznamOid
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                txt.AppendLine($"&VPrepočet bol prerušený ({pocitadlo}/{pocetKariet})")
                Exit For
            End If
            pocitadlo += 1
            If pocitadlo Mod 10000 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            End If
            k1 = uowPrepocet.GetObjectByKey(Of tKarta)(kartaOid)
            ' Katalog?. lets a card without a catalog item still produce a progress message.
            RaiseEvent Priebeh($"{pocitadlo}/{pocetKariet} Karta {k1.Katalog?.Cislo}", String.Empty, String.Empty, pocitadlo, True, False)
            k1.PrepocetJednejStavyObj()
        Next 'k

        If uowPrepocet IsNot Nothing Then uowPrepocet.Dispose()
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return txt
    End Function

    ''' <summary>
    ''' Looks up the batch stock row of a card in uowPrepocet; XPO FindObject returns Nothing when
    ''' no row matches.
    ''' </summary>
    Private Function DajKartaSarza(kp As KartaSarzaHlpr) As tKartaStavSarza
        Return uowPrepocet.FindObject(Of tKartaStavSarza)(CriteriaOperator.Parse("Karta=? and Sarza=?", kp.Karta, kp.Sarza))
    End Function
    ''' <summary>
    ''' Looks up the same kind of row for a card and storage position; the parameters fill the ?
    ''' marks in order.
    ''' </summary>
    Private Function DajKartaPozicia(kp As KartaPoziciaHlpr) As tKartaStavPozicia
        Return uowPrepocet.FindObject(Of tKartaStavPozicia)(CriteriaOperator.Parse("Karta=? and SkladovaPozicia=?", kp.Karta, kp.Pozicia))
    End Function

    ''' <summary>
    ''' For a calendar application year, returns the accounting years starting in that year or
    ''' earlier, ordered by name. Otherwise it returns the years starting on or before the
    ''' application year's start date, ordered by start. CInt throws if oAplikaciaData.Rok is not
    ''' numeric.
    ''' </summary>
    Private Function DajUctovneRoky() As IReadOnlyCollection(Of String)
        Dim qRoky = New XPQuery(Of tUctovnyRok)(uowPrepocet)
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim uctovnyRok As Integer = CInt(oAplikaciaData.Rok)
            Return (From rok In qRoky Where rok.Zaciatok.Year <= uctovnyRok Order By rok.Nazov Select rok.Nazov).ToList
        Else
            Dim rokuZaciatok As Date = oAplikaciaData.ROT.AppRok.RokuZaciatok
            Return (From rok In qRoky Where rok.Zaciatok <= rokuZaciatok Order By rok.Zaciatok Select rok.Nazov).ToList
        End If
    End Function

End Class
