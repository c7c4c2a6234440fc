' Brings one warehouse's cards from the head-office database into the local one. It picks the
' cards by comparing last-change dates on both sides, then copies each through
' AktualizaciaKartaUplna. The four counters handed to that call feed the closing log lines. Both
' units of work run with AplikacnaLogikaVypnuta set. When pCezGUI is set, the same progress is
' raised as status, start, progress and end events. The result is (True, empty) on success or
' (False, message) when the warehouse, a unit of work or the local warehouse is missing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

' Written from its caller (RemoteDataEcoSunAktualizaciaCiselniky.AktualizaciaSkladuWrapper, the quick refresh used when no
' full update is asked for): the warehouse update from the head office that transfers only the cards that are new or
' were changed at the head office (card or its catalogue) after the local copy, card by card as AktualizaciaCelySkladUplna.
Partial Public Class RemoteDataEcoSun

    Public Function AktualizaciaCelySkladRychla(pSkladCislo As String, pCezGUI As Boolean) As (Boolean, String)
        If pSkladCislo.IsEmpty Then Return (False, "Nie je zadaný sklad")
        Dim aRemoteDbContext = VratNoveRemoteUow()
        Dim aLocalDbContext = VratNoveLokalneUow()

        If aRemoteDbContext Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť remote Uow")
        End If

        If aLocalDbContext Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť lokálne Uow")
        End If

        ' Set before anything is loaded or written, so every query and card copy below runs with
        ' it on.
        aRemoteDbContext.AplikacnaLogikaVypnuta = True
        aLocalDbContext.AplikacnaLogikaVypnuta = True

        Dim aSprava As String = $"Začiatok rýchlej aktualizácie skladu ""{pSkladCislo}"" z centrály."
        Call Log(aSprava)

        If pCezGUI Then
            RaiseEvent OnAktualizaciaStatus(ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(ErrorType.Information, aSprava, String.Empty)
        End If

        ' The local warehouse must already exist, because each copied card is attached to it
        ' through aLocalSklad.
        Dim aLocalSklad As tSklad = aLocalDbContext.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", pSkladCislo))
        If aLocalSklad Is Nothing Then
            Dim aChyba As String = $"Nenašiel sa na lokály sklad ""{pSkladCislo}"""
            Call Log(aChyba)
            Return (False, aChyba)
        End If

        ' Last change of each local card of the warehouse (card or its catalogue, whichever is later).
        Dim aLokalneZmeny As New Dictionary(Of Guid, Date)
        ' A card's effective change is the later of its own and its catalogue's LogDatumZmeny. For
        ' example, card 1 March and catalogue 5 March gives 5 March. A card with no catalogue uses
        ' its own date. ToList materialises the query before the loop.
        For Each k In (From karta In aLocalDbContext.Query(Of tKarta)()
                       Where karta.Sklad.Cislo = pSkladCislo
                       Select karta.Oid, karta.LogDatumZmeny, KatalogZmena = If(karta.Katalog Is Nothing, karta.LogDatumZmeny, karta.Katalog.LogDatumZmeny)).ToList
            aLokalneZmeny(k.Oid) = If(k.KatalogZmena > k.LogDatumZmeny, k.KatalogZmena, k.LogDatumZmeny)
        Next

        ' Head-office cards that the local warehouse lacks or whose card/catalogue changed later than the local copy.
        Dim aRemoteKarty As New List(Of Guid)
        For Each k In (From karta In aRemoteDbContext.Query(Of tKarta)()
                       Where karta.Sklad.Cislo = pSkladCislo
                       Select karta.Oid, karta.LogDatumZmeny, KatalogZmena = If(karta.Katalog Is Nothing, karta.LogDatumZmeny, karta.Katalog.LogDatumZmeny)).ToList
            Dim aRemoteZmena As Date = If(k.KatalogZmena > k.LogDatumZmeny, k.KatalogZmena, k.LogDatumZmeny)
            Dim aLokalnaZmena As Date
            ' A card is taken when its Oid has no local copy or the head-office date is strictly
            ' later. For example, remote 10 March against local 5 March is copied, while equal
            ' dates are skipped. Local cards absent at the head office are neither listed nor
            ' removed here.
            If Not aLokalneZmeny.TryGetValue(k.Oid, aLokalnaZmena) OrElse aRemoteZmena > aLokalnaZmena Then
                aRemoteKarty.Add(k.Oid)
            End If
        Next

        Dim aPocetNovychKatalogov As Integer = 0
        Dim aPocetAktualizovanychKatalogov As Integer = 0
        Dim aPocetNovychKariet As Integer = 0
        Dim aPocetAktualizovanychKariet As Integer = 0
        ' The start time is taken after the selection, so the reported duration covers only the
        ' copying.
        Dim aCasZaciatku As Date = Now
        ' The total counts only the selected cards, so the progress events run from 1 to this
        ' number.
        Dim aPocetVsetkychKariet As Integer = aRemoteKarty.Count
        Call Log("Počet: " & aPocetVsetkychKariet)

        Dim aCounter As Integer
        If pCezGUI Then RaiseEvent OnAktualizaciaSkladZaciatok(aPocetVsetkychKariet)

        For Each aRemoteKartaOid As Guid In aRemoteKarty
            Call AktualizaciaKartaUplna(aLocalDbContext, aRemoteDbContext, aLocalSklad, aRemoteKartaOid, aPocetNovychKatalogov, aPocetAktualizovanychKatalogov, aPocetNovychKariet, aPocetAktualizovanychKariet, pCezGUI, Nothing, Nothing, Nothing)
            ' Committing after each card keeps the cards already copied saved even if a later card
            ' fails.
            aLocalDbContext.CommitChanges()
            aCounter += 1
            If pCezGUI Then RaiseEvent OnAktualizaciaSkladPriebeh(aCounter)
        Next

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

End Class
