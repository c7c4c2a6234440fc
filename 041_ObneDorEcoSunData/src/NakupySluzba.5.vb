' Recomputes a card's purchase records from their movement rows and source receipts. ObnovCeny
' reprices purchases from their source receipt rows, which may be read through a separate unit of
' work for the source year. Prepocitaj rebuilds quantities and reservation figures from the card's
' movement rows and checks the result against the card's stock. Prepocitaj and the Friend
' DoplnMnozstvaDokladov first fill missing document quantities, then PrepocitajMnozstvaDokladu
' sums them into each purchase's Prijem and Vydaj. Objects are passed to Povol before their
' properties are written, and inconsistencies raise ExceptionValidaciaCommit.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

    ''' <summary>
    ''' Obnoví karte už zvolené nákupy nákupnou cenou zdrojového príjmu.
    ''' Nemení zvolené nákupy ani ich množstvo.
    ''' </summary>
    Public Shared Sub ObnovCeny(karta As tKarta)
        Dim uow As UnitOfWorkEcoSun = karta.Uow
        OverPravo(uow, PravoVyber)

        ' Only purchases with a source receipt and origin Nakup are repriced. Grouping by source
        ' year opens at most one extra unit of work per year.
        For Each zdrojRokSkupina As IGrouping(Of Integer, tKartaStavNakup) In Nakupy(karta).Where(Function(x) x.ZdrojPolFSOid <> Guid.Empty AndAlso x.DruhPovodu = eDruhPovoduNakupu.Nakup).GroupBy(Function(x) x.ZdrojRok)
            Dim uowZdroj As UnitOfWorkEcoSun = Nothing
            Try
                ' The card's own unit of work is reused when the source year matches its year.
                ' Other years get a new one, which the Finally block disposes.
                uowZdroj = If(zdrojRokSkupina.Key = Rok(uow),
                    uow,
                    DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, zdrojRokSkupina.Key, eAplikaciaTyp.Eco, "1")
                )
                If uowZdroj Is Nothing Then
                    Throw New ExceptionValidaciaCommit("Nie je dostupný rok zdrojového príjmu nákupu.")
                End If

                Dim zdrojeOid As List(Of Guid) = zdrojRokSkupina.Select(Function(x) x.ZdrojPolFSOid).Distinct().ToList()
                ' Loads every source row of the year in one query, keyed by Oid, instead of one
                ' query per purchase.
                Dim zdrojePrijmov As Dictionary(Of Guid, tPolFS) = New XPQuery(Of tPolFS)(uowZdroj).Where(Function(x) zdrojeOid.Contains(x.Oid)).ToList().ToDictionary(Function(x) x.Oid)

                For Each nakup As tKartaStavNakup In zdrojRokSkupina
                    Dim zdrojovyPrijem As tPolFS = Nothing
                    ' A missing source row or a non-positive received quantity aborts the whole
                    ' repricing. This also keeps the division on the next line from dividing by
                    ' zero.
                    If Not zdrojePrijmov.TryGetValue(nakup.ZdrojPolFSOid, zdrojovyPrijem) OrElse zdrojovyPrijem.Prijem_mj <= 0 Then
                        Throw New ExceptionValidaciaCommit("Zdrojový príjem nákupu nie je dostupný.")
                    End If

                    ' The per-unit price plus both extra costs spread over the received quantity.
                    ' For example, Cena_mj 10, ON1 3, ON2 1 and Prijem_mj 8 give 10 + 4/8 = 10.5.
                    Dim novaCena As Decimal = zdrojovyPrijem.Cena_mj + (zdrojovyPrijem.ON1 + zdrojovyPrijem.ON2) / zdrojovyPrijem.Prijem_mj
                    ' Equal prices are skipped, so unchanged purchases are never passed to Povol.
                    If novaCena <> nakup.NakupnaCena_mj Then
                        Povol(nakup)
                        nakup.NakupnaCena_mj = novaCena
                    End If
                Next
            Finally
                If uowZdroj IsNot Nothing AndAlso Not ReferenceEquals(uowZdroj, uow) Then uowZdroj.Dispose()
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Prepočíta karte všetky nákupné položky.
    ''' Nemení ale vybrané nákupy.
    ''' </summary>
    Public Shared Sub Prepocitaj(karta As tKarta)
        Dim uow As UnitOfWorkEcoSun = karta.Uow
        OverPravo(uow, PravoRezervovat)
        OverKartu(karta, Date.Today)
        Dim karta_oid As Guid = karta.Oid

        ' Deleted rows are excluded, so they add nothing to the sums below.
        Dim pohyby As List(Of tPolFsNakup) = Riadky(Of tPolFsNakup)(uow, New XPQuery(Of tPolFsNakup)(uow).Where(Function(x) x.Karta.Oid = karta_oid)).Where(Function(p) Not p.IsDeleted).ToList()
        DoplnMnozstvaDokladov(pohyby)
        ' A purchase with no rows gets an empty sequence from the lookup, so its sums become zero.
        Dim nakupPreDokladData As ILookup(Of tKartaStavNakup, tPolFsNakup) = pohyby.ToLookup(Function(p) p.Nakup)

        For Each nakup As tKartaStavNakup In Nakupy(karta)
            Povol(nakup)

            nakup.Prijem_mj = nakupPreDokladData(nakup).Sum(Function(p) p.Prijem_mj)
            nakup.Vydaj_mj = nakupPreDokladData(nakup).Sum(Function(p) p.Vydaj_mj)
            PrepocitajMnozstvaDokladu(nakup, nakupPreDokladData(nakup))

            For Each r As tRezervaciaNakupu In Rezervacie(nakup)
                Povol(r)
                ' Drawn and disturbed quantities count only issue rows of this purchase whose
                ' movement kind and reservation match.
                r.Cerpane_mj = pohyby _
                    .Where(Function(x) x.Nakup Is nakup AndAlso x.Sposob = eSposobPohybuNakupu.Rezervacia AndAlso x.Rezervacia Is r) _
                    .Sum(Function(x) x.Vydaj_mj)
                r.Narusene_mj = pohyby _
                    .Where(Function(x) x.Nakup Is nakup AndAlso x.Sposob = eSposobPohybuNakupu.Narusenie AndAlso x.Rezervacia Is r) _
                    .Sum(Function(x) x.Vydaj_mj)
            Next

            nakup.Rezervovane_mj = Rezervacie(nakup).Sum(Function(x) x.Zostatok_mj)

            ' Checked after Rezervovane_mj is set, so reservations that exceed the remaining stock
            ' fail here.
            If nakup.Volne_mj < 0 Then Throw New ExceptionValidaciaCommit("Pohyby alebo rezervácie prekračujú stav nákupu.")
        Next

        ' Stock of all purchases minus issues not tied to any purchase. For example, purchases at
        ' 10 and 5 with 3 unassigned issued give 12, which must equal karta.Stav.
        Dim ocakavaneVoleneMnozstvo As Decimal = Nakupy(karta).Sum(Function(x) x.Stav_mj) - pohyby.Where(Function(x) x.Nakup Is Nothing).Sum(Function(x) x.Vydaj_mj)
        If ocakavaneVoleneMnozstvo <> karta.Stav Then
            Throw New ExceptionValidaciaCommit("Nákupy nesúhlasia s fyzickým stavom karty; samotný prepočet nesmie meniť zvolené nákupy.")
        End If
    End Sub

    ''' <summary>
    ''' Vyrieši množstvo dokladu pre všetky položky pripisujúce na nákup
    ''' </summary>
    Friend Shared Sub DoplnMnozstvaDokladov(uow As UnitOfWorkEcoSun)
        ' Takes receipt rows from the whole unit of work, not from one card.
        Dim pohyby As List(Of tPolFsNakup) = New XPQuery(Of tPolFsNakup)(uow).Where(Function(p) p.Prijem_mj > 0D).ToList()
        DoplnMnozstvaDokladov(pohyby)
        Dim nakupPreDokladData As ILookup(Of tKartaStavNakup, tPolFsNakup) = pohyby.ToLookup(Function(p) p.Nakup)
        ' Every purchase is recomputed, including those without rows, whose Prijem and Vydaj drop
        ' to zero.
        For Each n As tKartaStavNakup In New XPQuery(Of tKartaStavNakup)(uow)
            PrepocitajMnozstvaDokladu(n, nakupPreDokladData(n))
        Next
    End Sub

    Private Shared Sub DoplnMnozstvaDokladov(pohyby As IEnumerable(Of tPolFsNakup))
        ' Rows that already have a document quantity are left alone, so repeated calls change
        ' nothing. Opening-balance adjustments are never filled.
        For Each pohyb As tPolFsNakup In pohyby.Where(Function(x) Not x.MnozstvoDokladu.HasValue AndAlso x.Sposob <> eSposobPohybuNakupu.VyrovnaniePociatocneho)
            Povol(pohyb)
            pohyb.MnozstvoDokladu = MnozstvoPovodnehoDokladu(pohyb)
        Next
    End Sub

    Private Shared Sub PrepocitajMnozstvaDokladu(n As tKartaStavNakup, Optional odoberany As tPolFsNakup = Nothing)
        Dim nakupOid As Guid = n.Oid
        Dim riadky As IEnumerable(Of tPolFsNakup) = NakupySluzba.Riadky(Of tPolFsNakup)(n.Uow,
                New XPQuery(Of tPolFsNakup)(n.Uow).
                Where(Function(p) p.Nakup.Oid = nakupOid AndAlso p.Prijem_mj > 0D)
            ).Where(Function(p) p IsNot odoberany)

        PrepocitajMnozstvaDokladu(n, riadky)
    End Sub

    Private Shared Sub PrepocitajMnozstvaDokladu(n As tKartaStavNakup, pohyby As IEnumerable(Of tPolFsNakup))
        ' A missing document quantity counts as 0. A row with both receipt and issue positive
        ' counts in both sums.
        Dim novyPrijem As Decimal = pohyby.Where(Function(p) p.Prijem_mj > 0).Sum(Function(p) p.MnozstvoDokladu.GetValueOrDefault())
        Dim novyVydaj As Decimal = pohyby.Where(Function(p) p.Vydaj_mj > 0).Sum(Function(p) p.MnozstvoDokladu.GetValueOrDefault())
        ' Leaves an unchanged purchase untouched, without calling Povol.
        If n.Prijem = novyPrijem AndAlso n.Vydaj = novyVydaj Then Exit Sub

        Povol(n)
        n.Prijem = novyPrijem
        n.Vydaj = novyVydaj
    End Sub

    ''' <summary>
    ''' Vykoná ročný prenos do daného roka
    ''' </summary>
    Public Shared Sub PrenesDoRoka(zdroj As UnitOfWorkEcoSun, ciel As UnitOfWorkEcoSun, rokCiel As Integer)
        VykonajRocnyPrenos(zdroj, ciel, rokCiel)
    End Sub

    Private Shared Function NezmenenyHistorickyObsah(pol As tPol, realizovany As Boolean, datum As Date) As Boolean
        ' Returns False unless the row already existed, still has the same card, and has the same
        ' received and issued quantities as before.
        If Not (Not pol.NovyZaznam AndAlso pol.SkladKarta Is pol.SkladKartaPred AndAlso pol.Prijem_mj = pol.PrijemPred_mj) OrElse pol.Vydaj_mj <> pol.VydajPred_mj Then Return False
        Dim dk As tDokladFenrevelShop = pol.DokladFenrevelShop
        ' The document's Datum as returned by GetOldValue is compared by calendar day only.
        If dk Is Nothing OrElse CDate(dk.GetOldValue("Datum", datum)).Date <> datum.Date Then Return False

        Dim pfs As tPolFS = TryCast(pol, tPolFS)
        ' Rows that are not tPolFS skip the DL comparison.
        Return pfs Is Nothing OrElse CBool(pfs.DokladFS.GetOldValue("DL", realizovany)) = realizovany
    End Function

End Class
