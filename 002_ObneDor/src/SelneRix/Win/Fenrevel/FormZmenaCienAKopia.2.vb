' Recalculates prices on the items of the price lists marked in the form, optionally after copying
' those lists first. doStuff reads every setting from the form's editors and loads projections of
' the marked lists' items and branch rows through Uow. When the copy check box is set, it clones
' each list with a new name and validity, duplicating its items and branches, and aborts with a
' warning list on any name clash. It then matches the items to reprice against the projected
' originals and narrows them by the chosen groups, categories and cards. Last, it applies the
' change and rounding, recomputes the paired net or gross price, commits and closes the form.
' Option Compare Text makes the string = comparisons in this file case-insensitive.
Option Compare Text

Imports System.Text.RegularExpressions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.SelneRix.Data
Imports ObneDor.EcoSun.Data.tCennik
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormZmenaCienAKopia
    Inherits bXtraForm

    ''' <summary>
    ''' All settings are read into locals first, so later steps never go back to the editors; the
    ''' splash opened below is closed both on the warning exit and at the normal end.
    ''' </summary>
    Private Sub doStuff()

        ' A true value in this check box selects the branch that duplicates the marked lists and
        ' reprices the copies; otherwise the marked lists' own items are repriced in place.
        Dim DeleteMode = CBool(BCheckEditKopia.EditValue)
        ' Changing the originals' validity needs both the check box and a chosen validity; with an
        ' empty combo CInt of Nothing gives 0, but that value is only used when this flag is true.
        Dim vymazatStaryCennik As Boolean = (BCheckEditZmenitPlatnostPovodneho.Checked AndAlso BImageComboBoxEditPlatnostPovodny.EditValue IsNot Nothing)
        Dim staraPlatnost As ePlatnost = CInt(BImageComboBoxEditPlatnostPovodny.EditValue)
        Dim staraPlatnostOd As Date = CType(BDateEditPovodnyPlatnostOd.DateTime, Date)
        Dim staraPlatnostDo As Date = CType(BDateEditPlatnostPovodnyDo.DateTime, Date)

        ' The validity and dates read here go onto every copied header and into its new name; the
        ' check box also narrows which existing lists count as name clashes.
        Dim vymazatStary As Boolean = CBool(BCheckEditVymazat.EditValue)
        Dim vymazatStaraPlatnost As ePlatnost = CInt(BImageComboBoxEditPlatnost.EditValue)
        Dim vymazatPlatnostOd As Date = CDate(BDateEditOd.EditValue)
        Dim vymazatPlatnostDo As Date = CDate(BDateEditDo.EditValue)

        Dim zmenaPolozka As eZmenaCeny = CInt(BLookUpEditTypZmeny.EditValue)
        Dim hodnota As Decimal = CDec(BCalcEditValue.EditValue)
        Dim zaokruhlovanie As eZaokruhlenie = CInt(BImageComboBoxEditZaokruhlovanie.EditValue)
        Dim zachovatCeny As eZachovatCeny = CInt(BImageComboBoxEditZachovatCeny.EditValue)
        ' Item1 decides whether the old price comes from a catalogue price level or from the item
        ' itself; Item2 is appended to the price name to pick the level, so level 3 on a
        ' net-priced list looks up CenaBezDph3.
        Dim zaklad As ValueTuple(Of Boolean, Integer) = DajHladinuPreZakladCeny()

        ' GetCheckedValues may give Nothing, which ?. keeps as Nothing; a Nothing or empty
        ' selection leaves that filter inactive further down.
        Dim vybraneSkupinyIds As IEnumerable(Of Guid) = BCheckedComboBoxEditTovarSkupiny.GetCheckedValues(False, False, False)?.Cast(Of Guid)()
        Dim vybraneKategorie1Ids As IEnumerable(Of Guid) = BCheckedComboBoxEditkategoria1.GetCheckedValues(False, False, False)?.Cast(Of Guid)()
        Dim vybraneKategorie2Ids As IEnumerable(Of Guid) = BCheckedComboBoxEditkategoria2.GetCheckedValues(False, False, False)?.Cast(Of Guid)()
        Dim vybraneKartyIds As IEnumerable(Of Guid) = BCheckedComboBoxEditVybraneKarty.GetCheckedValues(False, False, False)?.Cast(Of Guid)()

        ' Progress value for the splash, advanced once per repriced item.
        Dim dsfor As Integer = 1

        Dim oznaceneCenniky As List(Of tCennik) = VratOznacene()
        Dim oznaceneCennikyIds As List(Of Guid) = (From x In oznaceneCenniky Select x.Oid).ToList()

        Dim cennikyPolozkyList As New List(Of tCennikPolozka)

        ' A VAT rate change reuses the repricing path without changing the set price: a 0 percent
        ' change on the item's own price gives old × (1 + 0/100) = old before rounding. The
        ' filters are cleared so every item qualifies, and only the paired price is recomputed
        ' with the catalogue's current VAT rate.
        If ZmenaSadzbyDPH Then
            zmenaPolozka = eZmenaCeny.O_percento
            hodnota = 0
            zaklad = (False, 0)
            vybraneSkupinyIds = Nothing
            vybraneKategorie1Ids = Nothing
            vybraneKategorie2Ids = Nothing
            vybraneKartyIds = Nothing
        End If


        ' Null references are projected as Guid.Empty or a 0 VAT rate, so the later filters and
        ' joins compare plain values.
        Dim polozkyCennikyQ = New XPQuery(Of tCennikPolozka)(Uow)
        Dim polzkyCennikQWhereQ = From p In polozkyCennikyQ Where p.Cennik IsNot Nothing AndAlso p.Katalog IsNot Nothing
        ' Zdola, given the list's character and the keep-prices choice, decides per list whether
        ' it is repriced on net or gross prices; Ceny and NazovCeny follow the same choice, so the
        ' later lookup and SetMemberValue address matching fields.
        Dim polzkyCennikQWhereQSel = From p In polzkyCennikQWhereQ
                                     Select DphSadzba = If(p.Katalog.DphSadzba IsNot Nothing, p.Katalog.DphSadzba.Percento, Decimal.Zero),
                                            KatalogOid = p.Katalog.Oid,
                                            PovodnaPolozka = p.Oid,
                                            KartaSkupina = If(p.Katalog.KartaSkupina IsNot Nothing, p.Katalog.KartaSkupina.Oid, Guid.Empty),
                                            Kategoria1 = If(p.Katalog.Kategoria1 IsNot Nothing, p.Katalog.Kategoria1.Oid, Guid.Empty),
                                            Kategoria2 = If(p.Katalog.Kategoria2 IsNot Nothing, p.Katalog.Kategoria2.Oid, Guid.Empty),
                                            Ceny = If(Zdola(p.Cennik.Charakter, zachovatCeny),
                                                      New ValueTuple(Of String, Decimal)() {
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph1", p.Katalog.CenaBezDph1),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph2", p.Katalog.CenaBezDph2),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph3", p.Katalog.CenaBezDph3),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph4", p.Katalog.CenaBezDph4),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph5", p.Katalog.CenaBezDph5),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph6", p.Katalog.CenaBezDph6),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph7", p.Katalog.CenaBezDph7),
                                                          New ValueTuple(Of String, Decimal)("CenaBezDph8", p.Katalog.CenaBezDph8),
                                                          New ValueTuple(Of String, Decimal)("CenaNakupBezDph", p.Katalog.CenaNakupBezDph),
                                                          New ValueTuple(Of String, Decimal)("CenaNakupBezDphOn", p.Katalog.CenaNakupBezDphOn)},
                                                      New ValueTuple(Of String, Decimal)() {
                                                          New ValueTuple(Of String, Decimal)("CenaDph1", p.Katalog.CenaDph1),
                                                          New ValueTuple(Of String, Decimal)("CenaDph2", p.Katalog.CenaDph2),
                                                          New ValueTuple(Of String, Decimal)("CenaDph3", p.Katalog.CenaDph3),
                                                          New ValueTuple(Of String, Decimal)("CenaDph4", p.Katalog.CenaDph4),
                                                          New ValueTuple(Of String, Decimal)("CenaDph5", p.Katalog.CenaDph5),
                                                          New ValueTuple(Of String, Decimal)("CenaDph6", p.Katalog.CenaDph6),
                                                          New ValueTuple(Of String, Decimal)("CenaDph7", p.Katalog.CenaDph7),
                                                          New ValueTuple(Of String, Decimal)("CenaDph8", p.Katalog.CenaDph8),
                                                          New ValueTuple(Of String, Decimal)("CenaNakupSDph", p.Katalog.CenaNakupSDph),
                                                          New ValueTuple(Of String, Decimal)("CenaNakupSDphOn", p.Katalog.CenaNakupSDphOn)}),
                                            Nazov = p.Nazov,
                                            CenaBezDph = p.CenaBezDph,
                                            CenaDph = p.CenaDph,
                                            Cennik = p.Cennik.Oid,
                                            NazovCeny = If(Zdola(p.Cennik.Charakter, zachovatCeny), "CenaBezDph", "CenaDph")

        ' Only items of the marked lists are kept and materialized once; both branches and the
        ' repricing loop read this list.
        Dim polzkyCenniky = polzkyCennikQWhereQSel.WhereMemberInSequence(Function(x) x.Cennik, oznaceneCennikyIds).ToList()

        Dim pobockyQ = New XPQuery(Of tCennikOrganizacia)(Uow)
        Dim pobockyQWhereQ = From o In pobockyQ Where o.Cennik IsNot Nothing
        Dim pobockyQWhereQSel = From o In pobockyQWhereQ
                                Select OrganizaciaOid = If(o.Organizacia IsNot Nothing, o.Organizacia.Oid, Guid.Empty),
                                       PrevadzkaOid = If(o.Prevadzka IsNot Nothing, o.Prevadzka.Oid, Guid.Empty),
                                       o.Nazov,
                                       Cennik = o.Cennik.Oid

        ' Branch rows of the marked lists are loaded for copying; a missing organization or
        ' establishment becomes Guid.Empty so the copy can skip that reference.
        Dim cennikyOrganizacia = pobockyQWhereQSel.WhereMemberInSequence(Function(x) x.Cennik, oznaceneCennikyIds).ToList()

        ' The splash is sized by the number of marked lists.
        AplikaciaWin.SplashInit(oznaceneCenniky.Count, "Hromadná zmena cien", "Cenníky", "", True, False)

        If DeleteMode Then

            ' Builds a copy's name from the old name and the new validity, e.g. "Retail
            ' (Neplatný)" with Platný gives "Retail (Platný)"; for Platný_Od_Do the text is the
            ' two dates as dd.MM.yyyy joined by a dash. A name with only one of the two brackets
            ' is kept whole before the suffix.
            Dim poskladajNovyNazov = Function(staryNazov As String, pPlatnost As ePlatnost, pDatumOd As Date, pDatumDo As Date) As String
                                         Dim platnostText As String = If(pPlatnost = ePlatnost.Platný_Od_Do, String.Format("{0} - {1}", pDatumOd.ToString("dd.MM.yyyy"), pDatumDo.ToString("dd.MM.yyyy")), pPlatnost.ToString())
                                         If staryNazov.Contains("(") AndAlso staryNazov.Contains(")") Then
                                             ' Every bracketed group is removed, and Trim only
                                             ' strips the ends, so "A (x) B" becomes "A  B" with
                                             ' the inner double space kept.
                                             Dim regex As New Regex("\([^)]*\)")
                                             staryNazov = regex.Replace(staryNazov, String.Empty).Trim()
                                             Return String.Format("{0} ({1})", staryNazov, platnostText)
                                         Else
                                             Return String.Format("{0} ({1})", staryNazov, platnostText)
                                         End If
                                     End Function

            Dim noveNazvyCennikov As List(Of (String, tCennik)) = oznaceneCenniky.Select(Function(c) (poskladajNovyNazov(c.Nazov, vymazatStaraPlatnost, vymazatPlatnostOd, vymazatPlatnostDo), c)).ToList()

            ' Numbers duplicate names in list order: three copies named "A (Platný)" become "A
            ' (Platný)", "A (Platný) (2)" and "A (Platný) (3)". The dictionary compares
            ' case-sensitively, and suffixed names are not checked again.
            Dim zoradNoveNazvyCennikov = Function(StareNazvy As List(Of (String, tCennik))) As List(Of (String, tCennik))
                                             Dim noveNazvy As New List(Of (String, tCennik))
                                             Dim pocty As New Dictionary(Of String, Integer)
                                             For Each polozka In StareNazvy
                                                 Dim nazov As String = polozka.Item1
                                                 If pocty.ContainsKey(nazov) Then
                                                     pocty(nazov) += 1
                                                     noveNazvy.Add((String.Format("{0} ({1})", nazov, pocty(nazov)), polozka.Item2))
                                                 Else
                                                     pocty.Add(nazov, 1)
                                                     noveNazvy.Add((nazov, polozka.Item2))
                                                 End If
                                             Next
                                             Return noveNazvy
                                         End Function

            noveNazvyCennikov = zoradNoveNazvyCennikov(noveNazvyCennikov.Select(Function(c) (c.Item1, c.Item2)).ToList())

            ' Every price list is loaded into memory as the pool of existing names a copy must not
            ' repeat.
            Dim oldNewNazvyCennikovQ = New XPQuery(Of tCennik)(Uow)
            Dim oldCennikyWidthNewName = (From c In oldNewNazvyCennikovQ Select c).ToList()

            ' With the check box set, only lists valid today count as clashes: Platný, or
            ' Platný_Od_Do whose range covers today's date. Otherwise every list counts.
            If vymazatStary Then
                oldCennikyWidthNewName = (From c In oldCennikyWidthNewName Where c.Platnost = ePlatnost.Platný OrElse (c.Platnost = ePlatnost.Platný_Od_Do AndAlso c.DatumOd <= Now.Date AndAlso c.DatumDo >= Now.Date)).ToList()
                '11. 3. 2025 kvoli otvorenym nedokoncenym cennikom
                If vymazatStaryCennik AndAlso staraPlatnost = ePlatnost.Neplatný Then
                    ' When the originals are being set to Neplatný, the marked lists themselves
                    ' drop out of the clash pool.
                    oldCennikyWidthNewName = oldCennikyWidthNewName.Except(oznaceneCenniky).ToList()
                End If
            End If

            Dim otvoreneVymazatNedokonceneCenniky As New List(Of tCennik)

            ' Originals receive the chosen validity, plus its dates for Platný_Od_Do; marked lists
            ' still in the clash pool are collected so they can leave it and be compared
            ' separately.
            If vymazatStaryCennik Then
                If staraPlatnost = ePlatnost.Platný_Od_Do Then
                    Dim zmenitPlatnostPovodneho = Sub(povodnyCennik As tCennik)
                                                      povodnyCennik.Platnost = staraPlatnost
                                                      povodnyCennik.DatumOd = staraPlatnostOd
                                                      povodnyCennik.DatumDo = staraPlatnostDo
                                                  End Sub
                    oznaceneCenniky.ForEach(Sub(c) zmenitPlatnostPovodneho(c))
                    ' Intersect and Except use the lists' own equality, so only the objects from
                    ' oznaceneCenniky are matched.
                    otvoreneVymazatNedokonceneCenniky = oldCennikyWidthNewName.Intersect(oznaceneCenniky).ToList()
                    otvoreneVymazatNedokonceneCenniky.ForEach(Sub(c) zmenitPlatnostPovodneho(c))
                Else
                    Dim zmenitPlatnostPovodneho = Sub(povodnyCennik As tCennik)
                                                      povodnyCennik.Platnost = staraPlatnost
                                                  End Sub
                    oznaceneCenniky.ForEach(Sub(c) zmenitPlatnostPovodneho(c))
                    otvoreneVymazatNedokonceneCenniky = oldCennikyWidthNewName.Intersect(oznaceneCenniky).ToList()
                    otvoreneVymazatNedokonceneCenniky.ForEach(Sub(c) zmenitPlatnostPovodneho(c))
                End If
            End If

            ' The clash pool now excludes the marked lists whose validity was just changed.
            oldCennikyWidthNewName = oldCennikyWidthNewName.Except(otvoreneVymazatNedokonceneCenniky).ToList()

            Dim ostatneNazvyCennikovQ = From c In oldCennikyWidthNewName Select c.Nazov
            Dim nedokonceneNazvyCennikovQ = From c In otvoreneVymazatNedokonceneCenniky Select c.Nazov

            ' Three clash checks: existing names against new names, existing names against the
            ' changed originals, and changed originals against new names. Intersect returns each
            ' name once.
            Dim staryeNedokonceneNazvyCennikov As List(Of String) = ostatneNazvyCennikovQ.Intersect(From c In noveNazvyCennikov Select c.Item1).ToList()
            Dim doplnenieNedokoneCennikyNazvy As List(Of String) = ostatneNazvyCennikovQ.Intersect(nedokonceneNazvyCennikovQ).ToList()
            Dim novePredopsaneCenniky As List(Of String) = nedokonceneNazvyCennikovQ.Intersect(From c In noveNazvyCennikov Select c.Item1).ToList()

            Dim warningList As New List(Of String)
            warningList.AddRange(staryeNedokonceneNazvyCennikov)
            warningList.AddRange(doplnenieNedokoneCennikyNazvy)
            warningList.AddRange(novePredopsaneCenniky)

            ' Any clash shows the warning list and returns before the copy loop and before any
            ' CommitChanges in this method, so no copy is written and the edits made above stay
            ' uncommitted in Uow.
            If warningList.Any Then
                Info.ListInicializacia("Kópia cenníkov", "Chyby pri spracovaní:", True, Integer.MinValue, Integer.MaxValue)
                warningList.ForEach(Sub(x) Info.ListRiadokPridat(ErrorType.Warning, $"Názov cenníka už existuje: {x}, zmente novú platnosť!", Nothing))
                Info.ListShowDialog(False)
                AplikaciaWin.SplashClose(False)
                Return
            End If

            For Each novyNazovCennika In noveNazvyCennikov

                ' Each copy gets a new Oid and imports the original's properties; name, validity
                ' and dates are then overwritten.
                Dim kopiaPolozkyCennika As New tCennik(Uow) With {.Oid = Guid.NewGuid()}
                kopiaPolozkyCennika.ImportPropertyFrom(novyNazovCennika.Item2, False)

                'nastavime hlavicku noveho cennika
                kopiaPolozkyCennika.Nazov = novyNazovCennika.Item1
                kopiaPolozkyCennika.Platnost = vymazatStaraPlatnost
                kopiaPolozkyCennika.DatumOd = vymazatPlatnostOd
                kopiaPolozkyCennika.DatumDo = vymazatPlatnostDo

                'nastavime polozky noveho cennika
                Dim polozkyCennika As List(Of tCennikPolozka) = polzkyCenniky.Where(Function(x) x.Cennik = novyNazovCennika.Item2.Oid).Select(Function(x)
                                                                                                                                                    ' Each item copy imports the original item loaded by
                                                                                                                                                    ' key and is moved to the new list. PovodnaPolozka
                                                                                                                                                    ' keeps the original's Oid, which the second join
                                                                                                                                                    ' below uses to find the copies.
                                                                                                                                                    Dim novaPolozka As New tCennikPolozka(Uow) With {.Oid = Guid.NewGuid()}
                                                                                                                                                    novaPolozka.ImportPropertyFrom(Uow.GetObjectByKey(Of tCennikPolozka)(x.PovodnaPolozka), False)
                                                                                                                                                    novaPolozka.Cennik = kopiaPolozkyCennika
                                                                                                                                                    novaPolozka.PovodnaPolozka = x.PovodnaPolozka
                                                                                                                                                    Return novaPolozka
                                                                                                                                                End Function)?.ToList()

                'nastavime Pobocky noveho cennika
                Dim pobockyCennika As List(Of tCennikOrganizacia) = cennikyOrganizacia.Where(Function(y) y.Cennik = novyNazovCennika.Item2.Oid).Select(Function(y)
                                                                                                                                                          ' Branch copies are created in Uow and tied to the
                                                                                                                                                          ' new list, so the commit saves them without
                                                                                                                                                          ' collecting them. Organization and establishment
                                                                                                                                                          ' are resolved through the member's reference type
                                                                                                                                                          ' and set only for a non-empty Oid.
                                                                                                                                                          Dim novaPobocka As New tCennikOrganizacia(Uow) With {.Oid = Guid.NewGuid(), .Cennik = kopiaPolozkyCennika, .Nazov = y.Nazov}
                                                                                                                                                          If y.OrganizaciaOid <> Guid.Empty Then novaPobocka.SetMemberValue("Organizacia", Uow.GetObjectByKey(novaPobocka.ClassInfo.GetMember("Organizacia").ReferenceType, y.OrganizaciaOid))
                                                                                                                                                          If y.PrevadzkaOid <> Guid.Empty Then novaPobocka.SetMemberValue("Prevadzka", Uow.GetObjectByKey(novaPobocka.ClassInfo.GetMember("Prevadzka").ReferenceType, y.PrevadzkaOid))
                                                                                                                                                          Return novaPobocka
                                                                                                                                                      End Function)?.ToList()

                ' In this branch only the copied items are repriced.
                cennikyPolozkyList.AddRange(polozkyCennika)

            Next

            ' Copies are committed before repricing, then SqlUpdate runs with vymazatStary.
            Uow.CommitChanges()
            SqlUpdate(vymazatStary)
        Else
            Dim polozkyCennikQ = New XPQuery(Of tCennikPolozka)(Uow)

            Dim polozkyCennikWhereQ = From p In polozkyCennikQ Where p.Cennik IsNot Nothing

            ' Without copying, the marked lists' own items are loaded as the objects to reprice.
            cennikyPolozkyList = polozkyCennikWhereQ.WhereMemberInSequence(Function(x) x.Cennik.Oid, oznaceneCennikyIds).ToList()
        End If

        ' Picks the catalogue price whose name equals the list's price name plus the level number;
        ' if none matches, FirstOrDefault gives the default tuple, so a catalogue-based change
        ' starts from 0.
        Dim dajHodnotu = Function(ceny As (String, Decimal)(), nazovCeny As String) As Decimal
                             Dim cenaHladiny = ceny.FirstOrDefault(Function(c) c.Item1 = nazovCeny & zaklad.Item2)
                             Return cenaHladiny.Item2
                         End Function

        ' HodnotaPol is the original item's own net or gross price, the same field that will be
        ' set.
        Dim vybratePolozky = (From x In polzkyCenniky
                              Select x.Nazov,
                                     HodnotaKatalogu = dajHodnotu(x.Ceny, x.NazovCeny),
                                     HodnotaPol = If(x.NazovCeny = "CenaBezDph", x.CenaBezDph, x.CenaDph),
                                     x.PovodnaPolozka,
                                     x.KatalogOid,
                                     x.KartaSkupina,
                                     x.Kategoria1,
                                     x.Kategoria2,
                                     x.NazovCeny,
                                     x.DphSadzba).ToList()

        ' The first join matches items that are the originals themselves. The second matches items
        ' whose PovodnaPolozka points to an original, which covers the copies made above. The
        ' union feeds every filter.
        Dim jPolKatalogCenniky = (From p In cennikyPolozkyList Join pol In vybratePolozky On p.Oid Equals pol.PovodnaPolozka Select p, pol).ToList()
        Dim jPolKatalogCenniky22 = (From p In cennikyPolozkyList Join pol In vybratePolozky On p.PovodnaPolozka Equals pol.PovodnaPolozka Select p, pol).ToList()

        Dim cennikyvybraterodukty2 = jPolKatalogCenniky.Union(jPolKatalogCenniky22)

        ' Each filter list starts as the whole union and is replaced only when its selection is
        ' active, so an inactive filter keeps every row.
        Dim cennikyzkupiny = (From p In cennikyvybraterodukty2 Select p).ToList()
        Dim cennikykategoria1 = (From p In cennikyvybraterodukty2 Select p).ToList()
        Dim cennikykategoria2 = (From p In cennikyvybraterodukty2 Select p).ToList()
        Dim cennikyvybraterodukty = (From p In cennikyvybraterodukty2 Select p).ToList()

        ' An active filter drops rows without a value; with a group selected, an item whose
        ' catalogue has no group (Guid.Empty) is excluded.
        If vybraneSkupinyIds IsNot Nothing AndAlso vybraneSkupinyIds.Any() Then
            cennikyzkupiny = (From p In cennikyvybraterodukty2 Where p.pol.KartaSkupina <> Guid.Empty Join t In vybraneSkupinyIds On p.pol.KartaSkupina Equals t Select p).ToList()
        End If

        If vybraneKartyIds IsNot Nothing AndAlso vybraneKartyIds.Any() Then
            cennikyvybraterodukty = (From p In cennikyvybraterodukty2 Where p.pol.KatalogOid <> Guid.Empty Join k In vybraneKartyIds On p.pol.KatalogOid Equals k Select p).ToList()
        End If

        If vybraneKategorie1Ids IsNot Nothing AndAlso vybraneKategorie1Ids.Any() Then
            cennikykategoria1 = (From p In cennikyvybraterodukty2 Where p.pol.Kategoria1 <> Guid.Empty Join t In vybraneKategorie1Ids On p.pol.Kategoria1 Equals t Select p).ToList()
        End If

        If vybraneKategorie2Ids IsNot Nothing AndAlso vybraneKategorie2Ids.Any() Then
            cennikykategoria2 = (From p In cennikyvybraterodukty2 Where p.pol.Kategoria2 <> Guid.Empty Join t In vybraneKategorie2Ids On p.pol.Kategoria2 Equals t Select p).ToList()
        End If

        ' All four lists hold the same row instances from the union, so intersecting them keeps
        ' the rows passing every active filter.
        cennikyvybraterodukty2 = cennikyzkupiny.Intersect(cennikykategoria1).Intersect(cennikykategoria2).Intersect(cennikyvybraterodukty)

        For Each polozkacennika In cennikyvybraterodukty2

            AplikaciaWin.SplashUpdate($"Prepočítavanie cien položiek cenníka: {polozkacennika.pol.Nazov}", "", dsfor, False)

            ' The flag is set on the item before any of its prices are assigned.
            polozkacennika.p.AplikacnaLogikaVypnuta = True

            ' Example with Item1 False and an item at 10.00: O_percento 15 gives 10.00 × (1 +
            ' 15/100) = 11.50, O_hodnotu_nasobok 2 gives 20.00, O_hodnotu 2 gives 12.00.
            Dim staraHodnota As Decimal = If(zaklad.Item1, polozkacennika.pol.HodnotaKatalogu, polozkacennika.pol.HodnotaPol)

            Dim nastavovanouHodnotou As Decimal

            Select Case zmenaPolozka
                Case eZmenaCeny.Na_hodnotu
                    nastavovanouHodnotou = hodnota
                Case eZmenaCeny.O_hodnotu
                    nastavovanouHodnotou = staraHodnota + hodnota
                Case eZmenaCeny.O_hodnotu_nasobok
                    nastavovanouHodnotou = staraHodnota * hodnota
                Case eZmenaCeny.O_percento
                    nastavovanouHodnotou = staraHodnota * (1 + hodnota / 100)
                ' Any other change type keeps the old value, which still goes through rounding and
                ' the paired price recalculation.
                Case Else
                    nastavovanouHodnotou = staraHodnota
            End Select

            ' The value 999 skips rounding; any other setting is passed to Round2.
            If Not zaokruhlovanie = 999 Then
                nastavovanouHodnotou = Matematicke.Round2(nastavovanouHodnotou, zaokruhlovanie)
            End If

            ' Writes only the field named by NazovCeny, CenaBezDph or CenaDph, so net lists change
            ' the net price and the others change the gross price.
            polozkacennika.p.SetMemberValue(polozkacennika.pol.NazovCeny, nastavovanouHodnotou)
            polozkacennika.p.LogDatumZmeny = Now


            ' When Abse is False, the item's catalogue and stock card, if present, get the same
            ' flag and a change timestamp.
            If ADE.SpolocneAppDataSelneRix.Abse = False Then

                If polozkacennika.p.Katalog IsNot Nothing Then
                    polozkacennika.p.Katalog.AplikacnaLogikaVypnuta = True
                    polozkacennika.p.Katalog.LogDatumZmeny = Now
                End If

                If polozkacennika.p.SkladKarta IsNot Nothing Then
                    polozkacennika.p.SkladKarta.AplikacnaLogikaVypnuta = True
                    polozkacennika.p.SkladKarta.LogDatumZmeny = Now
                End If

            End If

            ' Net lists use VypocitajCenyZdola with Veľkoobchodná, gross lists VypocitajCenyZhora
            ' with Maloobchodná. Both get the catalogue VAT rate (0 when none) and the global
            ' sales-price rounding, and the two locals are written back to the item.
            Dim ceneCBD, ceneCD As Decimal
            If polozkacennika.pol.NazovCeny = "CenaBezDph" Then
                ceneCBD = polozkacennika.p.CenaBezDph
                ceneCD = polozkacennika.p.CenaDph
                PrepoctyOasis.VypocitajCenyZdola(ceneCBD, ceneCD, polozkacennika.pol.DphSadzba, eCharakterCeny.Veľkoobchodná, Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                polozkacennika.p.CenaDph = ceneCD
                polozkacennika.p.CenaBezDph = ceneCBD

            Else
                ceneCBD = polozkacennika.p.CenaBezDph
                ceneCD = polozkacennika.p.CenaDph
                PrepoctyOasis.VypocitajCenyZhora(ceneCBD, ceneCD, polozkacennika.pol.DphSadzba, eCharakterCeny.Maloobchodná, Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                polozkacennika.p.CenaDph = ceneCD
                polozkacennika.p.CenaBezDph = ceneCBD
            End If

            ' StaraCenaBezDph stores what GetOldValue reports for CenaBezDph; CDec turns Nothing
            ' into 0.
            polozkacennika.p.StaraCenaBezDph = CDec(polozkacennika.p.GetOldValue("CenaBezDph", Nothing))
            dsfor += 1
        Next

        AplikaciaWin.SplashUpdateTextA("Prebieha zápis zmien")

        ' A single commit saves all repriced items together with the catalogue and stock card
        ' stamps.
        Uow.CommitChanges()
        uPanel.RefreshGrid()

        AplikaciaWin.SplashClose(False)

        ' The form closes only on this path; the warning exit above leaves it open.
        Close()
    End Sub
End Class
End Namespace
