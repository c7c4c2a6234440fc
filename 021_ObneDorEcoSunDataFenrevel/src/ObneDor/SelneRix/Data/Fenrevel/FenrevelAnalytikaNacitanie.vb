' Rebuilds each filtered order item's state as of a cut-off date by taking current database values
' and rolling them back through audit records of later changes. Control runs through a chain of
' batched view queries: header status, each item's stock card, matching delivery-note lines, a
' check of which delivery documents exist as four document types, and, when LorreRex is set,
' call-offs of framework orders. Each stage fills dictionaries or sets that the final per-item
' loop reads. An item whose history can't be rebuilt still gets a record, with its reasons joined
' in Dovod and Zostava left unset.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
Partial Public NotInheritable Class FenrevelAnalytikaNacitanie
    ''' <summary>
    ''' The token is handed to every view load and audit lookup, and results are only appended to
    ''' data.HistorickeObjednavky.
    ''' </summary>
    Private Shared Async Function NacitajHistorickeObjednavkyAsync(uow As UnitOfWorkSelneRix, rok As Fw.Base.AppRok, filter As FenrevelAnalytikaFilter, data As FenrevelAnalytikaData, token As Threading.CancellationToken) As Task
        ' The cut-off is the earlier of the filter end and the year end, so a filter reaching past
        ' the year is clamped to the year end.
        Dim rokDo As Date = If(filter.DatumDo.Date < rok.RokuKoniec.Date, filter.DatumDo.Date, rok.RokuKoniec.Date)
        ' The same header type is used for call-off documents later and for the field names passed
        ' to NazvyPolia.
        Dim logTyp As Type = If(filter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate, GetType(OrderDocument), GetType(tDokladOVPFD))
        ' The upper bound is the year end, not rokDo, so items dated after DatumDo but within the
        ' year are also rebuilt. ToDictionary throws if two items share an Oid.
        Dim poloziky As Dictionary(Of Guid, FenrevelAnalytikaPolozka) = data.Polozky.Where(Function(p) p.Doklad.Datum.Date >= filter.DatumOd.Date AndAlso p.Doklad.Datum.Date <= rok.RokuKoniec.Date).ToDictionary(Function(p) p.Oid)
        Dim polozkyOid() As Guid = poloziky.Keys.ToArray
        ' One audit lookup serves both items and headers, because the set of keys mixes item Oids
        ' with their document Oids; rokDo is passed as the bound.
        Dim logObj As Dictionary(Of Guid, List(Of AuditObjednavky)) = Await AudityObjednavokAsync(uow, rok.Rok, polozkyOid.Concat(poloziky.Values.Select(Function(p) p.Doklad.Oid)).Distinct.ToArray, rokDo, token)
        Dim hlavickyStav As New Dictionary(Of Guid, String)
        Dim stavChyba As New HashSet(Of Guid)
        Dim nerobitRezervaciuKontrahovane As New HashSet(Of Guid)
        ' Headers are made distinct so that a document with many items is loaded and rolled back
        ' once.
        Dim hlavicky() As Guid = poloziky.Values.Select(Function(p) p.Doklad.Oid).Distinct.ToArray

        ' Every query in this method takes keys in slices of 500, e.g. 1,200 headers give offsets
        ' 0, 500 and 1000, with a last slice of 200.
        For offset As Integer = 0 To hlavicky.Length - 1 Step 500
            Using dok = View(uow, logTyp, New DevExpress.Data.Filtering.InOperator("Oid", hlavicky.Skip(offset).Take(500)))
                Pole(dok, "Oid")
                Pole(dok, "LogDatumZmeny")
                Pole(dok, "StavOBJ")
                Pole(dok, "Vybavena")
                Pole(dok, "Typ.NerobitRezervaciuKontrahovane")
                Await NacitajViewAsync(dok, token)
                For Each row As ViewRecord In dok
                    Dim oid As Guid = ReadGuid(row, "Oid")
                    Dim zmeny As List(Of AuditObjednavky) = ZmenyPreObjekt(logObj, oid)
                    Dim stav As String = CType(row("StavOBJ"), tDokladOPF.eStavObjednavky).ToString
                    Dim vybavena As String = ReadString(row, "Vybavena")
                    ' A rollback is attempted only when the audit reaches the header's last change
                    ' and is readable. Otherwise the header goes to stavChyba below.
                    Dim historyStateOk As Boolean = AuditPokryty(DatumZmeny(row), rokDo, zmeny) AndAlso JeCitatenyAudit(uow, logTyp, zmeny, "Datum", "Typ")
                    Dim predZmenamiStav As String = Nothing

                    If historyStateOk Then
                        ' On success predZmenamiStav holds the status text as it was before the
                        ' later changes.
                        historyStateOk = FenrevelAnalytikaHistorickeObjednavky.SkusTextPredZmenami(stav, NazvyPolia(uow, logTyp, "StavOBJ"), zmeny.Select(Function(z) z.Polia), predZmenamiStav, False)
                        If historyStateOk Then stav = predZmenamiStav
                    End If
                    If historyStateOk Then
                        ' The same variable receives the rolled-back Vybavena text. The status had
                        ' already been copied out of it on the line above.
                        historyStateOk = FenrevelAnalytikaHistorickeObjednavky.SkusTextPredZmenami(vybavena, NazvyPolia(uow, logTyp, "Vybavena"), zmeny.Select(Function(z) z.Polia), predZmenamiStav, False)
                        If historyStateOk Then vybavena = predZmenamiStav
                    End If

                    Dim stavObjednavky As tDokladOPF.eStavObjednavky
                    ' The text must both parse and name a defined member, so a numeric string that
                    ' is not a member parses but still fails IsDefined.
                    If Not (historyStateOk AndAlso [Enum].TryParse(stav, stavObjednavky) AndAlso [Enum].IsDefined(GetType(tDokladOPF.eStavObjednavky), stavObjednavky)) Then
                        stavChyba.Add(oid)
                    Else
                        ' Vybavena "N" replaces the status with "Neplatná", which the final
                        ' Zostatok call treats the same as "Storno".
                        hlavickyStav(oid) = If(vybavena = "N", "Neplatná", stav)
                    End If
                    ' The flag is recorded whatever the status outcome. It selects the framework
                    ' orders whose call-offs are gathered further down.
                    If ReadBool(row, "Typ.NerobitRezervaciuKontrahovane") Then nerobitRezervaciuKontrahovane.Add(oid)
                Next
            End Using
        Next

        Dim lorreRex As Boolean = DirectCast(uow.AplikaciaDataSelneRix.SpolocneAppDataSelneRix, Fw.Data.SpolocneAppData).LorreRex
        Dim ovPelvino As Boolean = DirectCast(uow.AplikaciaDataSelneRix.SpolocneAppDataSelneRix, Fw.Data.SpolocneAppData).Pelvino OrElse DirectCast(uow.AplikaciaDataSelneRix.SpolocneAppDataSelneRix, Fw.Data.SpolocneAppData).Quatavia
        ' Keyed by item Oid. Items missing here have their delivery lines ignored and are skipped
        ' in the final loop.
        Dim karty As New Dictionary(Of Guid, KartaHistorie)
        For offset As Integer = 0 To polozkyOid.Length - 1 Step 500
            Using pol = View(uow, GetType(tPolOPF), New DevExpress.Data.Filtering.InOperator("Oid", polozkyOid.Skip(offset).Take(500)))
                Pole(pol, "Oid")
                Pole(pol, "SkladKarta.Oid")
                Pole(pol, "SkladKarta.Katalog.Oid")
                Pole(pol, "SkladKarta.Katalog.VariantTyp")
                Pole(pol, "SkladKarta.Sklad.Oid")
                Pole(pol, "SkladKarta.Katalog.MJ.Oid")
                Await NacitajViewAsync(pol, token)
                For Each pr As ViewRecord In pol
                    karty(ReadGuid(pr, "Oid")) = New KartaHistorie With {
                        .Karta = ReadGuid(pr, "SkladKarta.Oid"),
                        .Katalog = ReadGuid(pr, "SkladKarta.Katalog.Oid"),
                        .Sklad = ReadGuid(pr, "SkladKarta.Sklad.Oid"),
                        .MJ = ReadGuid(pr, "SkladKarta.Katalog.MJ.Oid"),
                        .Sumarna = lorreRex AndAlso filter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene AndAlso
                            DecimalPole(pr, "SkladKarta.Katalog.VariantTyp") = 10}
                Next
            End Using
        Next

        Dim dodania As New List(Of Tuple(Of Guid, Guid, Guid, Date, Decimal))
        For offset As Integer = 0 To polozkyOid.Length - 1 Step 500
            ' A line counts when its item is in the slice and its document is flagged DL, or also
            ' VyradenyZoSkladu when Pelvino or Quatavia is set, and the document is not
            ' soft-deleted.
            Dim kriterium As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.InOperator("PolozkaOPF", polozkyOid.Skip(offset).Take(500)),
                    DevExpress.Data.Filtering.CriteriaOperator.Parse(If(ovPelvino, "(DokladFS.DL = True Or DokladFS.VyradenyZoSkladu = True) And DokladFS.GCRecord Is Null", "DokladFS.DL = True And DokladFS.GCRecord Is Null")))
            Using dodaniePol = View(uow, GetType(SalesItem), kriterium)
                Pole(dodaniePol, "PolozkaOPF")
                Pole(dodaniePol, "SkladKarta.Oid")
                Pole(dodaniePol, "DokladFS.Oid")
                Pole(dodaniePol, "DokladFS.Datum")
                Pole(dodaniePol, "Prijem_mj")
                Pole(dodaniePol, "Vydaj_mj")
                Pole(dodaniePol, "DokladFS.Tpoh")
                Pole(dodaniePol, "SkladKarta.VariantRodic.Oid")
                Pole(dodaniePol, "SkladKarta.Katalog.VariantTyp")
                Pole(dodaniePol, "SkladKarta.Katalog.VariantRodic.Oid")
                Pole(dodaniePol, "SkladKarta.Katalog.MJ.Oid")
                Pole(dodaniePol, "SkladKarta.Sklad.Oid")
                Await NacitajViewAsync(dodaniePol, token)
                For Each pf As ViewRecord In dodaniePol
                    Dim polozkaOid As Guid = ReadGuid(pf, "PolozkaOPF")
                    If karty.ContainsKey(polozkaOid) Then
                        Dim ramec As KartaHistorie = karty(polozkaOid)
                        ' ZodpovedaKarta decides whether the line's card stands for the item's
                        ' card, using variant type 20, movement type 100, variant parents,
                        ' catalog, warehouse and unit.
                        If FenrevelAnalytikaHistorickeObjednavky.ZodpovedaKarta(ramec.Karta, ReadGuid(pf, "SkladKarta.Oid"), ramec.Sumarna, DecimalPole(pf, "SkladKarta.Katalog.VariantTyp") = 20,
                            DecimalPole(pf, "DokladFS.Tpoh") = 100, ReadGuid(pf, "SkladKarta.VariantRodic.Oid"), ReadGuid(pf, "SkladKarta.Katalog.VariantRodic.Oid"),
                            ramec.Katalog, ramec.Sklad, ReadGuid(pf, "SkladKarta.Sklad.Oid"), ramec.MJ, ReadGuid(pf, "SkladKarta.Katalog.MJ.Oid")) Then
                            ' The tuple holds item, item card, delivery document, date and
                            ' quantity. The quantity is Vydaj_mj for received orders and Prijem_mj
                            ' for issued ones.
                            dodania.Add(Tuple.Create(polozkaOid, ramec.Karta, ReadGuid(pf, "DokladFS.Oid"), CDate(pf("DokladFS.Datum")), DecimalPole(pf, If(filter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate, "Vydaj_mj", "Prijem_mj"))))
                            If dodania.Count > MaxPoloziek Then Throw New InvalidOperationException("História dodaní má viac ako 500 000 položiek. Zúžte rozsah.")
                        End If
                    End If
                Next
            End Using
        Next

        ' Collects the delivery documents found among the four types. Further down, only
        ' deliveries whose document is in this set are kept, so a document found as none of them
        ' drops its lines.
        Dim zakazaneRamce As New HashSet(Of Guid)
        Dim zakazaneKlice() As Guid = dodania.Select(Function(d) d.Item3).Distinct.ToArray
        ' Each type is queried over the same key slices, and a key found under several types is
        ' stored once by the HashSet.
        For Each typDokladu As Type In {GetType(tDokladPE), GetType(tDokladVE), GetType(tDokladPI), GetType(tDokladVI)}
            For offset As Integer = 0 To zakazaneKlice.Length - 1 Step 500
                Using niePohyb = View(uow, typDokladu, New DevExpress.Data.Filtering.InOperator("Oid", zakazaneKlice.Skip(offset).Take(500)))
                    Pole(niePohyb, "Oid")
                    Await NacitajViewAsync(niePohyb, token)
                    For Each nb As ViewRecord In niePohyb : zakazaneRamce.Add(ReadGuid(nb, "Oid")) : Next
                End Using
            Next
        Next

        Dim odvolavky As New List(Of OdvolavkaHistorie)
        Dim ramceSOdvolavkou As New HashSet(Of Guid)
        Dim odvolatSuma As New Dictionary(Of Guid, Decimal)
        Dim korekciaRamcova As New Dictionary(Of Guid, Decimal)
        ' Without LorreRex the three call-off collections stay empty and add nothing to the sums
        ' or the reasons.
        If lorreRex Then
            ' Framework items are the items whose header carries the NerobitRezervaciuKontrahovane
            ' flag.
            Dim ramcovePolozky() As Guid = poloziky.Values.Where(Function(p) nerobitRezervaciuKontrahovane.Contains(p.Doklad.Oid)).Select(Function(p) p.Oid).ToArray
            For offset As Integer = 0 To ramcovePolozky.Length - 1 Step 500
                ' Call-offs are order items pointing to a framework item, on documents with OBJ
                ' set that are not soft-deleted.
                Using od = View(uow, GetType(tPolOPF), DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.InOperator("PolozkaRamcovaOPF", ramcovePolozky.Skip(offset).Take(500)),
                        DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladOPF.OBJ=True And DokladOPF.GCRecord Is Null")))
                    Pole(od, "Oid")
                    Pole(od, "PolozkaRamcovaOPF")
                    Pole(od, "SkladKarta.Oid")
                    Pole(od, "DokladOPF.Oid")
                    Pole(od, "DokladOPF.Datum")
                    Pole(od, "LogDatumZmeny")
                    Pole(od, "Prijem_mj")
                    Pole(od, "Vydaj_mj")
                    Await NacitajViewAsync(od, token)
                    For Each row As ViewRecord In od
                        odvolavky.Add(New OdvolavkaHistorie With {
                        .Oid = ReadGuid(row, "Oid"),
                        .Doklad = ReadGuid(row, "DokladOPF.Oid"),
                        .Ramcova = ReadGuid(row, "PolozkaRamcovaOPF"),
                        .Karta = ReadGuid(row, "SkladKarta.Oid"),
                        .Datum = CDate(row("DokladOPF.Datum")),
                        .DatumZmeny = DatumZmeny(row),
                        .Prijem = DecimalPole(row, "Prijem_mj"),
                        .Vydaj = DecimalPole(row, "Vydaj_mj")})
                        If odvolavky.Count > MaxPoloziek Then Throw New InvalidOperationException("História odvolávok má viac ako 500 000 položiek.")
                    Next
                End Using
            Next

            Dim odvolavkyDoklady() As Guid = odvolavky.Select(Function(o) o.Doklad).Distinct.ToArray
            ' A second audit lookup covers the call-off items and their documents, which were not
            ' part of the first key set.
            Dim logOdvolanychObj As Dictionary(Of Guid, List(Of AuditObjednavky)) =
                    Await AudityObjednavokAsync(uow, rok.Rok, odvolavky.Select(Function(o) o.Oid).Concat(odvolavkyDoklady).Distinct.ToArray, rokDo, token)

            Dim odvolDokladOK As New HashSet(Of Guid)
            Dim odvolDokladNeOK As New HashSet(Of Guid)
            ' Every document returned is marked found. Those whose audit is missing or unreadable
            ' are also marked not OK, and a call-off whose document never came back is skipped
            ' entirely.
            For offset As Integer = 0 To odvolavkyDoklady.Length - 1 Step 500
                Using dok = View(uow, logTyp, New DevExpress.Data.Filtering.InOperator("Oid", odvolavkyDoklady.Skip(offset).Take(500)))
                    Pole(dok, "Oid")
                    Pole(dok, "LogDatumZmeny")
                    Await NacitajViewAsync(dok, token)
                    For Each row As ViewRecord In dok
                        Dim oid As Guid = ReadGuid(row, "Oid")
                        odvolDokladOK.Add(oid)
                        Dim zmeny As List(Of AuditObjednavky) = ZmenyPreObjekt(logOdvolanychObj, oid)
                        If Not (AuditPokryty(DatumZmeny(row), rokDo, zmeny) AndAlso JeCitatenyAudit(uow, logTyp, zmeny, "Datum", "OBJ", "Typ")) Then odvolDokladNeOK.Add(oid)
                    Next
                End Using
            Next

            For Each odv As OdvolavkaHistorie In odvolavky.Where(Function(o) odvolDokladOK.Contains(o.Doklad))
                Dim odvolanie As Decimal = If(filter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate, odv.Vydaj, odv.Prijem)
                ' Sums the current quantity of every call-off with a found document, regardless of
                ' date or audit. It is used only in the consistency check against Dodane_mj.
                odvolatSuma(odv.Ramcova) = (If(odvolatSuma.ContainsKey(odv.Ramcova), odvolatSuma(odv.Ramcova), 0)) + odvolanie

                Dim zmenyOdv As List(Of AuditObjednavky) = ZmenyPreObjekt(logOdvolanychObj, odv.Oid)
                ' Any failure on the document or on the call-off item leaves the framework item
                ' unresolved, which becomes a reason in the final loop.
                If odvolDokladNeOK.Contains(odv.Doklad) OrElse Not (AuditPokryty(odv.DatumZmeny, rokDo, zmenyOdv) AndAlso
                        JeCitatenyAudit(uow, GetType(tPolOPF), zmenyOdv, "SkladKarta", "Katalog", "MJ", "PolozkaRamcovaOPF")) Then
                    ramceSOdvolavkou.Add(odv.Ramcova)
                Else
                    ' Rolls the quantity back through the item's changes. Nothing means the
                    ' changes don't chain.
                    Dim predZmenami As Decimal? = FenrevelAnalytikaHistorickeObjednavky.CisloPredZmenami(odvolanie, NazvyPolia(uow, GetType(tPolOPF),
                        If(filter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate, "Vydaj_mj", "Prijem_mj")), zmenyOdv.Select(Function(z) z.Polia))
                    If predZmenami Is Nothing Then
                        ramceSOdvolavkou.Add(odv.Ramcova)
                    ElseIf odv.Datum.Date <= rokDo Then
                        korekciaRamcova(odv.Ramcova) = (If(korekciaRamcova.ContainsKey(odv.Ramcova), korekciaRamcova(odv.Ramcova), 0)) + predZmenami.Value
                    End If
                End If
            Next
        End If

        ' The lookup returns an empty sequence for an item with no deliveries, so the later
        ' indexing never throws.
        Dim dodaniaPodlaDokladu As ILookup(Of Guid, Tuple(Of Guid, Guid, Guid, Date, Decimal)) = dodania.Where(Function(d) zakazaneRamce.Contains(d.Item3)).ToLookup(Function(d) d.Item1)
        For offset As Integer = 0 To polozkyOid.Length - 1 Step 500
            Using pol = View(uow, GetType(tPolOPF), New DevExpress.Data.Filtering.InOperator("Oid", polozkyOid.Skip(offset).Take(500)))
                Pole(pol, "Oid")
                Pole(pol, "LogDatumZmeny")
                Pole(pol, "Prijem_mj")
                Pole(pol, "Vydaj_mj")
                Pole(pol, "DodanePocStav_mj")
                Pole(pol, "DodaneKorekcia_mj")
                Pole(pol, "Dodane_mj")
                Pole(pol, "PolozkaRamcovaOPF")
                Await NacitajViewAsync(pol, token)
                For Each prc As ViewRecord In pol
                    Dim oid As Guid = ReadGuid(prc, "Oid")
                    ' The rows are fetched by polozkyOid, so every returned Oid is a key of
                    ' poloziky.
                    Dim polozka As FenrevelAnalytikaPolozka = poloziky(oid)
                    If Not karty.ContainsKey(oid) Then Continue For

                    Dim zmeny As List(Of AuditObjednavky) = ZmenyPreObjekt(logObj, oid)
                    ' Deliveries are narrowed further to those whose stored card equals the item's
                    ' KartaOid.
                    Dim dodaniaPol As List(Of Tuple(Of Guid, Guid, Guid, Date, Decimal)) = dodaniaPodlaDokladu(oid).Where(Function(d) d.Item2 = polozka.KartaOid).ToList

                    Dim historia As New FenrevelAnalytikaHistorickeVybavenie With {.Polozka = polozka, .Datum = rokDo}

                    ' E.g. deliveries of 4 and 6 dated up to rokDo, one of 2 after it, and a
                    ' correction of 1 give Dodania 11.
                    historia.Dodania = (dodaniaPol.Where(Function(d) d.Item4.Date <= rokDo).Sum(Function(d) d.Item5)) + If(korekciaRamcova.ContainsKey(oid), korekciaRamcova(oid), 0)
                    historia.Stav = If(hlavickyStav.ContainsKey(polozka.Doklad.Oid), hlavickyStav(polozka.Doklad.Oid), Nothing)
                    Dim historyDovod As New List(Of String)
                    ' Numbers are rolled back only when both of these audit checks pass. Otherwise
                    ' Objednane, PocStav and Korekcia stay unset.
                    If Not AuditPokryty(DatumZmeny(prc), rokDo, zmeny) Then historyDovod.Add("Chýba audit poslednej neskoršej zmeny položky")
                    If Not JeCitatenyAudit(uow, GetType(tPolOPF), zmeny, "SkladKarta", "Katalog", "MJ") Then historyDovod.Add("Nečitateľná zmena / zmena identity položky")
                    If historyDovod.Count = 0 Then
                        Dim prijem As Decimal? = ObnovCislo(uow, prc, "Prijem_mj", zmeny)
                        Dim vydaj As Decimal? = ObnovCislo(uow, prc, "Vydaj_mj", zmeny)
                        ' Objednane is set only when both quantities could be rolled back, and it
                        ' adds receipt and issue together.
                        If prijem IsNot Nothing AndAlso vydaj IsNot Nothing Then historia.Objednane = prijem + vydaj
                        historia.PocStav = ObnovCislo(uow, prc, "DodanePocStav_mj", zmeny)
                        historia.Korekcia = ObnovCislo(uow, prc, "DodaneKorekcia_mj", zmeny)
                        If historia.Objednane Is Nothing OrElse historia.PocStav Is Nothing OrElse historia.Korekcia Is Nothing Then historyDovod.Add("Číselné zmeny nenadväzujú / nečitateľná korekcia")
                    End If
                    ' A header missing from hlavickyStav, for example because it was not returned
                    ' by the header query, counts the same as a failed status rollback.
                    If stavChyba.Contains(polozka.Doklad.Oid) OrElse historia.Stav Is Nothing Then historyDovod.Add("Neobnovený stav hlavičky")
                    If ramceSOdvolavkou.Contains(oid) Then historyDovod.Add("Neobnovená odvolávka rámcovej objednávky")
                    If Not JeCitatenyAudit(uow, GetType(tPolOPF), zmeny, "PolozkaRamcovaOPF") Then historyDovod.Add("Zmenená väzba rámcovej objednávky")
                    ' Checks current totals: all deliveries of any date plus call-offs must equal
                    ' Dodane_mj. E.g. 7 + 3 against 10 passes, while 7 + 3 against 9.5 adds a
                    ' reason.
                    If Math.Abs((dodaniaPol.Sum(Function(d) d.Item5) + If(odvolatSuma.ContainsKey(oid), odvolatSuma(oid), 0)) - DecimalPole(prc, "Dodane_mj")) > 0.000001D Then _
                        historyDovod.Add("Dodania DL nesúhlasia s evidenciou (práva / väzby / osobitné pravidlo)")
                    ' The remaining quantity is computed only when no reason was found, and is
                    ' treated as cancelled when the status is "Storno" or "Neplatná".
                    If historyDovod.Count = 0 Then _
                        historia.Zostava = FenrevelAnalytikaHistorickeObjednavky.Zostatok(historia.Objednane, historia.PocStav, historia.Dodania, historia.Korekcia, polozka.Kod, historia.Stav = "Storno" OrElse historia.Stav = "Neplatná")
                    ' On success the fixed text gets optional notes for framework orders and
                    ' summary cards. Otherwise the reasons are joined with "; ".
                    historia.Dovod = If(historyDovod.Count = 0, String.Concat("Vypočítané z evidovaných dodaní a dostupných zmien",
                            If(lorreRex AndAlso nerobitRezervaciuKontrahovane.Contains(polozka.Doklad.Oid), "; rámcová OBJ zahŕňa odvolávky", String.Empty),
                            If(karty(oid).Sumarna, "; sumárna OV zahŕňa príjmy jej variantov", String.Empty)), String.Join("; ", historyDovod))
                    ' Every item with a card entry gets a record, whether or not its history could
                    ' be rebuilt.
                    data.HistorickeObjednavky.Add(historia)
                Next
            End Using
        Next
    End Function
End Class
End Namespace
