' Works out which purchase batches, and which reservations on them, a stock-issuing document line
' draws its quantity from. NavrhniVyber builds a new proposal: it takes reserved stock first,
' oldest purchase first, and can then top up from free stock. PrisposobVyberNakupov takes the
' line's existing selection and passes it through PrisposobRozpisNakupov, which checks it and
' trims it to the document date and the stock still available. A per-purchase dictionary in both
' functions stops several entries on the same purchase from together exceeding that purchase's
' stock. ZrusVyber clears the stored selection.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

    ''' <summary>
    ''' Returns an empty list when the line is missing, deleted or has no stock card, when Zapnute
    ''' is false for the unit of work, or when the document has no organization.
    ''' </summary>
    Private Shared Function NavrhniVyber(ByVal pol As tPol, ByVal doplnVolnuZasobu As Boolean) As List(Of NakupnyVyber)
        Dim navrh As New List(Of NakupnyVyber)

        If pol Is Nothing OrElse pol.SkladKarta Is Nothing OrElse pol.IsDeleted Then Return navrh
        Dim uow = pol.Uow
        If Not Zapnute(uow) Then Return navrh

        Dim polFS = TryCast(pol, tPolFS)
        ' Any line that is not a tPolFS is cast to tParagonPol, so another subtype would throw
        ' here.
        Dim organizacia = If(polFS IsNot Nothing, polFS.DokladFS.Organizacia, CType(pol, tParagonPol).Paragon.Organizacia)
        If organizacia Is Nothing Then Return navrh

        Dim dostupnost = PripravDostupnostVyberu(pol)
        ' The request is capped by the card's physical stock, e.g. 10 requested with 6 on the card
        ' gives 6.
        Dim pozadovane = Math.Min(MnozstvoVyberuNakupov(pol), dostupnost.FyzickeKarty)
        Dim opf = If(polFS Is Nothing, Guid.Empty, polFS.PolozkaOPF)

        ' Holds the amount already proposed per purchase. Example: a purchase holds 5 with two
        ' reservation rows of 4 each and 8 requested. The first row takes 4. The second takes
        ' min(4, 4, 5-4) = 1.
        Dim prichystaneMnozstva As New Dictionary(Of Guid, Decimal)

        ' Only reservations of the same organization are used, and only those with no OPF item or
        ' the line's OPF item. The order is FIFO by purchase date and then by reservation date,
        ' with Oids breaking ties.
        For Each v In (From x In dostupnost.Riadky
                       Where x.RezervaciaOid <> Guid.Empty AndAlso x.Mnozstvo > 0
                       Select Vyber = x,
                              Rez = Najdi(Of tRezervaciaNakupu)(uow, x.RezervaciaOid),
                              Nakup = Najdi(Of tKartaStavNakup)(uow, x.NakupOid)
                       Where Rez IsNot Nothing AndAlso Nakup IsNot Nothing AndAlso Rez.Organizacia Is organizacia AndAlso (Rez.PolozkaOPF Is Nothing OrElse Rez.PolozkaOPF.Oid = opf)
                       Order By Nakup.DatumNakupu, Nakup.NakupOid, Rez.DatumRezervacie, Rez.Oid
                      )

            Dim nakupOid = v.Vyber.NakupOid
            Dim max As Decimal = Math.Min(pozadovane, Math.Min(v.Vyber.Mnozstvo, dostupnost.FyzickeNakupov(nakupOid) - (If(prichystaneMnozstva.ContainsKey(nakupOid), prichystaneMnozstva(nakupOid), 0))))

            If max <= 0 Then Continue For

            navrh.Add(New NakupnyVyber With {.NakupOid = nakupOid, .RezervaciaOid = v.Rez.Oid, .Mnozstvo = max})
            prichystaneMnozstva(nakupOid) = (If(prichystaneMnozstva.ContainsKey(nakupOid), prichystaneMnozstva(nakupOid), 0) + max)
            pozadovane -= max
            If pozadovane = 0 Then Exit For
        Next

        ' Free stock is added only on request and only after at least one reserved entry was
        ' taken. A line with no usable reservation therefore gets an empty proposal.
        If Not doplnVolnuZasobu OrElse navrh.Count = 0 OrElse pozadovane <= 0 Then Return navrh

        Dim volneMnozstvo = Math.Min(pozadovane, dostupnost.VolneKarty)

        For Each vv In (From x In dostupnost.Riadky
                        Where x.RezervaciaOid = Guid.Empty AndAlso x.Mnozstvo > 0
                        Select Vyber = x,
                               Nakup = Najdi(Of tKartaStavNakup)(uow, x.NakupOid)
                        Order By Nakup.DatumNakupu, Nakup.NakupOid
                       )
            Dim nakupOid = vv.Vyber.NakupOid
            Dim alokovane As Decimal
            ' TryGetValue leaves alokovane at 0 for a purchase that no reservation entry used.
            prichystaneMnozstva.TryGetValue(nakupOid, alokovane)
            Dim max = Math.Min(volneMnozstvo, Math.Min(vv.Vyber.Mnozstvo, dostupnost.FyzickeNakupov(nakupOid) - alokovane))

            If max <= 0 Then Continue For

            ' Free-stock entries carry no reservation Oid.
            navrh.Add(New NakupnyVyber With {.NakupOid = nakupOid, .Mnozstvo = max})
            volneMnozstvo -= max
            If volneMnozstvo = 0 Then Exit For
        Next

        Return navrh
    End Function

    Public Shared Sub PrisposobVyberNakupov(ByVal pol As tPol)
        Dim vyber = ZoznamVyberu(pol)
        If vyber Is Nothing Then Exit Sub

        Dim datumDokladu = If(TypeOf pol Is tPolFS, CType(pol, tPolFS).DokladFS.Datum, CType(pol, tParagonPol).Paragon.Datum)
        ' Counts issues plus negative receipts, each clamped at zero. For example, Vydaj 3 and
        ' Prijem -2 give 5, while a positive receipt adds nothing.
        Dim mnozstvoVyberu As Decimal = Math.Max(0, pol.Vydaj_mj) + Math.Max(0, -pol.Prijem_mj)

        Dim akyVyber = PrisposobRozpisNakupov(pol, vyber, mnozstvoVyberu, datumDokladu)

        If TypeOf pol Is tPolFS Then
            CType(pol, tPolFS).VyberNakupov = akyVyber
        Else
            CType(pol, tParagonPol).VyberNakupov = akyVyber
        End If
    End Sub

    Private Shared Function PrisposobRozpisNakupov(ByVal pol As tPol, ByVal vyber As List(Of NakupnyVyber), ByVal mnozstvo As Decimal, ByVal datum As Date) As List(Of NakupnyVyber)
        Dim akyVyber As New List(Of NakupnyVyber)

        ' An empty selection or a non-positive quantity clears the selection.
        If vyber.Count = 0 OrElse mnozstvo <= 0 Then Return akyVyber

        Dim uow = pol.Uow

        ' This line's realized movements have already lowered the availability figures, so their
        ' issues are added back below to avoid counting the line against itself.
        Dim realizovanePohyby As List(Of tPolFsNakup) = Pohyby(pol).Where(Function(p) p.StavPohybu = eStavPohybuNakupu.Realizovany).ToList()
        Dim organizacia As tOrganizacia = If(TypeOf pol Is tPolFS, CType(pol, tPolFS).DokladFS.Organizacia, CType(pol, tParagonPol).Paragon.Organizacia)
        Dim organizaciaOid = If(organizacia Is Nothing, Guid.Empty, organizacia.Oid)

        Dim skupinyRezervacii = (From v In vyber
                                 Where v.RezervaciaOid <> Guid.Empty
                                 Group By v.RezervaciaOid Into Group).ToList()


        Dim aktualny = mnozstvo
        Dim prichystaneMnozstva As New Dictionary(Of Guid, Decimal)

        ' If any entry has a reservation, only the first entry per reservation is kept and free
        ' entries are dropped. Otherwise the entries are merged per purchase with their quantities
        ' summed.
        Dim vybery = (If(skupinyRezervacii.Count > 0,
                        (From z In skupinyRezervacii
                         Select z.Group.First()
                         ).ToList(),
                         (From v In vyber
                          Group By v.NakupOid Into Group
                          Select New NakupnyVyber With {.NakupOid = NakupOid, .Mnozstvo = Group.Sum(Function(v) v.Mnozstvo)}).ToList()
                      )
                     )

        For Each v In vybery
            Dim us = New With {.Nakup = Najdi(Of tKartaStavNakup)(uow, v.NakupOid), .Rezervacia = Najdi(Of tRezervaciaNakupu)(uow, v.RezervaciaOid)}

            ' A purchase that is gone or on another card, or a reservation that is gone or on
            ' another purchase, aborts the commit.
            If us.Nakup Is Nothing OrElse us.Nakup.Karta IsNot pol.SkladKarta OrElse
                (v.RezervaciaOid <> Guid.Empty AndAlso (us.Rezervacia Is Nothing OrElse us.Rezervacia.Nakup IsNot us.Nakup)) Then
                Throw New ExceptionValidaciaCommit("Vybraný nákup alebo rezervácia už nepatrí položke.")
            End If

            ' Purchases not yet available on the document date and invalid reservations are
            ' skipped, not rejected.
            If us.Nakup.DatumDostupnosti.Date > datum.Date Then Continue For
            If us.Rezervacia IsNot Nothing AndAlso Not JePlatnaRezervacia(us.Rezervacia, datum) Then Continue For

            Dim priemerVydaj = (From p In realizovanePohyby
                                Where p.Nakup IsNot Nothing AndAlso p.Nakup Is us.Nakup AndAlso (us.Rezervacia Is Nothing OrElse p.PolFS IsNot Nothing) AndAlso (p.Rezervacia Is Nothing OrElse p.Rezervacia.Oid <> If(us.Rezervacia Is Nothing, Guid.Empty, us.Rezervacia.Oid))
                                Select p.Vydaj_mj).Sum()

            Dim akutalneVolne = FyzickyDostupneKDatumu(us.Nakup, datum) + priemerVydaj - If(prichystaneMnozstva.ContainsKey(us.Nakup.Oid), prichystaneMnozstva(us.Nakup.Oid), 0)
            Dim volneNaKarte = FyzickyDostupneNaKarte(pol.SkladKarta, datum)

            ' (mnozstvo - aktualny) is what this loop has already allocated, so the card-level
            ' limit shrinks with each entry taken.
            Dim max As Decimal = Math.Min(akutalneVolne, volneNaKarte + realizovanePohyby.Sum(Function(p) p.Vydaj_mj) - (mnozstvo - aktualny))
            Dim volne As Decimal

            If us.Rezervacia Is Nothing Then
                volne = Math.Min(v.Mnozstvo, us.Nakup.Volne_mj + realizovanePohyby.Where(Function(p) p.Nakup Is us.Nakup AndAlso p.Rezervacia Is Nothing).Sum(Function(p) p.Vydaj_mj))
            Else
                volne = us.Rezervacia.Zostatok_mj + realizovanePohyby.Where(Function(p) p.Rezervacia Is us.Rezervacia).Sum(Function(p) p.Vydaj_mj)
                ' A reservation from another organization is capped by the total of the free
                ' entries in the original selection.
                If us.Rezervacia.Organizacia.Oid <> organizaciaOid Then
                    volne = Math.Min(volne, (From x In vyber Where x.RezervaciaOid = Guid.Empty Select m = x.Mnozstvo).Sum())
                End If
            End If

            ' Example: 5 still needed, volne 7 and max 3 give 3. A negative max gives 0, and the
            ' entry is skipped.
            Dim vzatie = Math.Min(aktualny, Math.Max(0, Math.Min(volne, max)))
            If vzatie <= 0 Then Continue For

            akyVyber.Add(New NakupnyVyber With {.NakupOid = us.Nakup.Oid, .RezervaciaOid = v.RezervaciaOid, .Mnozstvo = vzatie, .DovodNarusenia = v.DovodNarusenia})
            prichystaneMnozstva(us.Nakup.Oid) = (If(prichystaneMnozstva.ContainsKey(us.Nakup.Oid), prichystaneMnozstva(us.Nakup.Oid), 0) + vzatie)

            aktualny -= vzatie
            If aktualny = 0 Then Exit For
        Next

        Return akyVyber
    End Function

    ''' <summary>
    ''' Clears the stored selection on either kind of line.
    ''' </summary>
    Private Shared Sub ZrusVyber(ByVal pol As tPol)
        If TypeOf pol Is tPolFS Then
            CType(pol, tPolFS).VyberNakupov = Nothing
        Else
            CType(pol, tParagonPol).VyberNakupov = Nothing
        End If
    End Sub

End Class
