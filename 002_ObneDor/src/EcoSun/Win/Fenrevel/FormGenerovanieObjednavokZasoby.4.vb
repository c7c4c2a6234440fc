' Fills the form's Zoznam with proposed stock order items, one per qualifying stock card, for each
' selected supplier and warehouse pair. NaplnZoznam reads the option check boxes once and builds a
' lookup from supplier relations to recommended-variant catalogs. It can preload all cards and
' catalogs into memory, then for every supplier and warehouse it gathers candidate cards, filters
' them by minimum-stock rules and computes a quantity for each. In the sold-goods mode, cards from
' earlier years' units of work are mapped back to current-year cards by Oid. Unless only main
' suppliers are used, a final pass keeps each card with a single supplier, and collected warnings
' are shown once at the end.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieObjednavokZasoby
    Inherits bXtraForm

#Region "Naplnenie"

    ''' <summary>
    ''' Rebuilds Zoznam from scratch on every call. Each check box is read once into a local, so the
    ''' whole run uses one consistent set of options.
    ''' </summary>
    Private Sub NaplnZoznam()

        Dim Polozka As tGenerovanieObjednavokZasobyPolozka
        Dim Karty As List(Of tKarta) = Nothing
        Dim PocetOrganizacii As Integer
        Dim Stav_ As Decimal
        ' Stays 0 unless the sold-goods option is on. It is then passed with OdDnesa to
        ' DajUowZaPredosleRoky and DajDataTovaru.
        Dim MinulyRok As Integer = 0
        Dim OdDnesa As Date = Date.Now
        ' Collects one line per skipped card across all suppliers and warehouses, so the user sees
        ' a single message after the run instead of one per card.
        Dim Varovanie As String = ""

        Dim VybraniDodavatelia = Dodavatelia.Where(Function(x) DodavateliaOK.Contains(x.Oid)).ToList
        Dim VybraneSklady = Sklady.Where(Function(x) SkladyOK.Contains(x.Oid)).ToList
        Dim ObjednatPredany As Boolean = BCheckEditObjednatPredany.Checked
        Dim ObjednatAkMinimalne As Boolean = BCheckEditObjednavatAkMinimalne.Checked
        Dim NeuvazovatKontrahovane As Boolean = BCheckEditNeuvazovatKontrahovane.Checked
        Dim ZobrazitVsetky As Boolean = BCheckEditZobrazitVsetky.Checked
        Dim NeuvazovatRezervacie As Boolean = BCheckEditNeuvazovatRezervacie.Checked
        Dim PodlaRezervacii As Boolean = BCheckEditPodlaRezervacii.Checked
        Dim SucetSkladov As Boolean = BCheckEditSucetSkladov.Checked
        Dim PrednacitatKartyAKat As Boolean = BCheckEditPrednacitatKartyAKat.Checked
        ' A progress bar is shown whenever preloading is on, or otherwise when more than 50
        ' suppliers are selected. If a nullable Boolean is Nothing, VB's If treats it as False.
        Dim ProgressBar? As Boolean = If(PrednacitatKartyAKat, True, VybraniDodavatelia?.Count > 50)

        If ObjednatPredany Then MinulyRok = CType(BCalcEditObjednatPredanyZaPoslednychKolkoDni.EditValue, Integer)

        ' The list is cleared before the null check below, so missing suppliers or warehouses
        ' leave the form with an empty list rather than stale items.
        Me.Zoznam.RemoveAll()

        If Me.Dodavatelia Is Nothing OrElse Me.Sklady Is Nothing Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        PocetOrganizacii = Dodavatelia.Where(Function(x) DodavateliaOK.Contains(x.Oid)).Count

        ' Only relations that have both a catalog and an organization are kept, so the Oid
        ' projection below never dereferences a null reference.
        Dim _doporucaceVariantyRelacie = From rel As tOrganizaciaRelacia In New XPQuery(Of tOrganizaciaRelacia)(Me.Uow) Where rel.Katalog IsNot Nothing AndAlso rel.Organizacia IsNot Nothing

        Dim doporucaceVariantyRelacie = (From rel In _doporucaceVariantyRelacie
                                         Select New With {
                                             .kat = rel.Katalog.Oid,
                                             .org = rel.Organizacia.Oid
                                         }).ToList()

        ' Selects catalogs that are recommended catalog-number variants with a parent. Their
        ' parent Oid is the key for the join in the lookup.
        Dim _doporucaceVarianty = From kat As tKatalog In New XPQuery(Of tKatalog)(Me.Uow) Where kat.VariantRodic IsNot Nothing AndAlso kat.VariantTyp = tKatalog.eVariantTyp.N_doporucajuce_katalogove_cislo

        Dim doporucaceVarianty = (From kat In _doporucaceVarianty
                                  Select New With {
                                      .[variant] = kat.Oid,
                                      .variantRodic = kat.VariantRodic.Oid
                                  }).ToList()

        ' For each supplier relation, katPlusVarianty holds the ids of recommended variants whose
        ' parent is the related catalog. The one-element outer list only supplies the join key, so
        ' d.kat itself is not in the result, and a catalog with no such variants gives an empty
        ' list.
        Dim lookup = (From d In doporucaceVariantyRelacie
                      Select New With {
                          .kat = d.kat,
                          .org = d.org,
                          .katPlusVarianty = (New List(Of Guid) From {d.kat}).Join(doporucaceVarianty,
                                   Function(first) first,
                                   Function(second) second.variantRodic,
                                   Function(first, second) second.[variant],
                                   New EqualityCompare_Guid).ToList
                      }).ToList

        Dim vsetkyKarty As List(Of tKarta)
        Dim _karty As XPQuery(Of tKarta)
        Dim _katalogy As XPQuery(Of tKatalog)
        Dim vsetkyKatalogy As List(Of tKatalog)
        Dim KatalogyOid As HashSet(Of Guid)

        vsetkyKarty = Nothing
        _karty = New XPQuery(Of tKarta)(Me.Uow)
        ' With preloading, every card is read into memory once. Later filters then run in memory,
        ' where otherwise each supplier and warehouse pair sends its own query through _karty.
        If PrednacitatKartyAKat Then
            If ProgressBar Then AplikaciaWin.ProgressBarInit("Prednačítanie údajov", 3)
            If ProgressBar Then AplikaciaWin.ProgressBarUpdate("Načítavanie kariet", 1)
            vsetkyKarty = (From k As tKarta In New XPQuery(Of tKarta)(Me.Uow)
                           Select k).ToList
        End If

        vsetkyKatalogy = Nothing
        _katalogy = New XPQuery(Of tKatalog)(Me.Uow)
        If PrednacitatKartyAKat Then
            If ProgressBar Then AplikaciaWin.ProgressBarUpdate("Načítavanie katalógov", 2)
            vsetkyKatalogy = (From kat As tKatalog In New XPQuery(Of tKatalog)(Me.Uow)
                              Select kat).ToList
            If ProgressBar Then AplikaciaWin.ProgressBarClose()
        End If

        If ProgressBar Then AplikaciaWin.ProgressBarInit("Spracovanie dát kariet a dodávateľov", VybraniDodavatelia.Count)

        If ADE.SpolocneAppData.LorreRex Then
            Dim SkladyOid = VybraneSklady.Select(Function(s) s.Oid).ToList
            ' The variant-type condition runs in the database. The warehouse filter runs in memory
            ' after ToList, against the Oids of the selected warehouses, and the result is stored
            ' in the class field zasobyLorreRex.
            Dim KartyProjektov = (From k As tKarta In New XPQuery(Of tKarta)(Me.Uow)
                                  Where k.Katalog.VariantTyp = tKatalog.eVariantTyp.H_Projektu).ToList.Where(Function(k) SkladyOid.Contains(k.Sklad.Oid)).ToList
            zasobyLorreRex = ObjednavkySumarnychKarietLorreRex.NacitajZasoby(Me.Uow, KartyProjektov)
        End If

        Dim Poradie As Integer = 1

        For Each Dodavatel As tOrganizacia In VybraniDodavatelia

            ' Poradie is incremented before it is first used, so the first supplier reports 2. The
            ' same value is shown for every warehouse of that supplier.
            Poradie += 1

            For Each Sklad As tSklad In VybraneSklady

                Dim ZoznamKontrahovanych As IEnumerable(Of tKarta)
                Dim Alfa As IEnumerable(Of tKarta)

                If ProgressBar Then AplikaciaWin.ProgressBarUpdate($"{VybraniDodavatelia.Count}/{Poradie} - {Dodavatel.Nazov} - {Sklad.CisloNazov}", Poradie)

                ' Programujeme brutalitu
                If ObjednatPredany Then

                    ' When the class flag jeLenNaHlavnehoDodavatela is set, cards are matched
                    ' through the catalog's main supplier. Otherwise they are matched through the
                    ' relation lookup built above.
                    If jeLenNaHlavnehoDodavatela Then

                        ' Karty hlavného dodávateľa

                        If PrednacitatKartyAKat Then
                            Karty = (From fff As tKarta In vsetkyKarty
                                     Where fff.Katalog.HlavnyDodavatel.Organizacia.Oid = Dodavatel.Oid AndAlso
                                           fff.Sklad.Oid = Sklad.Oid).ToList
                        Else
                            Karty = (From k As tKarta In _karty
                                     Where k.Katalog.HlavnyDodavatel.Organizacia.Oid = Dodavatel.Oid AndAlso
                                             k.Sklad.Oid = Sklad.Oid).ToList
                        End If

                        ' Doplníme karty z predošlých rokov, ktoré ešte nie sú v zozname
                        ' vypočítanie spotreby sa vykoná neskôr

                        For Each UowRD As UnitOfWorkEcoSun In DajUowZaPredosleRoky(Me.Uow, OdDnesa, MinulyRok)
                            ' OidKariet is re-created from Karty on each pass. Cards already taken
                            ' from the current year or from an earlier past year are therefore not
                            ' added again. The added cards belong to UowRD, not Me.Uow, which the
                            ' per-card loop relies on.
                            Dim OidKariet = Karty.Select(Function(k) k.Oid)
                            Karty.AddRange((From k As tKarta In New XPQuery(Of tKarta)(UowRD)
                                     Where k.Katalog.HlavnyDodavatel.Organizacia.Oid = Dodavatel.Oid AndAlso
                                             k.Sklad.Oid = Sklad.Oid AndAlso Not OidKariet.Contains(k.Oid)).ToList)
                        Next

                    Else

                        ' The HashSet removes duplicate catalog ids that arise when several
                        ' relations of one supplier lead to the same variant.
                        KatalogyOid = New HashSet(Of Guid)(lookup.Where(Function(rel) rel.org = Dodavatel.Oid).SelectMany(Function(rel) rel.katPlusVarianty).Distinct)

                        If Uow.SQLEngineType = eSQLEngineType.DevartSQLServer Then
                            Karty = New List(Of tKarta)
                            ' The ids are sent in chunks of at most 2000, so each generated IN
                            ' list stays under SQL Server's limit of 2100 parameters per command.
                            ' For example, 4500 ids give j = 0, 2000 and 4000, with chunks of
                            ' 2000, 2000 and 500. With no ids, the loop still runs once with an
                            ' empty chunk.
                            For j As Integer = 0 To KatalogyOid.Count Step 2000

                                Dim PodmienkyKatalogov = (From fk As Guid In KatalogyOid Select fk).Skip(j).Take(2000).ToList
                                If PrednacitatKartyAKat Then
                                    Karty.AddRange((From kar As tKarta In vsetkyKarty Where PodmienkyKatalogov.Contains(kar.Katalog.Oid) AndAlso kar.Sklad.Oid = Sklad.Oid Select kar).ToList)
                                Else
                                    Karty.AddRange((From kar As tKarta In _karty Where PodmienkyKatalogov.Contains(kar.Katalog.Oid) AndAlso kar.Sklad.Oid = Sklad.Oid Select kar).ToList)
                                End If

                            Next
                        Else

                            If PrednacitatKartyAKat Then
                                Karty = (From k As tKarta In vsetkyKarty
                                         Where KatalogyOid.Contains(k.Katalog.Oid) AndAlso
                                                 k.Sklad.Oid = Sklad.Oid).ToList
                            Else
                                Karty = (From k As tKarta In _karty
                                         Where KatalogyOid.Contains(k.Katalog.Oid) AndAlso
                                                 k.Sklad.Oid = Sklad.Oid).ToList

                            End If
                        End If
                        ' The set is emptied after the cards are loaded. Each supplier and
                        ' warehouse pair then builds a fresh set.
                        KatalogyOid.Clear()
                    End If

                Else
                    If jeLenNaHlavnehoDodavatela Then
                        If PrednacitatKartyAKat Then
                            ' Without the sold-goods option, catalogs are chosen first, either by
                            ' main supplier or through the lookup. Cards are then taken only from
                            ' the selected warehouse.
                            KatalogyOid = New HashSet(Of Guid)((From kat In vsetkyKatalogy
                                                               Where kat.HlavnyDodavatel.Organizacia.Oid = Dodavatel.Oid
                                                               Select kat.Oid).Distinct)
                        Else
                            KatalogyOid = New HashSet(Of Guid)((From kat As tKatalog In _katalogy
                                                               Where kat.HlavnyDodavatel.Organizacia.Oid = Dodavatel.Oid
                                                               Select kat.Oid).Distinct)
                        End If

                    Else

                        KatalogyOid = New HashSet(Of Guid)(lookup.Where(Function(rel) rel.org = Dodavatel.Oid).SelectMany(Function(rel) rel.katPlusVarianty).Distinct)
                    End If

                    ' Only the batched branch fills this empty list. The other branch replaces it
                    ' with a complete query result.
                    Karty = New List(Of tKarta)

                    If Uow.SQLEngineType = eSQLEngineType.DevartSQLServer Then

                        For j As Integer = 0 To KatalogyOid.Count Step 2000

                            Dim PodmienkyKatalogov = (From fk As Guid In KatalogyOid Select fk).Skip(j).Take(2000).ToList
                            If PrednacitatKartyAKat Then
                                Karty.AddRange((From kar As tKarta In vsetkyKarty Where PodmienkyKatalogov.Contains(kar.Katalog.Oid) AndAlso kar.Sklad.Oid = Sklad.Oid Select kar).ToList)
                            Else
                                Karty.AddRange((From kar As tKarta In _karty Where PodmienkyKatalogov.Contains(kar.Katalog.Oid) AndAlso kar.Sklad.Oid = Sklad.Oid Select kar).ToList)
                            End If

                        Next
                    Else
                        If PrednacitatKartyAKat Then

                            Karty = (From k As tKarta In vsetkyKarty
                                     Where KatalogyOid.Contains(k.Katalog.Oid) AndAlso
                                             k.Sklad.Oid = Sklad.Oid
                                     Select k).ToList

                        Else

                            Karty = (From k As tKarta In _karty
                                     Where KatalogyOid.Contains(k.Katalog.Oid) AndAlso
                                             k.Sklad.Oid = Sklad.Oid
                                     Select k).ToList

                        End If
                    End If
                End If

                If ADE.SpolocneAppData.LorreRex Then
                    PridajSumarneLorreRex(Karty, Dodavatel, Varovanie)
                    ' PridajSumarneLorreRex may change Karty, and it may also add text to
                    ' Varovanie. Project and recommended-variant cards are then removed, so only
                    ' the remaining cards reach the filters.
                    Karty = Karty.Where(Function(k) k.Katalog.VariantTyp <> tKatalog.eVariantTyp.H_Projektu AndAlso k.Katalog.VariantTyp <> tKatalog.eVariantTyp.N_doporucajuce_katalogove_cislo).ToList
                End If

                ' Zopeleme podľa zadaných podmienok zoznam kariet

                If ObjednatPredany Then

                    ' Berieme všetky karty
                    Alfa = Karty

                Else

                    ' Such a card is taken when it has a lower limit or a recommended stock and
                    ' its stock is at or below the limit, or when it is a valid card whose
                    ' available stock is under the limit. For example, with limit 10 and stock 10,
                    ' the card passes here but not in the stricter branch below, unless its
                    ' available stock is under 10.
                    If ObjednatAkMinimalne Then

                        ' Vyfiltrujeme všetky karty ktoré sú pod minimom alebo na minime
                        Alfa = Karty.Where(Function(x) ((x.SpodnyLimit > 0 OrElse x.DoporucZasoba > 0) AndAlso x.Stav <= x.SpodnyLimit) OrElse
                                                  (x.DisponibilnyStav < x.SpodnyLimit AndAlso x.PlatnostKarty = ePlatnostKarty.PlatnaKarta))

                    Else
                        ' Vyfiltrujeme všetky karty ktoré sú pod minimom
                        Alfa = Karty.Where(Function(x) ((x.SpodnyLimit > 0 OrElse x.DoporucZasoba > 0) AndAlso x.Stav < x.SpodnyLimit) OrElse
                                                 (x.DisponibilnyStav < x.SpodnyLimit AndAlso x.PlatnostKarty = ePlatnostKarty.PlatnaKarta))

                    End If

                End If

                ' Or evaluates both sides. The filter also applies in the sold-quantity mode and
                ' under Pelvino even when contracted quantities are to be ignored. Example:
                ' minimum 10, available 6, contracted 5 gives 11, so the card is dropped.
                If ADE.SpolocneAppDataEcoSun.Pelvino Or Not NeuvazovatKontrahovane Then
                    ' Alfa stays a deferred query over Karty. It is evaluated when the show-all
                    ' step below checks Contains and again in the per-card loop.
                    Alfa = Alfa.Where(Function(x) x.DisponibilnyStav + x.Kontrahovane <= x.SpodnyLimit)
                End If

                If ZobrazitVsetky Then
                    ' With the show-all option, every valid card is listed. Cards that failed the
                    ' filters are remembered in ZoznamKontrahovanych so that their quantity can be
                    ' forced to zero later.
                    Dim Sklad_Alfa_ = Karty.Where(Function(x) x.PlatnostKarty = ePlatnostKarty.PlatnaKarta)
                    ZoznamKontrahovanych = Sklad_Alfa_.Where(Function(x) Not Alfa.Contains(x)).ToList
                    Alfa = Sklad_Alfa_
                End If

                ' Každá karta zo zoznamu
                For Each Karta As tKarta In Alfa

                    ' Cancelled and blocked cards are always skipped. A suspended card is kept
                    ' only while it still has stock, so a suspended card with stock 3 stays and
                    ' one with stock 0 is dropped.
                    If Karta.PlatnostKarty = ePlatnostKarty.Zrusena OrElse Karta.PlatnostKarty = ePlatnostKarty.Blokovana OrElse (Karta.PlatnostKarty = ePlatnostKarty.Pozastavene AndAlso Karta.Stav <= 0) Then Continue For

                    Polozka = New tGenerovanieObjednavokZasobyPolozka(Me.Uow)

                    If ADE.SpolocneAppData.LorreRex Then
                        Polozka.StavMaterialu = Karta.Stav
                        Polozka.RezervovaneMaterialu = Karta.Rezervovane
                        Polozka.KontrahovaneMaterialu = Karta.Kontrahovane
                        ' Disponibilne receives the two check boxes directly. These carry the same
                        ' values as the locals read at the start.
                        Polozka.DostupneMaterialu = ObjednavkySumarnychKarietLorreRex.Disponibilne(Karta.Stav, Karta.Rezervovane, Karta.Kontrahovane, BCheckEditNeuvazovatRezervacie.Checked, BCheckEditNeuvazovatKontrahovane.Checked)

                    End If

                    Polozka.Organizacia = Dodavatel
                    ' If the warehouse has no HS or no Prevadzka, the null-conditional chain
                    ' leaves Prijemca as Nothing instead of throwing.
                    Polozka.Prijemca = Karta.Sklad.HS?.Prevadzka?.FakturacnaAdresa

                    Dim VMinulomRoku As tKarta = Nothing
                    ' Ak sa neobjednáva predané a karta je z aktuálneho roka, použijeme ju priamo
                    If Not ObjednatPredany AndAlso Karta.Uow.Equals(Me.Uow) Then

                        Polozka.Karta = Karta

                    Else

                        If PrednacitatKartyAKat Then
                            VMinulomRoku = vsetkyKarty.Where(Function(k) k.Oid = Karta.Oid).FirstOrDefault
                        Else
                            VMinulomRoku = (From k As tKarta In _karty
                                            Where k.Oid = Karta.Oid).FirstOrDefault

                        End If

                        If VMinulomRoku Is Nothing Then
                            ' The message includes the card's year so that the user can find it.
                            ' Continue For leaves the item without a card and does not add it.
                            Varovanie &= $"Karta preskočená: karta minulého roka nenájdená v aktuálnom roku. Katalogové číslo: {Karta.Katalog.Cislo}, na sklade: {Karta.Sklad.CisloNazov}, z roku: {Karta.Uow.AplikaciaData.ROT.AppRok.Rok}" & vbCrLf
                            Continue For
                        End If

                        Polozka.Karta = VMinulomRoku

                    End If

                    'Zadanie kusov
                    If ObjednatPredany Then
                        ' Počet nové kúpených kusov mína účtovnej hodnote
                        ' Začiatkom roka. AKo aj bola skladom účtovná hodnota
                        ' na začiatku roka
                        Dim ucet = DajDataTovaru(OdDnesa, MinulyRok, VMinulomRoku)
                        ' The tuple's first value is the base quantity. The second is subtracted
                        ' unless contracted quantities are ignored, and the third is subtracted
                        ' when reservations are ignored. For example, 12, 5 and 3 with only the
                        ' second flag set give 12 - 3 = 9. This result is not clamped, so a
                        ' negative value is dropped later unless show-all is on.
                        Polozka.Kusy = ucet.Item1
                        ' Ak neuvažujeme kontrahované tak odpočítame len tie čo prišli
                        If Not NeuvazovatKontrahovane Then Polozka.Kusy -= ucet.Item2
                        ' Ak uvažujeme rezervované udoma odpočítame.
                        If NeuvazovatRezervacie Then Polozka.Kusy -= ucet.Item3
                    Else
                        If PodlaRezervacii Then

                            Stav_ = Karta.Stav
                            If SucetSkladov Then Stav_ = Karta.Katalog.Stav
                            ' Reservation mode orders what reservations exceed stock. Stock is the
                            ' card's own, or the catalog's total across warehouses when that
                            ' option is on. For example, reserved 20, stock 8 and contracted 5
                            ' give 7, and any negative result becomes 0.
                            Polozka.Kusy = Karta.Rezervovane - Stav_
                            If Not NeuvazovatKontrahovane Then Polozka.Kusy -= Karta.Kontrahovane
                            If Polozka.Kusy < 0 Then
                                Polozka.Kusy = 0
                            End If
                        Else

                            Stav_ = Karta.Stav
                            If SucetSkladov Then Stav_ = Karta.Katalog.Stav
                            ' Jednoduché zadanie kusov
                            If Karta.DoporucZasoba = 0 Then
                                ' The target is the recommended stock, or the lower limit when no
                                ' recommendation is set. For example, limit 10, stock 4, reserved
                                ' 3 and contracted 2 give 10 - 4 + 3 - 2 = 7. If reservations are
                                ' ignored, 3 is subtracted again, giving 4.
                                Polozka.Kusy = Karta.SpodnyLimit - Stav_ + Karta.Rezervovane
                            Else
                                Polozka.Kusy = Karta.DoporucZasoba - Stav_ + Karta.Rezervovane
                            End If

                            ' Odpočítanie prípadných kontrahovaných
                            If Not NeuvazovatKontrahovane Then
                                Polozka.Kusy -= Karta.Kontrahovane
                            End If

                            If NeuvazovatRezervacie Then
                                Polozka.Kusy -= Karta.Rezervovane
                            End If

                            ' Ak nenáhodou padne do mínusu, nastavíme to na nuly
                            If Polozka.Kusy < 0 OrElse (ZobrazitVsetky AndAlso ZoznamKontrahovanych.Contains(Karta)) Then
                                ' Show-all cards that failed the filters get quantity 0, so they
                                ' are listed without anything being ordered.
                                Polozka.Kusy = 0
                            End If
                        End If
                    End If

                    ' Ak je čo objednať
                    If Polozka.Kusy > 0 OrElse ZobrazitVsetky Then

                        ' Zaokrúhlime na násobky mernej jednotky pre objednávky
                        If Polozka.Karta?.MjPreObjednavky IsNot Nothing Then
                            ' The quantity is rounded up to whole order units. For example, 7 with
                            ' unit 5 gives Ceiling(1.4) * 5 = 10, and 0 stays 0. The item is added
                            ' only if the card's main supplier is not among the selected
                            ' suppliers, or if that main supplier is this item's supplier.
                            Polozka.Kusy = Math.Ceiling(Polozka.Kusy / Polozka.Karta.MjPreObjednavky.Konstanta) * Polozka.Karta.MjPreObjednavky.Konstanta
                        End If

                        ' Pridáme do zoznamu
                        If Not (VybraniDodavatelia.Contains(Karta.Katalog.HlavnyDodavatel?.Organizacia) AndAlso Polozka.Organizacia?.Oid <> Karta.Katalog.HlavnyDodavatel?.Organizacia?.Oid) Then Me.Zoznam.Add(Polozka)

                    End If

                Next

            Next

        Next

        If ProgressBar Then AplikaciaWin.ProgressBarClose()

        Dim Dodavateliav As List(Of tOrganizacia)
        Dim ZoznamPolozky As List(Of tGenerovanieObjednavokZasobyPolozka)
        Dim DuplicityKariet As Dictionary(Of tKarta, Integer)
        ' When the lookup is used, one card can be proposed by several suppliers, so this pass
        ' resolves each card to a single supplier.
        If Not jeLenNaHlavnehoDodavatela Then

            If ProgressBar Then AplikaciaWin.ProgressBarInit("Kombinovanie organizácií a tovaru", 3)
            If ProgressBar Then AplikaciaWin.ProgressBarUpdate("Časť 1 z 3", 1)

            ' Suppliers are ordered by how many items they received, most first. Ordering in LINQ
            ' is stable, so suppliers with equal counts keep the order of their first item.
            Dodavateliav = (From i In Me.Zoznam.Cast(Of tGenerovanieObjednavokZasobyPolozka)()
                            Group i By i.Organizacia Into g = Group
                            Order By g.Count Descending
                            Select g.First.Organizacia).ToList

            ' The items are copied out before Zoznam is cleared, and the filtered copy is written
            ' back at the end.
            ZoznamPolozky = Me.Zoznam.Cast(Of tGenerovanieObjednavokZasobyPolozka)().ToList

            Me.Zoznam.RemoveAll()

            If ProgressBar Then AplikaciaWin.ProgressBarUpdate("Časť 2 z 3", 2)

            'Prejdeme celý zoznam položiek
            DuplicityKariet = New Dictionary(Of tKarta, Integer)

            ' The dictionary serves to collect each distinct card once. Only its keys are read
            ' below.
            For Each p As tGenerovanieObjednavokZasobyPolozka In ZoznamPolozky.Cast(Of tGenerovanieObjednavokZasobyPolozka)()

                If DuplicityKariet.Keys.Contains(p.Karta) Then
                    Dim Pocet As Integer = DuplicityKariet(p.Karta)
                    Pocet += 1
                Else
                    DuplicityKariet.Add(p.Karta, 1)
                End If

            Next

            If ProgressBar Then AplikaciaWin.ProgressBarUpdate("Časť 3 z 3", 3)
            For Each k In DuplicityKariet

                Dim Namarkuj = ZoznamPolozky.Cast(Of tGenerovanieObjednavokZasobyPolozka)().Where(Function(m) m.Karta.Equals(k.Key))
                ' The winner is the first supplier in the count-ordered list that has an item for
                ' this card. For example, if a card is offered by A with 40 items and by B with
                ' 15, A's item is kept and B's is removed.
                Dim VybranyDodavatel = Dodavateliav.First(Function(dod) Namarkuj.Any(Function(m) dod.Equals(m.Organizacia)))
                ' Namarkuj was built over the list as it stood before this reassignment, so it
                ' still finds every item for the card while the new list keeps only the winner's
                ' item.
                ZoznamPolozky = ZoznamPolozky.Where(Function(m) Not Namarkuj.Contains(m) OrElse VybranyDodavatel.Equals(m.Organizacia)).ToList

            Next

            ' Prekopírujeme späť
            Me.Zoznam.AddRange(ZoznamPolozky)

            If ProgressBar Then AplikaciaWin.ProgressBarClose()

        End If

        ' The wait cursor set before loading is restored only after all passes, including the
        ' supplier merge, have finished.
        Me.Cursor = Cursors.Default

        ' Warnings from every supplier and warehouse are shown together in one dialog, and only if
        ' at least one card was skipped.
        If Varovanie.IsNotEmpty Then Info.Vystraha(Varovanie)

    End Sub

#End Region

End Class
End Namespace
