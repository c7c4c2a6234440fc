' Checks how the purchase states and reservations of each stock card are carried from an older
' year's unit of work into a newer year's unit of work, and works out the carried amounts.
' PripravRocnyPrenos first checks the years, the permission and that both units of work are free
' of pending objects. It then pairs source and target cards by Oid and, for each purchase
' identity, derives the new initial amount, its origin kind and each reservation's new initial
' remainder. It throws ExceptionValidaciaCommit when the target year has already used more than
' the update would leave. OznacRozpracovanyPrenos runs that preparation only as a check and for
' its card pairs, then flags and commits the paired target cards.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

    ''' <summary>
    ''' Returns one RocnyNakup per purchase identity that needs a change and fills karty with
    ''' (source card, target card) pairs. Item2 is never Nothing, because a missing target card is
    ''' either skipped or rejected. With dovolNoveKarty set, every missing target card is skipped
    ''' unchecked.
    ''' </summary>
    Private Shared Function PripravRocnyPrenos(ByVal zdroj As UnitOfWorkEcoSun, ByVal ciel As UnitOfWorkEcoSun, ByVal rokCiel As Integer, ByRef karty As List(Of Tuple(Of tKarta, tKarta)), Optional ByVal dovolNoveKarty As Boolean = False) As List(Of RocnyNakup)

        ' The target unit of work must be for exactly rokCiel, and the source must be for an
        ' earlier year, so equal years are rejected.
        If rokCiel <> Rok(ciel) OrElse rokCiel <= Rok(zdroj) Then Throw New ExceptionValidaciaCommit("Nákupy sa prenášajú zo staršieho do zvoleného novšieho roka.")
        OverPravo(zdroj, "FENREVEL_AktualizaciaRoka")
        ' Neither unit of work may hold pending objects, so the lists read below reflect only
        ' stored data.
        If zdroj.GetObjectsToSave().Count <> 0 OrElse ciel.GetObjectsToSave().Count <> 0 Then Throw New ExceptionValidaciaCommit("Ročný prenos vyžaduje uložené údaje a samostatné čisté UOW.")
        Atomicky(ciel)

        Dim zdrojovyRok As Integer = Rok(zdroj)
        Dim zdrojovyNakupy As Boolean = Zapnute(zdroj)
        ' When purchases are off in the source, the source states, reservations and history stay
        ' empty. Every card is then carried as one block of Stav12.
        Dim stavy As List(Of tKartaStavNakup) = If(zdrojovyNakupy, Riadky(Of tKartaStavNakup)(zdroj, New XPQuery(Of tKartaStavNakup)(zdroj)), New List(Of tKartaStavNakup)())
        Dim cielStavy As List(Of tKartaStavNakup) = Riadky(Of tKartaStavNakup)(ciel, New XPQuery(Of tKartaStavNakup)(ciel))
        Dim zdrojoveRezervacie As List(Of tRezervaciaNakupu) = If(zdrojovyNakupy, Riadky(Of tRezervaciaNakupu)(zdroj, New XPQuery(Of tRezervaciaNakupu)(zdroj)), New List(Of tRezervaciaNakupu)())
        Dim cieloveRezervacie As List(Of tRezervaciaNakupu) = Riadky(Of tRezervaciaNakupu)(ciel, New XPQuery(Of tRezervaciaNakupu)(ciel))
        ' These are realized movements with no purchase attached. The source states still count
        ' their Vydaj_mj while Stav12 does not, so it is subtracted in the balance check and from
        ' the card-keyed identity.
        Dim historiePolozky As List(Of tPolFsNakup) = If(zdrojovyNakupy, New XPQuery(Of tPolFsNakup)(zdroj).Where(Function(p) p.Nakup Is Nothing AndAlso p.StavPohybu = eStavPohybuNakupu.Realizovany).ToList(), New List(Of tPolFsNakup)())
        ' Only target history of kind VyrovnaniePociatocneho is kept. Per purchase, its Prijem_mj
        ' minus Vydaj_mj becomes pouzite below.
        Dim cielovaHistoria As List(Of tPolFsNakup) = Riadky(Of tPolFsNakup)(ciel, New XPQuery(Of tPolFsNakup)(ciel).
            Where(Function(p) p.Sposob = eSposobPohybuNakupu.VyrovnaniePociatocneho))
        karty = New List(Of Tuple(Of tKarta, tKarta))()
        For Each k In New XPQuery(Of tKarta)(zdroj).ToList().Where(Function(xk) xk.Katalog.Charakter <> eCharakterKarty.Neskladová)
            ' A card with a nonzero daily issue stops the whole transfer.
            If k.VydajDenny <> Decimal.Zero Then Throw New ExceptionValidaciaCommit("Pred ročným prenosom dokončite dennú uzávierku SHOP.")
            Dim zdrojovePrijate As Decimal = historiePolozky.Where(Function(p) p.Karta Is k).Sum(Function(p) p.Vydaj_mj)
            ' The card's source Stav_mj total, less the unassigned issues, must equal Stav12.
            ' Example: states 7 and 5 with an issue of 2 give 10, so Stav12 must be 10.
            If zdrojovyNakupy AndAlso stavy.Where(Function(n) n.Karta Is k).Sum(Function(n) n.Stav_mj) - zdrojovePrijate <> k.Stav12 Then Throw New ExceptionValidaciaCommit("Nákupy zdrojovej karty nesúhlasia so skladom. Najprv vykonajte kontrolovaný prepočet.")
            Dim cielova As tKarta = ciel.GetObjectByKey(Of tKarta)(k.Oid)
            If cielova Is Nothing Then
                If dovolNoveKarty Then Continue For
                ' A missing target card is tolerated only when it carries nothing: Stav12 is zero
                ' and it has no source purchase state.
                If k.Stav12 = Decimal.Zero AndAlso Not stavy.Any(Function(n) n.Karta Is k) Then Continue For
                Throw New ExceptionValidaciaCommit("Do cieľového roka nebola prenesená skladová karta s otvoreným stavom.")
            End If
            karty.Add(Tuple.Create(k, cielova))
        Next

        Dim vysledky As New List(Of RocnyNakup)()
        For Each p In karty
            Dim karta = p.Item1
            Dim cieloveKarta = p.Item2
            Dim vydajMieru = historiePolozky.Where(Function(v) v.Karta Is karta).Sum(Function(v) v.Vydaj_mj)
            ' First looks for a target state on the same card. When none exists and the target
            ' card has a nonzero Stav00, it looks for a live, non-carried target state whose own
            ' Oid equals the card's Oid.
            Dim zdrojovy = cielStavy.FirstOrDefault(Function(n) n.Karta.Oid = karta.Oid)
            If zdrojovy Is Nothing AndAlso p.Item2.Stav00 <> Decimal.Zero Then zdrojovy = cielStavy.FirstOrDefault(Function(n) n.Oid = karta.Oid AndAlso n.PrenesenaZRoka = 0 AndAlso Not n.IsDeleted)
            ' Open carry moves the whole card as one block. It always applies when source
            ' purchases are off; otherwise it needs a found target state and either a nonzero
            ' target Stav00 or a state that came from an earlier transfer.
            Dim prenesteOtvorene = CType(Not zdrojovyNakupy OrElse (zdrojovy IsNot Nothing AndAlso (p.Item2.Stav00 <> Decimal.Zero OrElse zdrojovy.PrenesenaZRoka <> 0)), Boolean)
            Dim identity As List(Of Guid)
            If prenesteOtvorene Then
                If zdrojovy Is Nothing Then zdrojovy = cielStavy.SingleOrDefault(Function(n) n.Karta.Oid = karta.Oid AndAlso n.PrenesenaZRoka = Rok(zdroj) AndAlso Not n.IsDeleted)
                ' The block is identified by the found target state's Oid, or by the card's Oid
                ' when there is none.
                identity = New List(Of Guid) From {If(zdrojovy Is Nothing, karta.Oid, zdrojovy.Oid)}
            Else
                ' The identities are the live, non-carried source states of the card plus a live,
                ' non-carried target state keyed by the card's Oid. The card's Oid is added when
                ' there are unassigned issues, because they are subtracted from that identity.
                ' Distinct merges an Oid that comes from both sides.
                identity = stavy.Where(Function(n) n.Karta Is karta AndAlso n.PrenesenaZRoka = 0 AndAlso Not n.IsDeleted).Select(Function(n) n.Oid).Concat(
                    cielStavy.Where(Function(n) n.Oid = karta.Oid AndAlso n.PrenesenaZRoka = 0 AndAlso Not n.IsDeleted).Select(Function(n) n.Oid)).ToList()
                If vydajMieru > Decimal.Zero Then identity.Add(karta.Oid)
                identity = identity.Distinct().ToList()
            End If
            For Each nakup As Guid In identity
                Dim zdrojovyPrenesenyStav = If(prenesteOtvorene, Nothing, stavy.FirstOrDefault(Function(n) n.Karta Is karta AndAlso n.Oid = nakup AndAlso Not n.IsDeleted))
                Dim cielovyStav As tKartaStavNakup = cielStavy.FirstOrDefault(Function(n) n.Oid = nakup AndAlso Not n.IsDeleted)

                ' A target state carried from any year other than the source year stops the
                ' transfer.
                If cielovyStav IsNot Nothing AndAlso cielovyStav.PrenesenaZRoka <> 0 AndAlso cielovyStav.PrenesenaZRoka <> zdrojovyRok Then Throw New ExceptionValidaciaCommit("Cieľový nákup pochádza z iného ročného prenosu.")
                ' In open carry the carried amount is Stav12. Otherwise it is the source Stav_mj,
                ' less the unassigned issues, which apply only to the card-keyed identity.
                Dim preneseny As Decimal = If(prenesteOtvorene, karta.Stav12, (If(zdrojovyPrenesenyStav Is Nothing, Decimal.Zero, zdrojovyPrenesenyStav.Stav_mj) - If(nakup = karta.Oid, vydajMieru, Decimal.Zero)))
                If cielovyStav Is Nothing AndAlso preneseny = Decimal.Zero Then Continue For
                ' This is the part of the target's initial amount that came from the source, which
                ' the new carried amount replaces.
                Dim pociatocnyVyjadrenyVZdroji = If(cielovyStav Is Nothing, Decimal.Zero, If(cielovyStav.PrenesenaZRoka = 0, If(prenesteOtvorene, p.Item2.Stav00, cielovyStav.PociatocnyStav_mj), cielovyStav.PrenesenyZaklad_mj))
                ' Example: a target PociatocnyStav_mj of 10, a PrenesenyZaklad_mj of 10 and a
                ' preneseny of 12 give 10 + 12 - 10 = 12. With no target state, the result is just
                ' preneseny.
                Dim pociatocny = (If(cielovyStav Is Nothing, Decimal.Zero, cielovyStav.PociatocnyStav_mj) + preneseny) - pociatocnyVyjadrenyVZdroji
                Dim druh = If(zdrojovyPrenesenyStav IsNot Nothing, zdrojovyPrenesenyStav.DruhPovodu, If(cielovyStav IsNot Nothing, cielovyStav.DruhPovodu, eDruhPovoduNakupu.Pociatocny))
                ' A negative initial amount makes the kind uncovered. A positive one cannot stay
                ' uncovered, and zero keeps the inherited kind.
                If pociatocny < 0 Then druh = eDruhPovoduNakupu.NepokrytyPociatocny
                If pociatocny > 0 AndAlso druh = eDruhPovoduNakupu.NepokrytyPociatocny Then druh = eDruhPovoduNakupu.Pociatocny
                Dim pouzite = If(cielovyStav Is Nothing, Decimal.Zero, cielovaHistoria.Where(Function(x) x.Nakup IsNot Nothing AndAlso x.Nakup.Oid = nakup).Sum(Function(x) x.Prijem_mj - x.Vydaj_mj))
                Dim zmenaNeuzavrete = pociatocny + If(cielovyStav Is Nothing, Decimal.Zero, cielovyStav.Prijem_mj - cielovyStav.Vydaj_mj)
                ' This is the target's net movement after the new initial amount, less what the
                ' balancing history already used. Example: pociatocny 5, Vydaj 8 and Prijem 0 give
                ' -3, which is rejected unless the kind is uncovered.
                Dim zniz = zmenaNeuzavrete - pouzite
                If zniz < Decimal.Zero AndAlso druh <> eDruhPovoduNakupu.NepokrytyPociatocny Then Throw New ExceptionValidaciaCommit("Znížený zdrojový stav už bol v cieľovom roku vydaný.")
                ' A target purchase that has already been issued or reserved cannot be turned into
                ' an uncovered initial one.
                If druh = eDruhPovoduNakupu.NepokrytyPociatocny AndAlso cielovyStav IsNot Nothing AndAlso cielovyStav.DruhPovodu <> eDruhPovoduNakupu.NepokrytyPociatocny AndAlso (cielovyStav.Vydaj_mj <> Decimal.Zero OrElse cielovyStav.Rezervovane_mj <> Decimal.Zero) Then Throw New ExceptionValidaciaCommit("Už použitý nákup nemožno zmeniť na nepokrytý počiatočný výdaj.")
                ' The lowest historical balance is shifted by the change in the initial amount and
                ' must not drop below zero.
                If cielovyStav IsNot Nothing AndAlso druh <> eDruhPovoduNakupu.NepokrytyPociatocny AndAlso NajmensiHistorickyStav(cielovyStav, True) + pociatocny - cielovyStav.PociatocnyStav_mj < Decimal.Zero Then Throw New ExceptionValidaciaCommit("Ročná aktualizácia by vytvorila záporný historický stav cieľa.")
                Dim vysledok As New RocnyNakup With {.Zdroj = zdrojovyPrenesenyStav, .Ciel = cielovyStav, .Karta = p.Item2, .Pociatocny = pociatocny, .Preneseny = preneseny, .Identita = nakup, .Druh = druh}
                Dim zdroje As List(Of tRezervaciaNakupu) = zdrojoveRezervacie.Where(Function(r) r.Nakup.Karta Is karta AndAlso r.Nakup.Oid = nakup AndAlso Not r.IsDeleted).ToList()
                ' Source reservations of this purchase are joined with target ones. In open carry
                ' these are all non-carried reservations of the card, deleted ones included;
                ' otherwise they are the live reservations of this purchase.
                Dim identityRezervacii As List(Of Guid) = zdroje.Select(Function(r) r.Oid).Concat(
                    cieloveRezervacie.Where(Function(r) If(prenesteOtvorene, r.Nakup.Karta.Oid = karta.Oid AndAlso r.PrenesenaZRoka = 0, r.Nakup.Oid = nakup) AndAlso (prenesteOtvorene OrElse Not r.IsDeleted)).Select(Function(r) r.Oid)).Distinct().ToList()
                ' The total starts at the non-carried target reservations' remainders on the card
                ' and then takes each reservation's change.
                Dim zasoba = cieloveRezervacie.Where(Function(r) r.Nakup.Karta.Oid = karta.Oid AndAlso r.PrenesenaZRoka = 0).Sum(Function(r) r.Zostatok_mj)
                For Each rezervacia In identityRezervacii
                    Dim zdrojovaPrenesenaRezervacia = zdroje.FirstOrDefault(Function(r) r.Oid = rezervacia)
                    Dim cielovaPrenesenaRezervacia = cieloveRezervacie.FirstOrDefault(Function(r) r.Oid = rezervacia)
                    Dim zdrojovyZostatok = If(zdrojovaPrenesenaRezervacia Is Nothing, Decimal.Zero, zdrojovaPrenesenaRezervacia.Zostatok_mj)
                    If cielovaPrenesenaRezervacia Is Nothing AndAlso zdrojovyZostatok = Decimal.Zero Then Continue For
                    Dim pociatocnyZostatok = If(cielovaPrenesenaRezervacia Is Nothing, Decimal.Zero, If(cielovaPrenesenaRezervacia.PrenesenaZRoka = 0, cielovaPrenesenaRezervacia.PociatocnyZostatok_mj, cielovaPrenesenaRezervacia.PrenesenyZostatok_mj))
                    ' As with purchases, the source remainder replaces the part of the target
                    ' reservation's baseline that came from the source.
                    Dim zmenaRezervacie = If(cielovaPrenesenaRezervacia Is Nothing, Decimal.Zero, cielovaPrenesenaRezervacia.PociatocnyZostatok_mj) + zdrojovyZostatok - pociatocnyZostatok
                    ' The new initial remainder may not fall below Cerpane plus Narusene minus
                    ' Rezervovane.
                    Dim zmenaNeuzavreteRezervacia = If(cielovaPrenesenaRezervacia Is Nothing, Decimal.Zero, cielovaPrenesenaRezervacia.Cerpane_mj + cielovaPrenesenaRezervacia.Narusene_mj - cielovaPrenesenaRezervacia.Rezervovane_mj)
                    If zmenaRezervacie < zmenaNeuzavreteRezervacia Then Throw New ExceptionValidaciaCommit("Znížená rezervácia už bola v cieľovom roku čerpaná.")
                    ' The value is raised so that the released quantity stays covered too.
                    ' Example: a change of 4, an amount of 3 already used and 2 released give 5.
                    zmenaRezervacie = Math.Max(zmenaRezervacie, zmenaNeuzavreteRezervacia + If(cielovaPrenesenaRezervacia Is Nothing, Decimal.Zero, cielovaPrenesenaRezervacia.Uvolnene_mj))
                    ' The reservation's customer must already exist in the target under the same
                    ' Oid.
                    If zdrojovaPrenesenaRezervacia IsNot Nothing AndAlso ciel.GetObjectByKey(Of tOrganizacia)(zdrojovaPrenesenaRezervacia.Organizacia.Oid) Is Nothing Then Throw New ExceptionValidaciaCommit("Chýba zákazník prenášanej rezervácie.")
                    zasoba += zmenaRezervacie - zmenaNeuzavreteRezervacia - (If(cielovaPrenesenaRezervacia Is Nothing, Decimal.Zero, cielovaPrenesenaRezervacia.Uvolnene_mj))
                    vysledok.Rezervacie.Add(New RocnaRezervacia With {.Zdroj = zdrojovaPrenesenaRezervacia, .Ciel = cielovaPrenesenaRezervacia,
                                            .Pociatocny = zmenaRezervacie, .Preneseny = zdrojovyZostatok})
                Next
                ' The adjusted reservation total for the card must fit within zniz, which counts
                ' as zero when it is negative.
                If zasoba > Math.Max(Decimal.Zero, zniz) Then Throw New ExceptionValidaciaCommit("Ročná aktualizácia by zasiahla do rezervovanej zásoby cieľa.")
                vysledky.Add(vysledok)
            Next
        Next
        Return vysledky
    End Function

    ''' <summary>
    ''' Returns early when purchases are off in both years. The preparation runs with missing target
    ''' cards allowed, so any validation failure throws before a card is flagged. Its results are
    ''' discarded and only the pairs are used.
    ''' </summary>
    Public Shared Sub OznacRozpracovanyPrenos(ByVal zdroj As UnitOfWorkEcoSun, ByVal ciel As UnitOfWorkEcoSun, ByVal rokCiel As Integer)
        If Zapnute(zdroj) = False AndAlso Zapnute(ciel) = False Then Return
        Dim data As List(Of Tuple(Of tKarta, tKarta)) = Nothing
        PripravRocnyPrenos(zdroj, ciel, rokCiel, data, True)

        Dim identity As List(Of Guid) = data.Select(Function(p) p.Item2.Oid).ToList()
        ' The paired target cards are queried on ciel by Oid and flagged, and the single commit
        ' saves every flag.
        For Each novy As tKarta In New XPQuery(Of tKarta)(ciel).Where(Function(x) identity.Contains(x.Oid)).ToList()
            novy.NakupyPrenosRozpracovany = True
        Next
        ciel.CommitChanges()
    End Sub


End Class
