' Keeps the purchase-lot layer of a stock card in step with one document line. SynchronizujPolozku
' classifies the line as a receipt or an issue and either leaves its existing lot movements alone,
' updates them in place, or deletes and rebuilds them. Receipts go through PridajPrijem, which
' creates or reuses lot records via NoveStav; transfer receipts first take their lot breakdown
' from the paired issue line via DajRozpisPrevodu. After rebuilding, deficits are settled and
' every lot on the card is checked for negative free, current or historical quantity, and any
' violation throws so the commit fails.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba
    Public Const PravoVyber As String = "FENREVEL_NakupyVyber"

    ''' <summary>
    ''' Called per line with its effective state and date; existing movements of the line are the
    ''' baseline that decides whether anything must be rebuilt.
    ''' </summary>
    Private Shared Sub SynchronizujPolozku(pol As tPol, realizovany As Boolean, datum As Date, organizacia As tOrganizacia)
        Dim uow As UnitOfWorkEcoSun = pol.Uow
        If pol.Oid = Guid.Empty Then pol.Oid = Guid.NewGuid
        Dim puvodni As List(Of tPolFsNakup) = Pohyby(pol)
        Dim fs As tPolFS = TryCast(pol, tPolFS)
        ' Receipt-slip lines that already belong to a closing document and never produced
        ' movements are left out of lot tracking.
        If TypeOf pol Is tParagonPol AndAlso puvodni.Count = 0 AndAlso DirectCast(pol, tParagonPol).Paragon.DokladUzavierky IsNot Nothing Then
            Return
        End If
        Dim karta As tKarta = pol.SkladKarta
        If karta Is Nothing OrElse karta.Katalog.Charakter = eCharakterKarty.Neskladová Then
            ' A card that stops being stock-tracked keeps no lot movements, so any earlier ones
            ' are cancelled.
            If puvodni.Count > 0 Then ZrusPolozkuCore(pol)
            Return
        End If
        ' A negative issue counts as a receipt and a negative receipt as an issue, e.g. Prijem_mj
        ' 0 and Vydaj_mj -3 give participujePrijem 3 and participujeVydaj 0.
        Dim participujePrijem As Decimal = Math.Max(0D, pol.Prijem_mj) + Math.Max(0D, -pol.Vydaj_mj)
        Dim participujeVydaj As Decimal = Math.Max(0D, pol.Vydaj_mj) + Math.Max(0D, -pol.Prijem_mj)
        If participujePrijem > 0D AndAlso participujeVydaj > 0D Then Throw New ExceptionValidaciaCommit("Položka nákupu nemôže mať súčasne príjem aj výdaj.")

        Dim stav As eStavPohybuNakupu = If(realizovany, eStavPohybuNakupu.Realizovany, eStavPohybuNakupu.Planovany)
        Dim orgOid As Guid = If(organizacia Is Nothing, Guid.Empty, organizacia.Oid)
        Dim vyber As List(Of NakupnyVyber) = ZoznamVyberu(pol)
        ' A card whose lots were never initialised is skipped when the line has no movements, no
        ' explicit selection and unchanged historical content.
        If Not karta.NakupyInicializovane AndAlso puvodni.Count = 0 AndAlso vyber Is Nothing AndAlso NezmenenyHistorickyObsah(pol, realizovany, datum) Then Return
        If SynchronizujHistorickuPolozku(pol, puvodni, realizovany, datum, orgOid, participujePrijem, participujeVydaj) Then Return
        If participujePrijem = 0D AndAlso participujeVydaj = 0D AndAlso puvodni.Count = 0 Then Return

        ' Movements taken over from a shop closing are never rebuilt here; a changed net quantity,
        ' or any such movement on the line's date, rejects the commit.
        If puvodni.Any(Function(x) x.ZdrojParagonPolOid <> Guid.Empty) Then
            If puvodni.Sum(Function(x) x.Prijem_mj - x.Vydaj_mj) <> participujePrijem - participujeVydaj OrElse puvodni.Any(Function(x) datum.Date = x.Datum.Date) Then
                Throw New ExceptionValidaciaCommit("Položku prevzatú z uzávierky SHOP nemožno meniť; najprv riadene zrušte uzávierku.")
            End If
            Return
        End If

        ' In-place update is chosen only when nothing lot-relevant changed: no explicit selection,
        ' not a transfer receipt, equal receipt and issue totals, and no movement on the line's
        ' date. Example: movements receiving 2 and 3 with a line receipt of 5 take this path.
        Dim zosumarizovanie As Boolean = puvodni.Count > 0 AndAlso vyber Is Nothing AndAlso (fs Is Nothing OrElse fs.ProtiOid = Guid.Empty OrElse participujePrijem <= 0D) AndAlso
            puvodni.Sum(Function(x) x.Prijem_mj) = participujePrijem AndAlso puvodni.Sum(Function(x) x.Vydaj_mj) = participujeVydaj AndAlso puvodni.All(Function(x) datum.Date <> x.Datum.Date)
        If zosumarizovanie Then
            AktualizujMnozstvaDokladu(pol, puvodni)
            If participujePrijem > 0D Then AktualizujCenuPrijmu(pol, puvodni)
            Return
        End If

        ' Computed before the old movements are deleted, because it reads the line's state as it
        ' is now.
        Dim uvolnenieRezervacii As Date = DatumUvolneniaRezervacii(fs, datum)
        If realizovany Then
            OverKartu(karta, datum)
        ElseIf karta.NakupyPrenosRozpracovany Then
            Throw New ExceptionValidaciaCommit("Dokončite rozpracovanú ročnú aktualizáciu nákupov.")
        End If
        If vyber IsNot Nothing Then OverPravo(uow, PravoVyber)

        ' Existing issue allocations are captured before deletion so the same lots and
        ' reservations can be drawn again when no explicit selection is given.
        Dim priznanyVyber As List(Of NakupnyVyber) = puvodni.Where(Function(x) x.Vydaj_mj > 0D AndAlso x.Nakup IsNot Nothing).Select(Function(x) New NakupnyVyber With {
                                                                                                                                               .NakupOid = x.Nakup.Oid, .RezervaciaOid = If(x.Rezervacia Is Nothing, Guid.Empty, x.Rezervacia.Oid), .Mnozstvo = x.Vydaj_mj, .DovodNarusenia = x.Dovod
                                                                                                                                           }).ToList
        For Each pohyb In puvodni
            Odstran(pohyb)
        Next
        ' Expired reservations are released before new issues are placed so they do not block free
        ' quantity.
        If realizovany Then UvolniExpirovane(karta, uvolnenieRezervacii)

        If participujePrijem > 0D Then
            PridajPrijem(pol, participujePrijem, stav, datum, orgOid)
        ElseIf participujeVydaj > 0D Then
            If vyber Is Nothing Then
                If puvodni.Sum(Function(p) p.Vydaj_mj) <> participujeVydaj Then
                    ' Only when the issued quantity changed is the remembered allocation reshaped
                    ' to the new total.
                    priznanyVyber = PrisposobRozpisNakupov(pol, priznanyVyber, participujeVydaj, datum)
                End If
                vyber = New List(Of NakupnyVyber)
                Dim zostava As Decimal = participujeVydaj
                For Each azp In priznanyVyber
                    Dim zaznam = Najdi(Of tKartaStavNakup)(uow, azp.NakupOid)
                    ' Remembered lots that no longer exist or belong to another card are skipped.
                    If zaznam Is Nothing OrElse zaznam.Karta IsNot karta Then Continue For
                    Dim rezervacia As tRezervaciaNakupu = Najdi(Of tRezervaciaNakupu)(uow, azp.RezervaciaOid)
                    ' An exhausted reservation, or one not valid on the date, is dropped and the
                    ' lot's free quantity is used instead.
                    If rezervacia IsNot Nothing AndAlso (rezervacia.Zostatok_mj = 0D OrElse Not JePlatnaRezervacia(rezervacia, datum)) Then rezervacia = Nothing
                    ' Each entry is capped by what is still needed, its remembered quantity and
                    ' what the lot or reservation offers; e.g. zostava 5, Mnozstvo 3, free 2 takes
                    ' 2 and leaves 3.
                    Dim volne As Decimal = Math.Min(zostava, Math.Min(azp.Mnozstvo, If(rezervacia Is Nothing, zaznam.Volne_mj, rezervacia.Zostatok_mj)))
                    If volne > 0D Then vyber.Add(New NakupnyVyber With {.NakupOid = zaznam.Oid, .RezervaciaOid = If(rezervacia Is Nothing, Guid.Empty, rezervacia.Oid), .Mnozstvo = volne, .DovodNarusenia = azp.DovodNarusenia})
                    zostava -= volne
                Next
            End If
            PridajVydaj(pol, participujeVydaj, stav, datum, orgOid, vyber)
        End If
        ' The line's pending selection is cleared once it has been turned into movements.
        ZrusVyber(pol)

        ' Released again after the new movements, since they may have changed which reservations
        ' are spent.
        If realizovany Then UvolniExpirovane(karta, uvolnenieRezervacii)
        VyrovnajPociatocnyDeficit(karta, False)

        For Each stavNakupu In Nakupy(karta)
            ' Uncovered opening lots may legitimately be negative, so they are exempt from the
            ' checks.
            If stavNakupu.DruhPovodu = eDruhPovoduNakupu.NepokrytyPociatocny Then Continue For
            If stavNakupu.Volne_mj < 0D OrElse stavNakupu.Stav_mj < 0D Then Throw New ExceptionValidaciaCommit("Oprava príjmu zasahuje do čerpaného alebo rezervovaného nákupu.")
            If NajmensiHistorickyStav(stavNakupu, False) < 0D Then Throw New ExceptionValidaciaCommit("Oprava vytvára záporný historický stav nákupu. Najprv opravte nadväzujúce pohyby.")
        Next
    End Sub

    ''' <summary>
    ''' Returns the card's lot with the given identity, creating it if missing; zdroj, when given,
    ''' supplies the origin data of a lot carried over from another line.
    ''' </summary>
    Private Shared Function NoveStav(pol As tPol, identita As Guid, datum As Date, Optional zdroj As tKartaStavNakup = Nothing) As tKartaStavNakup
        Dim uow As UnitOfWorkEcoSun = pol.Uow
        Dim karta As tKarta = pol.SkladKarta
        Dim vysledok As tKartaStavNakup = Nakupy(karta).FirstOrDefault(Function(x) x.NakupOid = identita)
        If vysledok Is Nothing Then
            vysledok = New tKartaStavNakup(uow) With {
                .Karta = karta, .NakupOid = identita, .DatumDostupnosti = datum.Date, .DatumNakupu = datum.Date, .ZdrojPolFSOid = pol.Oid, .ZdrojRok = Rok(uow),
                .DruhPovodu = eDruhPovoduNakupu.Nakup, .ZdrojPopis = "Príjem " & pol.Oid.ToString
            }
            If zdroj IsNot Nothing Then
                vysledok.ZdrojPolFSOid = zdroj.ZdrojPolFSOid
                vysledok.ZdrojRok = zdroj.ZdrojRok
                vysledok.DatumNakupu = zdroj.DatumNakupu
                vysledok.DruhPovodu = zdroj.DruhPovodu
                vysledok.NakupnaCena_mj = zdroj.NakupnaCena_mj
                vysledok.Dodavatel = zdroj.Dodavatel
                vysledok.ZdrojPopis = zdroj.ZdrojPopis
            ElseIf TypeOf pol Is tPolFS Then
                Dim fs As tPolFS = DirectCast(pol, tPolFS)
                vysledok.Dodavatel = fs.DokladFS.Organizacia
                vysledok.ZdrojPopis = fs.DokladFS.ToString
                If fs.DokladFS.Tpoh <> eTpoh.PE Then vysledok.DruhPovodu = eDruhPovoduNakupu.InyPrijem
            Else
                ' Non-document lines get no source line, so the date refresh below never applies
                ' to them.
                vysledok.ZdrojPolFSOid = Guid.Empty
                vysledok.DruhPovodu = eDruhPovoduNakupu.InyPrijem
                vysledok.ZdrojPopis = "Vrátenie zo SHOP " & pol.Oid.ToString
            End If
        End If
        ' Povol is called for reused lots too, before any of their fields change.
        Povol(vysledok)
        ' A lot originating from this very line follows the line's date, even when reused.
        If zdroj Is Nothing AndAlso vysledok.ZdrojPolFSOid = pol.Oid Then
            vysledok.DatumNakupu = datum.Date
            vysledok.DatumDostupnosti = datum.Date
        End If
        Return vysledok
    End Function

    ''' <summary>
    ''' Transfer receipts recreate the source lots of the paired issue; only quantity not covered by
    ''' them becomes a new lot keyed by the line itself.
    ''' </summary>
    Private Shared Sub PridajPrijem(pol As tPol, mnozstvo As Decimal, stav As eStavPohybuNakupu, datum As Date, org As Guid)
        Dim uow As UnitOfWorkEcoSun = pol.Uow
        Dim fs As tPolFS = TryCast(pol, tPolFS)
        Dim prevod As Boolean = fs IsNot Nothing AndAlso fs.ProtiOid <> Guid.Empty
        Dim prevodovyRozpis As New List(Of tPolFsNakup)
        If prevod Then prevodovyRozpis = DajRozpisPrevodu(fs, mnozstvo, stav)
        Dim zostava As Decimal = mnozstvo
        For Each pohybRozpis In prevodovyRozpis
            ' DajRozpisPrevodu guarantees the source issues total no more than mnozstvo, so this
            ' minimum only guards the running balance.
            Dim mnozstvoRozpisu As Decimal = Math.Min(zostava, pohybRozpis.Vydaj_mj)
            ' Issues without a lot are keyed by the source line's Oid instead of a lot identity.
            Dim nakup As tKartaStavNakup = NoveStav(pol, If(pohybRozpis.Nakup Is Nothing, pohybRozpis.PolFS.Oid, pohybRozpis.Nakup.NakupOid), datum, pohybRozpis.Nakup)
            If pohybRozpis.Nakup Is Nothing Then OznacNeznamyPovodPrevodu(nakup)
            Dim prijem As tPolFsNakup = VytvorPohyb(pol, nakup, Nothing, mnozstvoRozpisu, 0D, stav, datum, org)
            ' The link to the source issue movement lets later processing trace the transfer.
            prijem.PovodnyPohybOid = pohybRozpis.Oid
            prijem.PovodnyPohybRok = Rok(uow)
            Vplyv(prijem, 1D)
            zostava -= mnozstvoRozpisu
        Next
        If zostava > 0D Then
            Dim nakup As tKartaStavNakup = NoveStav(pol, pol.Oid, datum)
            ' Quantity beyond the transferred breakdown in a transfer has no known origin.
            If prevod Then OznacNeznamyPovodPrevodu(nakup)
            Dim prijem As tPolFsNakup = VytvorPohyb(pol, nakup, Nothing, zostava, 0D, stav, datum, org)
            Vplyv(prijem, 1D)
            ' Only the lot keyed by this line gets the line's price; carried-over lots keep the
            ' copied price.
            AktualizujCenuPrijmu(pol, New List(Of tPolFsNakup) From {prijem})
        End If
        ' Realised receipts may cover earlier deficits on the card.
        If stav = eStavPohybuNakupu.Realizovany Then PokryDeficit(pol.SkladKarta)
    End Sub

    ''' <summary>
    ''' Returns the issue movements of the paired line that a transfer receipt must reproduce,
    ''' throwing whenever they cannot account for the quantity.
    ''' </summary>
    Private Shared Function DajRozpisPrevodu(prijem As tPolFS, mnozstvo As Decimal, stav As eStavPohybuNakupu) As List(Of tPolFsNakup)
        Dim uow As UnitOfWorkEcoSun = prijem.Uow
        Dim vyd As tPolFS = Najdi(Of tPolFS)(uow, prijem.ProtiOid)
        If vyd?.DokladFS Is Nothing Then Throw New ExceptionValidaciaCommit("Prevod nemá úplný zodpovedajúci rozpis zdrojových nákupov.")
        Dim kodPrijmu As Integer = If(prijem.DokladFS?.Typ?.TypPohybu?.Kod, 0)
        Dim kodVydaja As Integer = If(vyd.DokladFS.Typ?.TypPohybu?.Kod, 0)
        ' Pairs where one side has movement code 153 and the other 253 take their state from the
        ' issue document rather than from the receipt.
        Dim neskoreOznacene As Boolean = kodPrijmu = 153 AndAlso kodVydaja = 253 OrElse
            kodPrijmu = 253 AndAlso kodVydaja = 153
        Dim efektiveStav As eStavPohybuNakupu = stav
        If neskoreOznacene Then
            efektiveStav = If(JeRealizovanyDoklad(vyd.DokladFS), eStavPohybuNakupu.Realizovany, eStavPohybuNakupu.Planovany)
            If stav = eStavPohybuNakupu.Realizovany AndAlso efektiveStav = eStavPohybuNakupu.Planovany Then
                Throw New ExceptionValidaciaCommit("Príjem z prevodu možno zaradiť do skladu až po zaradení výdajky.")
            End If
        End If
        ' The issue document is synchronised first so its movements are current before being read.
        SynchronizujDoklad(vyd.DokladFS)
        Dim zdrojovePohyby As List(Of tPolFsNakup) = Pohyby(vyd).Where(Function(x) x.Vydaj_mj > 0D).ToList
        If neskoreOznacene AndAlso efektiveStav = eStavPohybuNakupu.Realizovany Then
            ' For such pairs a realised receipt ignores the issue's opening-state movements.
            zdrojovePohyby.RemoveAll(Function(x) x.StavPohybu = eStavPohybuNakupu.Pociatocny)
        End If
        Dim pokrytie As Decimal = zdrojovePohyby.Sum(Function(x) x.Vydaj_mj)
        If pokrytie > mnozstvo OrElse zdrojovePohyby.Any(Function(x) x.ZdrojParagonPolOid <> Guid.Empty) Then
            Throw New ExceptionValidaciaCommit("Prevod nemá úplný zodpovedajúci rozpis zdrojových nákupov.")
        End If
        ' A shortfall is allowed only for such a pair pointing back at each other, sharing a
        ' catalogue item and with the issue's lot selection equal to mnozstvo; PridajPrijem books
        ' the rest as unknown origin.
        If pokrytie < mnozstvo Then
            Dim katalog As tKatalog = vyd.SkladKarta?.Katalog
            If Not neskoreOznacene OrElse vyd.ProtiOid <> prijem.Oid OrElse katalog Is Nothing OrElse katalog IsNot prijem.SkladKarta?.Katalog OrElse MnozstvoVyberuNakupov(vyd) <> mnozstvo Then
                Throw New ExceptionValidaciaCommit("Prevod nemá úplný zodpovedajúci rozpis zdrojových nákupov.")
            End If
        End If
        Return zdrojovePohyby
    End Function

    Private Shared Sub OznacNeznamyPovodPrevodu(nakup As tKartaStavNakup)
        nakup.DruhPovodu = eDruhPovoduNakupu.InyPrijem
        nakup.ZdrojPopis = "Neidentifikovaný pôvod z nepokrytého prevodu"
        nakup.Dodavatel = Nothing
    End Sub

    ''' <summary>
    ''' Applies only to pure receipts that are not transfers; transfer lots keep prices copied from
    ''' their sources.
    ''' </summary>
    Private Shared Sub AktualizujCenuPrijmu(pol As tPol, pohyby As List(Of tPolFsNakup))
        If pol.Prijem_mj <= 0D OrElse pol.Vydaj_mj <> 0D Then Return
        Dim prevod As tPolFS = TryCast(pol, tPolFS)
        If prevod IsNot Nothing AndAlso prevod.ProtiOid <> Guid.Empty Then Return
        Dim cena As Decimal = pol.Cena_mj
        ' Additional costs ON1 and ON2 are spread per unit, e.g. Cena_mj 10, ON1 2, ON2 3,
        ' Prijem_mj 5 gives 11.
        If prevod IsNot Nothing Then cena += (prevod.ON1 + prevod.ON2) / pol.Prijem_mj
        Dim polOid As Guid = pol.Oid
        Dim rokNakupu As Integer = Rok(pol.Uow)
        ' Every lot sourced from this line in the current year gets the price; lots already at
        ' that price are skipped so they are not touched.
        For Each stavNakupu In Riadky(Of tKartaStavNakup)(pol.Uow, New XPQuery(Of tKartaStavNakup)(pol.Uow).Where(Function(x) x.ZdrojPolFSOid = polOid AndAlso x.ZdrojRok = rokNakupu))
            If stavNakupu.NakupnaCena_mj = cena Then Continue For
            Povol(stavNakupu)
            stavNakupu.NakupnaCena_mj = cena
        Next
    End Sub
End Class
