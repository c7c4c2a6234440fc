' Corrects the purchase movements of an item that falls inside a stock card's initial purchase
' state. The item's old movements are replaced by at most one new movement. The card's marked
' initial purchase absorbs the net difference, after OverKorekciuPociatocneho confirms that no
' quantity would go negative. When SynchronizujHistorickuPolozku returns False, it has changed
' nothing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports ObneDor
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

    Private Shared Function SynchronizujHistorickuPolozku(pol As tPol, stare As List(Of tPolFsNakup), realizovany As Boolean, datum As Date, org As Guid, prijem As Decimal, vydaj As Decimal) As Boolean
        Dim _pohyb = stare.FirstOrDefault() : Dim _uow = pol.Uow : Dim _karta = pol.SkladKarta : Dim _stav = CType(If(realizovany, eStavPohybuNakupu.Realizovany, eStavPohybuNakupu.Planovany), eStavPohybuNakupu)

        Dim _zostava = stare.Where(Function(p) p.StavPohybu = eStavPohybuNakupu.Pociatocny).ToList()
        ' With no initial-state movements, the item is handled here only if it is an existing
        ' record, the card has a marked initial purchase, the date is not after NakupyOd, and no
        ' old movement is realized; otherwise the function returns False.
        If _zostava.Count = 0 Then
            If pol.NovyZaznam OrElse _karta.NakupyPociatocnyNakupOid.Equals(Guid.Empty) OrElse datum.Date > _karta.NakupyOd.Date OrElse stare.Any(Function(p) p.StavPohybu = eStavPohybuNakupu.Realizovany) Then Return False
        End If
        If _karta.NakupyPrenosRozpracovany Then Throw New ExceptionValidaciaCommit("Dokončite rozpracovanú ročnú aktualizáciu nákupov.")
        If _zostava.Any(Function(p) p.Karta IsNot _karta) OrElse datum.Date > _karta.NakupyOd.Date Then
            Throw New ExceptionValidaciaCommit("Presun dokladu zahrnutého v počiatočnom stave na inú kartu alebo za hranicu zavedenia vyžaduje riadenú rekonštrukciu.")
        End If
        If ZoznamVyberu(pol) IsNot Nothing Then Throw New ExceptionValidaciaCommit("Historická korekcia počiatočného stavu nemôže spätne čerpať novú rezerváciu. Použite aktuálny výdaj alebo rekonštrukciu histórie.")

        ' When the totals are unchanged and every old movement's card is mid-transfer, nothing
        ' needs rewriting.
        If stare.Count > 0 AndAlso stare.All(Function(p) p.Karta.NakupyPrenosRozpracovany) AndAlso stare.Sum(Function(p) p.Prijem_mj) = prijem AndAlso stare.Sum(Function(p) p.Vydaj_mj) = vydaj Then Return True
        Dim _nakup = Najdi(Of tKartaStavNakup)(_uow, _karta.NakupyPociatocnyNakupOid)
        If _nakup Is Nothing Then Throw New ExceptionValidaciaCommit("Chýba označený počiatočný nákup pre historickú opravu.")
        ' Planned items add nothing to the initial state. Example: a realized item with prijem 10
        ' and vydaj 2 gives a target of 8; initial movements netting 5 give a difference of 3.
        Dim _cielovyPociatocny = If(realizovany, prijem - vydaj, 0D) : Dim _rozdiel = _cielovyPociatocny - _zostava.Sum(Function(p) p.Prijem_mj - p.Vydaj_mj)
        OverKorekciuPociatocneho(_nakup, _rozdiel)
        Povol(_nakup) : _nakup.PociatocnyStav_mj += _rozdiel
        ' An uncovered initial purchase becomes a regular one once its initial quantity turns
        ' positive.
        If _nakup.DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny AndAlso _nakup.PociatocnyStav_mj > 0 Then _nakup.DruhPovodu = eDruhPovoduNakupu.Pociatocny
        ' All old movements are deleted. When both quantities are zero, no replacement movement is
        ' created.
        For Each _p In stare : Povol(_p) : _uow.Delete(_p) : Next
        If prijem <> 0 OrElse vydaj <> 0 Then
            Dim _kat = VytvorPohyb(pol, If(realizovany, _nakup, Nothing), Nothing, prijem, vydaj, _stav, datum, org)
            If Not realizovany Then _kat.Sposob = eSposobPohybuNakupu.Nepokryty
        End If
        VyrovnajPociatocnyDeficit(_karta, True)
        Return True
    End Function
    Private Shared Sub OverKorekciuPociatocneho(n As tKartaStavNakup, rozdiel As Decimal)
        ' Uncovered initial purchases skip the non-negativity checks.
        If n.DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny Then Dotkni(n.Karta) : Return
        ' Example: Volne_mj of 2 with a difference of -3 leaves -1, so this throws. The value from
        ' NajmensiHistorickyStav is checked the same way.
        If n.PociatocnyStav_mj + rozdiel < 0 OrElse n.Stav_mj + rozdiel < 0 OrElse n.Volne_mj + rozdiel < 0 OrElse NajmensiHistorickyStav(n, False) + rozdiel < 0 Then
            Throw New ExceptionValidaciaCommit("Historická oprava zasahuje do vydanej alebo rezervovanej zásoby. Najprv opravte nadväzujúce výdaje alebo rezervácie.")
        End If
        Dotkni(n.Karta)
    End Sub

End Class
