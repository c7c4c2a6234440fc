' Allocates the quantity of a stock document item across the purchase lots of its card, recording
' each allocation as a tPolFsNakup movement that may draw on a reservation. PridajVydaj builds
' issue movements through VytvorPohyb, and Vplyv posts each realized movement onto its purchase
' and reservation; Odstran undoes that by calling Vplyv with -1 before deleting. The document
' quantity on each movement is a proportional share computed by PodielMnozstvaDokladu. ZrusPolozku
' cancels an item's movements, PokryDeficit later covers uncovered realized issues from purchases
' with free quantity, and PrevezmiShop hands a receipt's movements to an invoice item so that
' cancelling the invoice can give them back.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
Partial Public NotInheritable Class NakupySluzba

    ''' <summary>
    ''' Permission checked through OverPravo before an issue may draw on a reservation owned by an
    ''' organization other than the document's.
    ''' </summary>
    Public Const PravoNarusit As String = "FENREVEL_NakupyNarusit"

    ''' <summary>
    ''' Issues mnozstvo from the item's card: first the explicit selections in vyber, in order, then
    ''' the rest first-in-first-out by purchase date; anything still uncovered becomes a movement
    ''' with no purchase. Each selection must be positive and no larger than the quantity still
    ''' unallocated.
    ''' </summary>
    Private Shared Sub PridajVydaj(pol As tPol,
                                   mnozstvo As Decimal,
                                   stav As eStavPohybuNakupu,
                                   datum As Date,
                                   org As Guid,
                                   vyber As List(Of NakupnyVyber))
        Dim uow = pol.Uow
        Dim zostatok = mnozstvo
        ' Planned movements only record the plan: nothing is posted through Vplyv and purchase
        ' availability is not checked, so any leftover simply becomes an uncovered movement.
        If stav = eStavPohybuNakupu.Planovany Then
            For Each vyberPoloha In vyber
                If vyberPoloha.Mnozstvo <= 0 OrElse vyberPoloha.Mnozstvo > zostatok Then Throw New ExceptionValidaciaCommit("Výber nákupov prekračuje množstvo položky.")
                Dim nakup = Najdi(Of tKartaStavNakup)(uow, vyberPoloha.NakupOid)
                Dim rezervacia = Najdi(Of tRezervaciaNakupu)(uow, vyberPoloha.RezervaciaOid)
                If nakup Is Nothing OrElse nakup.Karta IsNot pol.SkladKarta OrElse
               (vyberPoloha.RezervaciaOid <> Guid.Empty AndAlso (rezervacia Is Nothing OrElse rezervacia.Nakup IsNot nakup)) Then Throw New ExceptionValidaciaCommit("Neplatný nákup alebo rezervácia v pláne.")
                If rezervacia IsNot Nothing AndAlso Not JePlatnaRezervacia(rezervacia, datum) Then Throw New ExceptionValidaciaCommit("Rezervácia k dátumu dokladu nie je platná.")

                Dim polPohyb = VytvorPohyb(pol, nakup, rezervacia, 0D, vyberPoloha.Mnozstvo, stav, datum, org)
                ' A reservation belonging to another organization may only be used with the
                ' permission, the global setting enabled and a non-blank reason; the movement is
                ' then marked as a disruption and stamped with the current user.
                If rezervacia IsNot Nothing AndAlso rezervacia.Organizacia.Oid <> org Then
                    OverPravo(uow, PravoNarusit)
                    If Not uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.NakupyPovolitNarusenie OrElse String.IsNullOrWhiteSpace(vyberPoloha.DovodNarusenia) Then Throw New ExceptionValidaciaCommit("Narušenie rezervácie je zakázané alebo nemá potvrdený dôvod.")
                    polPohyb.Sposob = eSposobPohybuNakupu.Narusenie
                    polPohyb.Potvrdil = uow.AplikaciaDataSelneRix.AktualnyUzivatelFromUnit(uow)
                    polPohyb.Dovod = vyberPoloha.DovodNarusenia
                End If
                zostatok -= vyberPoloha.Mnozstvo
            Next

            If zostatok > 0 Then VytvorPohyb(pol, Nothing, Nothing, 0D, zostatok, stav, datum, org).Sposob = eSposobPohybuNakupu.Nepokryty
            Return
        End If

        ' Running totals of what this call has already taken, keyed by purchase Oid and by
        ' reservation Oid, so that several selections on the same lot or reservation cannot
        ' together exceed its free quantity.
        Dim rezervaciaCerpania = New Dictionary(Of Guid, Decimal)
        Dim rezervaciaNarusenia = New Dictionary(Of Guid, Decimal)
        For Each vyberPoloha In vyber
            If vyberPoloha.Mnozstvo <= 0 OrElse vyberPoloha.Mnozstvo > zostatok Then Throw New ExceptionValidaciaCommit("Výber nákupov prekračuje množstvo položky.")
            Dim nakup = Najdi(Of tKartaStavNakup)(uow, vyberPoloha.NakupOid)
            Dim rezervacia = Najdi(Of tRezervaciaNakupu)(uow, vyberPoloha.RezervaciaOid)
            If nakup Is Nothing OrElse nakup.Karta IsNot pol.SkladKarta OrElse nakup.DatumDostupnosti.Date > datum.Date Then Throw New ExceptionValidaciaCommit("Vybraný nákup nie je dostupný na karte alebo k dátumu dokladu.")
            Dim kumulovane = If(rezervaciaCerpania.ContainsKey(nakup.Oid), rezervaciaCerpania(nakup.Oid), 0D)

            If rezervacia Is Nothing Then
                If vyberPoloha.RezervaciaOid <> Guid.Empty OrElse vyberPoloha.Mnozstvo > DostupneKDatumu(nakup, datum) - kumulovane Then Throw New ExceptionValidaciaCommit("Vybraný nákup už nemá voľné množstvo k dátumu dokladu.")
                rezervaciaCerpania(nakup.Oid) = kumulovane + vyberPoloha.Mnozstvo
            Else
                If Not JePlatnaRezervacia(rezervacia, datum) Then Throw New ExceptionValidaciaCommit("Rezervácia k dátumu dokladu nie je platná.")
                Dim kumulovaneRezervacia = If(rezervaciaNarusenia.ContainsKey(rezervacia.Oid), rezervaciaNarusenia(rezervacia.Oid), 0D)
                If rezervacia.Nakup IsNot nakup OrElse vyberPoloha.Mnozstvo > rezervacia.Zostatok_mj - kumulovaneRezervacia Then Throw New ExceptionValidaciaCommit("Rezervácia už nemá vybrané množstvo.")
                ' A reserved lot must also be physically available as of the document date, both
                ' on the lot itself and on the whole card.
                If vyberPoloha.Mnozstvo > FyzickyDostupneKDatumu(nakup, datum) OrElse vyberPoloha.Mnozstvo > FyzickyDostupneNaKarte(nakup.Karta, datum) Then Throw New ExceptionValidaciaCommit("Rezervovaný nákup nemá dostupné množstvo v chronológii dokladu.")
                rezervaciaNarusenia(rezervacia.Oid) = kumulovaneRezervacia + vyberPoloha.Mnozstvo
            End If

            Dim polPohyb = VytvorPohyb(pol, nakup, rezervacia, 0D, vyberPoloha.Mnozstvo, stav, datum, org)
            If rezervacia IsNot Nothing AndAlso rezervacia.Organizacia.Oid <> org Then
                OverPravo(uow, PravoNarusit)
                If Not uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.NakupyPovolitNarusenie OrElse String.IsNullOrWhiteSpace(vyberPoloha.DovodNarusenia) Then Throw New ExceptionValidaciaCommit("Narušenie rezervácie je zakázané alebo nemá potvrdený dôvod.")
                polPohyb.Sposob = eSposobPohybuNakupu.Narusenie
                polPohyb.Potvrdil = uow.AplikaciaDataSelneRix.AktualnyUzivatelFromUnit(uow)
                polPohyb.Dovod = vyberPoloha.DovodNarusenia
            End If
            ' Posts the movement; for non-realized states Vplyv does nothing, which is why the
            ' running totals are needed at all.
            Vplyv(polPohyb, 1)
            zostatok -= vyberPoloha.Mnozstvo
            ' After a realized movement Vplyv has already written the quantity onto the purchase
            ' and reservation, so the totals are cleared rather than counting it a second time.
            If stav = eStavPohybuNakupu.Realizovany Then
                rezervaciaCerpania.Clear()
                rezervaciaNarusenia.Clear()
            End If
        Next

        If zostatok = 0 Then Return

        ' First-in-first-out coverage ordered by purchase date, with ties broken by NakupOid.
        ' Example: 6 left with lot B offering 5 and lot C offering 3 gives movements of 5 from B
        ' and 1 from C.
        For Each nakup In Nakupy(pol.SkladKarta).OrderBy(Function(x) x.DatumNakupu).ThenBy(Function(x) x.NakupOid)
            Dim kryt = Math.Min(zostatok, DostupneKDatumu(nakup, datum) - If(rezervaciaCerpania.ContainsKey(nakup.Oid), rezervaciaCerpania(nakup.Oid), 0D))
            If kryt <= 0 Then
                Continue For
            End If
            Vplyv(VytvorPohyb(pol, nakup, Nothing, 0D, kryt, stav, datum, org), 1)
            zostatok -= kryt
            If zostatok = 0 Then Exit For
        Next

        ' A shortfall is refused while any lot on the card still holds reserved quantity, and also
        ' when the card does not allow negative stock; otherwise it is recorded as uncovered.
        If zostatok > 0 Then
            If Nakupy(pol.SkladKarta).Any(Function(x) x.Rezervovane_mj > 0) Then Throw New ExceptionValidaciaCommit("Výdaj zasahuje do rezervovanej zásoby. Vyberte rezerváciu alebo ju uvoľnite.")
            If Not uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.MozemPovolitZaporNaSklade(pol.SkladKarta) Then Throw New ExceptionValidaciaCommit("Nákupy nemajú dostatok voľného množstva.")
            VytvorPohyb(pol, Nothing, Nothing, 0D, zostatok, stav, datum, org).Sposob = eSposobPohybuNakupu.Nepokryty
        End If
    End Sub

    ''' <summary>
    ''' Share of the document quantity mnozstvo that corresponds to cast_mj out of celok_mj. A zero
    ''' whole gives 0. Example: mnozstvo 12, cast 3, celok 4 takes the last branch, 12 * (3 / 4) =
    ''' 9; mnozstvo 2 with the same parts gives 3 * (2 / 4) = 1.5.
    ''' </summary>
    Private Shared Function PodielMnozstvaDokladu(mnozstvo As Decimal,
                                                  cast_mj As Decimal,
                                                  celok_mj As Decimal) As Decimal
        If celok_mj = 0 Then Return 0D
        If cast_mj = celok_mj Then Return mnozstvo
        If mnozstvo <= celok_mj Then Return cast_mj * (mnozstvo / celok_mj)
        Return mnozstvo * (cast_mj / celok_mj)
    End Function

    ''' <summary>
    ''' Document quantity for a movement of prijem_mj or vydaj_mj. On the receipt side, a negative
    ''' issue counts as a receipt and the whole is the item's receipt in stock units. On the issue
    ''' side, a negative receipt counts as an issue and the whole is MnozstvoVyberuNakupov. Example:
    ''' Vydaj 6, vydaj_mj 2, whole 4 gives 6 * (2 / 4) = 3.
    ''' </summary>
    Private Shared Function VypocitajMnozstvoDokladu(pol As tPol,
                                                     prijem_mj As Decimal,
                                                     vydaj_mj As Decimal) As Decimal
        If pol Is Nothing Then Return 0D
        If prijem_mj > 0 Then
            Dim prijemMnozstvo = Math.Max(0D, pol.Prijem) + Math.Max(0D, -pol.Vydaj)
            Return PodielMnozstvaDokladu(prijemMnozstvo,
                                         prijem_mj,
                                         Math.Max(0D, pol.Prijem_mj) + Math.Max(0D, -pol.Vydaj_mj))
        End If
        Dim vydajMnozstvo = Math.Max(0D, pol.Vydaj) + Math.Max(0D, -pol.Prijem)
        Return PodielMnozstvaDokladu(vydajMnozstvo,
                                     vydaj_mj,
                                     MnozstvoVyberuNakupov(pol))
    End Function

    ''' <summary>
    ''' Uses the invoice line, else the receipt line, but prefers the original receipt line named by
    ''' ZdrojParagonPolOid when it still exists.
    ''' </summary>
    Private Shared Function MnozstvoPovodnehoDokladu(p As tPolFsNakup) As Decimal
        Dim pol As tPol = p.PolFS
        If pol Is Nothing Then pol = p.PolParagon
        Dim povodnyParagon = If(p.ZdrojParagonPolOid <> Guid.Empty, Najdi(Of tParagonPol)(p.Uow, p.ZdrojParagonPolOid), Nothing)
        If povodnyParagon IsNot Nothing Then pol = povodnyParagon
        Return VypocitajMnozstvoDokladu(pol, p.Prijem_mj, p.Vydaj_mj)
    End Function

    ''' <summary>
    ''' Recomputes stored document quantities after an item changes and re-derives each affected
    ''' realized purchase once; the HashSet keeps a lot shared by several movements from being
    ''' recalculated twice.
    ''' </summary>
    Private Shared Sub AktualizujMnozstvaDokladu(pol As tPol,
                                                 pohyby As IEnumerable(Of tPolFsNakup))
        Dim zmenenePolozky = pol.Prijem <> pol.PrijemPred OrElse pol.Vydaj <> pol.VydajPred
        Dim kTrasovaniu = New HashSet(Of tKartaStavNakup)
        For Each pohyb In pohyby
            Dim mnozstvoDokladu = pohyb.MnozstvoDokladu
            ' Skipped only when the item's quantities are unchanged and the movement's value still
            ' equals its previously persisted one.
            If Not zmenenePolozky AndAlso mnozstvoDokladu.HasValue AndAlso mnozstvoDokladu.Value = CDec(pohyb.GetOldValue("MnozstvoDokladu", 0D)) Then Continue For
            Dim mnozstvoDokladuNove = VypocitajMnozstvoDokladu(pol,
                                                               pohyb.Prijem_mj,
                                                               pohyb.Vydaj_mj)
            If mnozstvoDokladu.HasValue AndAlso mnozstvoDokladu.Value = mnozstvoDokladuNove Then Continue For
            Povol(pohyb)
            pohyb.MnozstvoDokladu = mnozstvoDokladuNove
            If pohyb.Nakup IsNot Nothing AndAlso pohyb.StavPohybu = eStavPohybuNakupu.Realizovany Then kTrasovaniu.Add(pohyb.Nakup)
        Next
        For Each nakup In kTrasovaniu
            Dotkni(nakup.Karta)
            PrepocitajMnozstvaDokladu(nakup)
        Next
    End Sub

    ''' <summary>
    ''' Creates an unposted movement for the item; the caller decides whether to apply it with
    ''' Vplyv. The date is truncated to the day, and only one of PolFS and PolParagon is set,
    ''' depending on the item's runtime type.
    ''' </summary>
    Private Shared Function VytvorPohyb(pol As tPol,
                                        nakup As tKartaStavNakup,
                                        rezervacia As tRezervaciaNakupu,
                                        prijem As Decimal, vydaj As Decimal,
                                        stav As eStavPohybuNakupu,
                                        datum As Date,
                                        org As Guid) As tPolFsNakup
        Dim polPohyb = New tPolFsNakup(pol.Uow) With {
            .Karta = pol.SkladKarta,
            .Nakup = nakup,
            .Rezervacia = rezervacia,
            .Prijem_mj = prijem,
            .Vydaj_mj = vydaj,
            .StavPohybu = stav,
            .Datum = datum.Date,
            .OrganizaciaOid = org,
            .Sposob = If(rezervacia IsNot Nothing, eSposobPohybuNakupu.Rezervacia, eSposobPohybuNakupu.BezRezervacie)
        }
        polPohyb.PolFS = TryCast(pol, tPolFS)
        polPohyb.PolParagon = TryCast(pol, tParagonPol)
        polPohyb.MnozstvoDokladu = VypocitajMnozstvoDokladu(pol, prijem, vydaj)
        Povol(polPohyb)
        Return polPohyb
    End Function

    ''' <summary>
    ''' Applies a realized movement to its purchase with smer 1 or reverts it with -1. Example: a
    ''' realized issue of 3 from a reservation with smer 1 adds 3 to Vydaj_mj and Cerpane_mj (or
    ''' Narusene_mj for a disruption) and subtracts 3 from Rezervovane_mj.
    ''' </summary>
    Private Shared Sub Vplyv(p As tPolFsNakup, smer As Decimal)
        If p.StavPohybu <> eStavPohybuNakupu.Realizovany OrElse p.Nakup Is Nothing Then Return
        Dim nakup = p.Nakup
        Dotkni(nakup.Karta)
        Povol(nakup)
        nakup.Prijem_mj += smer * p.Prijem_mj
        nakup.Vydaj_mj += smer * p.Vydaj_mj
        ' The movement itself is passed to the recalculation only when reverting.
        If p.Sposob <> eSposobPohybuNakupu.VyrovnaniePociatocneho Then PrepocitajMnozstvaDokladu(nakup, If(smer < 0, p, Nothing))

        If p.Rezervacia Is Nothing Then Return
        Dim rezervacia = p.Rezervacia
        Povol(rezervacia)

        If p.Sposob = eSposobPohybuNakupu.Narusenie Then
            rezervacia.Narusene_mj += smer * p.Vydaj_mj
        Else
            rezervacia.Cerpane_mj += smer * p.Vydaj_mj
        End If

        nakup.Rezervovane_mj -= smer * p.Vydaj_mj
    End Sub

    ''' <summary>
    ''' For an initial-state movement, Vydaj_mj minus Prijem_mj is returned to the lot's initial
    ''' stock, after OverKorekciuPociatocneho validates it. Example: Vydaj 5 and Prijem 0 add 5, and
    ''' an uncovered-initial lot that becomes positive is reclassified as initial.
    ''' </summary>
    Private Shared Sub Odstran(p As tPolFsNakup)
        If p.StavPohybu = eStavPohybuNakupu.Pociatocny Then
            Dim korekcia = p.Vydaj_mj - p.Prijem_mj
            OverKorekciuPociatocneho(p.Nakup, korekcia)
            Povol(p.Nakup)
            p.Nakup.PociatocnyStav_mj += korekcia
            If p.Nakup.DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny AndAlso p.Nakup.PociatocnyStav_mj > 0 Then p.Nakup.DruhPovodu = eDruhPovoduNakupu.Pociatocny
        End If
        Vplyv(p, -1)
        Povol(p)
        p.Uow.Delete(p)
    End Sub

    ''' <summary>
    ''' Does nothing when the feature is off. Receipt items without locking are switched to
    ''' optimistic locking for the duration, and the Finally block restores the previous option even
    ''' when cancellation throws.
    ''' </summary>
    Public Shared Sub ZrusPolozku(pol As tPol)
        Dim uow = pol.Uow
        If Not Zapnute(uow) Then Return
        Dim locking = uow.LockingOption
        Try
            If TypeOf pol Is tParagonPol AndAlso locking = LockingOption.None Then uow.LockingOption = LockingOption.Optimistic
            ZrusPolozkuCore(pol)

            If pol.SkladKarta IsNot Nothing Then
                Dim polFS = TryCast(pol, tPolFS)
                Dim datumFS = polFS?.DokladFS?.Datum
                ' Afterwards expired reservations are released as of the date below and the card's
                ' initial deficit is rebalanced.
                UvolniExpirovane(pol.SkladKarta, DatumUvolneniaRezervacii(polFS, If(datumFS, Date.Today)))
                VyrovnajPociatocnyDeficit(pol.SkladKarta, True)
            End If
        Finally
            uow.LockingOption = locking
        End Try
    End Sub

    ''' <summary>
    ''' An invoice dated in the past releases reservations as of its own date; future dates and
    ''' non-invoice items use today.
    ''' </summary>
    Private Shared Function DatumUvolneniaRezervacii(fs As tPolFS, datum As Date) As Date
        If fs Is Nothing OrElse datum.Date >= Date.Today Then Return Date.Today
        Return datum.Date
    End Function

    ''' <summary>
    ''' Movements that an invoice took over from a receipt are not deleted. They are handed back to
    ''' the original receipt line, and both documents are flagged as a returned closure. All other
    ''' movements are reverted and deleted.
    ''' </summary>
    Private Shared Sub ZrusPolozkuCore(pol As tPol)
        For Each p In Pohyby(pol)
            If TypeOf pol Is tPolFS AndAlso p.ZdrojParagonPolOid <> Guid.Empty Then
                Dim shop = Najdi(Of tParagonPol)(pol.Uow, p.ZdrojParagonPolOid)
                If shop Is Nothing OrElse shop.Paragon Is Nothing Then Throw New ExceptionValidaciaCommit("Chýba pôvodná položka SHOP pre zrušenie uzávierky.")
                DirectCast(pol, tPolFS).NakupyVratenaUzavierka = True
                shop.Paragon.NakupyVratenaUzavierka = True
                Povol(p)
                p.PolParagon = shop
                p.PolFS = Nothing
                p.ZdrojParagonPolOid = Guid.Empty
                Continue For
            End If

            Odstran(p)
        Next
    End Sub

    ''' <summary>
    ''' Covers the card's realized uncovered issues, oldest first, from lots with free quantity in
    ''' purchase-date order. Example: 5 uncovered with document quantity 10 and a lot offering 2
    ''' give a new movement of 2 carrying 10 * (2 / 5) = 4, leaving 3 and 6 on the original.
    ''' </summary>
    Private Shared Sub PokryDeficit(karta As tKarta)
        Dim uow = karta.Uow
        Dim kartaOid = karta.Oid
        For Each p In Riadky(Of tPolFsNakup)(uow, New XPQuery(Of tPolFsNakup)(uow).Where(Function(x) x.Karta.Oid = kartaOid AndAlso x.Nakup Is Nothing AndAlso x.StavPohybu = eStavPohybuNakupu.Realizovany)).OrderBy(Function(x) x.Datum).ToList
            For Each nakup In Nakupy(karta).Where(Function(x) x.Volne_mj > 0).OrderBy(Function(x) x.DatumNakupu)
                Dim mnozstvo = Math.Min(p.Vydaj_mj, nakup.Volne_mj)
                If mnozstvo <= 0 Then Continue For
                Dim pol = If(p.PolFS, CType(p.PolParagon, tPol))
                Dim pohyb = VytvorPohyb(pol, nakup, Nothing, 0D, mnozstvo, p.StavPohybu, p.Datum, p.OrganizaciaOid)
                pohyb.Sposob = eSposobPohybuNakupu.DodatocnePokrytie
                pohyb.ZdrojParagonPolOid = p.ZdrojParagonPolOid
                ' A missing document quantity falls back to the one recomputed from the original
                ' document line.
                Dim mnozstvoDokladu = If(p.MnozstvoDokladu, MnozstvoPovodnehoDokladu(p))
                pohyb.MnozstvoDokladu = PodielMnozstvaDokladu(mnozstvoDokladu, mnozstvo, p.Vydaj_mj)
                Vplyv(pohyb, 1)
                Povol(p)
                p.MnozstvoDokladu = mnozstvoDokladu - pohyb.MnozstvoDokladu.Value
                p.Vydaj_mj -= mnozstvo
                ' The uncovered movement is deleted once fully covered, and the loop then moves on
                ' to the next one.
                If p.Vydaj_mj = 0D Then
                    p.Uow.Delete(p)
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Moves each realized movement of the receipt line to the invoice line, remembering the
    ''' receipt line's Oid so that ZrusPolozkuCore can return it on cancellation.
    ''' </summary>
    Public Shared Sub PrevezmiShop(polFs As tPolFS, polShop As tParagonPol)
        Dim uow = polFs.Uow
        If Not Zapnute(uow) Then Return
        For Each p In Pohyby(polShop)
            If p.StavPohybu <> eStavPohybuNakupu.Realizovany Then Throw New ExceptionValidaciaCommit("SHOP nemá realizované čerpanie nákupov.")
            Povol(p)
            p.ZdrojParagonPolOid = polShop.Oid
            p.PolParagon = Nothing
            p.PolFS = polFs
        Next
    End Sub

End Class
End Namespace
