' Builds an in-memory proposal of SSCC pallets for a document, lets a caller adjust it, and then
' writes it back as tDlPaleta and tDlPaletaPol objects. Vytvor validates the document and calls
' the constructor. The constructor collects packaging source lines, reuses empty unlabelled
' pallets and creates the missing ones. It then spreads each goods line over pallets by capacity:
' full pallets first, then leftovers grouped by packaging, unit and capacity. The editing methods
' change Palety and call ObnovKontrolu, which rebuilds Chyby. Pouzi rebuilds a fresh proposal,
' compares its signature with StavDokladu, and only then saves. There are two modes. Pallets
' either come from packaging lines on the document, or, when there are none (PodlaVyrobkov), from
' each product's packaging card.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public NotInheritable Class PaletySsccNavrh

    ''' <summary>
    ''' Document that every query and the final save go through; the proposal never replaces it.
    ''' </summary>
    Private ReadOnly Doklad As tDokladVE
    ''' <summary>
    ''' Mixing leftovers is forced off whenever ibaPrazdne is set, so it only matters when pallets
    ''' are being filled.
    ''' </summary>
    Private ReadOnly Miesat As Boolean
    Private ReadOnly Prazdne As Boolean
    Private ReadOnly NepridavatObaly As Boolean
    ''' <summary>
    ''' Packaging cards found in product conversions with a positive capacity; filled only in
    ''' PodlaVyrobkov mode and used to validate and count product-mode pallets.
    ''' </summary>
    Private ReadOnly ObalyVyrobkov As New HashSet(Of tKartaObal)
    ''' <summary>
    ''' True exactly when there are no packaging source lines to take pallets from, either because
    ''' NepridavatObaly is set or because the document has none.
    ''' </summary>
    Public ReadOnly Property PodlaVyrobkov As Boolean
    ''' <summary>
    ''' Packaging lines whose quantity bounds the number of pallets; empty when NepridavatObaly is
    ''' set, which makes PodlaVyrobkov true.
    ''' </summary>
    Private ReadOnly ZdrojeObalov As List(Of tPolFS)
    ''' <summary>
    ''' Signature taken at the end of the constructor; Pouzi refuses to save if a freshly built
    ''' proposal yields a different one.
    ''' </summary>
    Private StavDokladu As String
    Private ReadOnly Tovary As New List(Of Tovar)
    ''' <summary>
    ''' Existing pallets that were empty and had no SSCC at construction; KontrolaNavrhu rejects any
    ''' other existing pallet found in Palety.
    ''' </summary>
    Private ReadOnly PovodnePrazdne As New HashSet(Of tDlPaleta)
    ''' <summary>
    ''' Existing pallet to packaging line links; EfektivnyZdroj prefers them when a pallet has no
    ''' stored line, and Pouzi writes them to ZdrojObalPolozka.
    ''' </summary>
    Private ReadOnly Priradenia As New Dictionary(Of tDlPaleta, tPolFS)
    ''' <summary>
    ''' Errors found while building; KontrolaNavrhu copies them into every result, so edits can
    ''' never clear them.
    ''' </summary>
    Private ReadOnly ZakladneChyby As New List(Of String)
    ''' <summary>
    ''' Packaging counts set by DorovnajPoctyObalov; PocetObalov reads these instead of Vydaj_mj, so
    ''' limits follow the reconciled counts before saving.
    ''' </summary>
    Private ReadOnly UpraveneObaly As New Dictionary(Of tPolFS, Decimal)

    Public ReadOnly Palety As New List(Of Paleta)
    Public ReadOnly Spravy As New List(Of String)
    Public ReadOnly Chyby As New List(Of String)

    ''' <summary>
    ''' Whole number of packaging units on the document, summed in the constructor from every source
    ''' line (or from the accepted lines only in packaging-line mode).
    ''' </summary>
    Public ReadOnly Property PocetNaDoklade As Integer
    ''' <summary>
    ''' Non-deleted SSCC pallets on the document at construction time.
    ''' </summary>
    Public ReadOnly Property ExistujucePalety As Integer

    Public ReadOnly Property PocetPriradeni As Integer
        Get
            Return Priradenia.Count
        End Get
    End Property

    Public ReadOnly Property NerozdeleneRiadky As Integer
        Get
            ' Counts goods lines that still have quantity neither saved nor placed in the
            ' proposal.
            Return BilanciaVyrobkov.Where(Function(b) b.Zostava > 0D).Count
        End Get
    End Property

    Public ReadOnly Property NovePalety As Integer
        Get
            Return Palety.Where(Function(p) p.Existujuca Is Nothing).Count
        End Get
    End Property

    Public ReadOnly Property NaplnenePalety As Integer
        Get
            Return Palety.Where(Function(p) p.Obsah.Count > 0).Count
        End Get
    End Property

    Public ReadOnly Property ZmiesanePalety As Integer
        Get
            ' A pallet counts as mixed when its contents come from more than one catalog item, not
            ' merely from more than one document line.
            Return Palety.Where(Function(p) p.Obsah.Select(Function(o) o.Zdroj.Katalog).Distinct.Count > 1).Count
        End Get
    End Property

    Public ReadOnly Property PlnePalety As Integer
        Get
            ' Full means the contents sum exactly equals Kapacita; pallets whose capacity is zero
            ' never qualify because the contents must be non-empty.
            Return Palety.Where(Function(p) p.Obsah.Count > 0 AndAlso p.Obsah.Sum(Function(o) o.Mnozstvo) = p.Kapacita).Count
        End Get
    End Property

    Public ReadOnly Property NeuplnePalety As Integer
        Get
            Return NaplnenePalety - PlnePalety
        End Get
    End Property

    Public ReadOnly Property MoznoPouzit As Boolean
        Get
            ' Usable only with no errors and at least one thing to write: a new pallet, contents,
            ' a packaging change or a link.
            Return Chyby.Count = 0 AndAlso (NovePalety > 0 OrElse NaplnenePalety > 0 OrElse PripraveneZmenyObalov.Count > 0 OrElse PocetPriradeni > 0)
        End Get
    End Property


    ''' <summary>
    ''' Builds the initial proposal. Limit checks that make the whole request impossible throw;
    ''' per-line problems go into ZakladneChyby, which blocks the distribution step.
    ''' </summary>
    Private Sub New(dokladVE As tDokladVE, miesatZvysky As Boolean, ibaPrazdne As Boolean, nepridavatObalyNaDoklad As Boolean)
        Doklad = dokladVE
        Miesat = miesatZvysky AndAlso Not ibaPrazdne
        Prazdne = ibaPrazdne
        NepridavatObaly = nepridavatObalyNaDoklad
        ExistujucePalety = dokladVE.PaletySSCC.Where(Function(p) Not p.IsDeleted).Count
        Dim vsetkyZdroje As List(Of tPolFS) = PaletySsccSluzba.ZdrojePaliet(dokladVE)
        ' With NepridavatObaly the packaging lines only count pallets, so fractional quantities
        ' throw here instead of being recorded per line below.
        Dim zdrojeOdobranychObalov As List(Of tPolFS) = If(NepridavatObaly, New List(Of tPolFS), vsetkyZdroje)
        If NepridavatObaly Then
            If vsetkyZdroje.Any(Function(z) Decimal.Truncate(z.Vydaj_mj) <> z.Vydaj_mj) Then Throw New ExceptionValidaciaCommit("Počet obalov na doklade musí byť celé číslo.")
            PocetNaDoklade = Convert.ToInt32(vsetkyZdroje.Sum(Function(z) z.Vydaj_mj))
        End If
        ZdrojeObalov = zdrojeOdobranychObalov
        ' Rejects oversize requests before any pallet objects are created.
        If zdrojeOdobranychObalov.Sum(Function(z) z.Vydaj_mj) > 10000D Then Throw New ExceptionValidaciaCommit("Naraz je možné spracovať najviac 10 000 paliet.")
        PodlaVyrobkov = zdrojeOdobranychObalov.Count = 0

        ' Next free pallet number on the document; it is advanced for each new pallet and passed
        ' ByRef into DajVolnuPaletu.
        Dim poradie As Integer = PaletySsccSluzba.DalsiePoradie(dokladVE)
        For Each pol As tPolFS In zdrojeOdobranychObalov
            ' A fractional or oversize line is recorded and skipped, so it contributes neither to
            ' PocetNaDoklade nor to any pallet.
            If Decimal.Truncate(pol.Vydaj_mj) <> pol.Vydaj_mj OrElse pol.Vydaj_mj > 10000 Then
                ZakladneChyby.Add($"Obal {pol.Cislo}: počet musí byť celé číslo najviac 10 000.")
                Continue For
            End If

            PocetNaDoklade += Convert.ToInt32(pol.Vydaj_mj)
            ' Existing pallets already tied to this packaging line, whether through the stored
            ' line or through Priradenia.
            Dim vlozenePalety As List(Of tDlPaleta) = dokladVE.PaletySSCC.
                Where(Function(p) Not p.IsDeleted AndAlso EfektivnyZdroj(p) Is pol).
                OrderBy(Function(p) p.Poradie).ToList
            ' Only empty, unlabelled pallets are reused. Filled ones still count in vlozenePalety,
            ' so the next loop creates just the missing number. Example: quantity 5 with 2
            ' existing pallets, one empty: the empty one is reused and i runs 3 to 5, creating 3
            ' new ones.
            For Each paleta As tDlPaleta In vlozenePalety.Where(Function(pal) Not pal.Polozky.Any(Function(o) Not o.IsDeleted) AndAlso String.IsNullOrEmpty(pal.SSCC))
                PovodnePrazdne.Add(paleta)
                Palety.Add(New Paleta With {.Existujuca = paleta, .Zdroj = pol, .KartaObalu = paleta.Obal, .Poradie = paleta.Poradie, .Obal = paleta.ObalNazov})
            Next
            For i As Integer = vlozenePalety.Count + 1 To CInt(pol.Vydaj_mj)
                Palety.Add(New Paleta With {.Zdroj = pol, .KartaObalu = DirectCast(pol.SkladKarta, tKartaObal), .Poradie = poradie, .Obal = pol.SkladKarta.Katalog.CisloNazov})
                poradie += 1
            Next
        Next
        ' Checked after the loop because lines skipped as invalid add nothing to the total.
        If Me.PocetNaDoklade > 10000 Then ZakladneChyby.Add("Naraz je možné spracovať najviac 10 000 paliet.")

        ' Distribution runs only on a clean base; otherwise the proposal keeps just the pallets
        ' gathered above.
        If ZakladneChyby.Count = 0 Then
            ' Goods lines in document row order, then Oid, so a rebuild in Pouzi produces the same
            ' pallets and the same signature.
            For Each polozka As tPolFS In dokladVE.Polozky.Cast(Of tPolFS).Where(Function(p) PaletySsccSluzba.JeTovar(p)).OrderBy(Function(p) p.iPoradieRiadku).ThenBy(Function(p) p.Oid)
                Dim zostava As Decimal = PaletySsccSluzba.ZostavaPriradit(polozka, Nothing)
                ' A negative remainder means more is already assigned than the line holds. In
                ' PodlaVyrobkov mode fully assigned lines still continue, so their packaging card
                ' joins ObalyVyrobkov.
                If zostava < 0D Then ZakladneChyby.Add($"{polozka.Nazov}: už priradený obsah prekračuje množstvo na doklade.")
                If zostava <= 0D AndAlso Not PodlaVyrobkov Then Continue For
                Dim prepocet As PaletySsccSluzba.PrepocetPalety = If(PodlaVyrobkov, PaletySsccSluzba.NacitajPrepocetPaletyZVyrobku(polozka), PaletySsccSluzba.NacitajPrepocetPalety(polozka, Nothing, zdrojeOdobranychObalov))
                If PodlaVyrobkov AndAlso prepocet.Obal IsNot Nothing AndAlso prepocet.Kapacita > 0D Then ObalyVyrobkov.Add(prepocet.Obal)
                If zostava <= 0D Then Continue For
                Dim kapacita As Decimal = prepocet.Kapacita
                Dim dovod As String = prepocet.Dovod
                Dim obal As tKartaObal = prepocet.Obal
                ' A Tovar is kept even when a reason blocks automatic capacity; distribution skips
                ' zero-capacity goods, leaving them for manual splitting.
                Tovary.Add(New Tovar With {.Zdroj = polozka, .Kapacita = kapacita, .Zostatok = zostava, .Obal = obal})
                If dovod IsNot Nothing Then
                    Spravy.Add($"{polozka.Cislo} {polozka.Nazov}: {dovod}; množstvo rozdeľte ručne.")
                ElseIf Math.Ceiling(zostava / kapacita) > 10000D Then
                    ZakladneChyby.Add($"{polozka.Nazov}: návrh by vyžadoval viac ako 10 000 paliet.")
                ElseIf polozka.Katalog.MaSarze AndAlso polozka.Sarze.Cast(Of tPolFsSarza).Where(Function(s) Not s.IsDeleted AndAlso s.Vydaj_mj > 0D).Count <> 1 Then
                    Spravy.Add($"{polozka.Katalog.Cislo}: šarža na etikete zostane prázdna.")
                End If
            Next

            If PodlaVyrobkov Then
                ' In product mode, empty unlabelled pallets with no packaging line but a known
                ' product card are reused in number order.
                For Each paleta As tDlPaleta In Doklad.PaletySSCC.Where(Function(pal) Not pal.IsDeleted AndAlso pal.ZdrojObalPolozka Is Nothing AndAlso ObalyVyrobkov.Contains(pal.Obal) AndAlso Not pal.Polozky.Any(Function(o) Not o.IsDeleted) AndAlso String.IsNullOrEmpty(pal.SSCC)).OrderBy(Function(pal) pal.Poradie)
                    PovodnePrazdne.Add(paleta)
                    Palety.Add(New Paleta With {.Existujuca = paleta, .KartaObalu = paleta.Obal, .Poradie = paleta.Poradie, .Obal = paleta.ObalNazov})
                Next
            End If

            ' Skipped only when empty pallets are requested in packaging-line mode. In product
            ' mode the fill still runs so that the right number of pallets is created, and the
            ' contents are cleared afterwards.
            If Not Prazdne OrElse PodlaVyrobkov Then

                ' Sums the pallets each goods line needs, rounded up per line, and throws before
                ' any of them are created.
                If Tovary.Where(Function(t) t.Kapacita > 0D).Sum(Function(t) Math.Ceiling(t.Zostatok / t.Kapacita)) > 10000D Then Throw New ExceptionValidaciaCommit("Návrh by vyžadoval viac ako 10 000 paliet. Rozdeľte obsah po častiach.")
                For Each tovar As Tovar In Tovary.Where(Function(t) t.Kapacita > 0D)
                    ' Full pallets first. Example: remainder 250 with capacity 100 gives two
                    ' pallets of 100 each and leaves 50 for the leftover phase.
                    Do While tovar.Zostatok >= tovar.Kapacita
                        PridajObsah(DajVolnuPaletu(tovar, poradie), tovar, tovar.Kapacita)
                        tovar.Zostatok -= tovar.Kapacita
                    Loop
                Next
                ' Leftovers are grouped by packaging card, unit and capacity; the Key fields give
                ' the anonymous type value equality, so only compatible goods can share a pallet.
                Dim podlaObaluKapacity = Tovary.Where(Function(t) t.Kapacita > 0D AndAlso t.Zostatok > 0D).ToList.GroupBy(Function(t) New With {Key .Obal = t.Obal, Key .MJ = t.Zdroj.Katalog.MJ, Key .Kapacita = t.Kapacita}).ToList
                ' Declared outside the loops, but each group starts with no shared pallet, so the
                ' first pass of a group always resets it.
                Dim zostatokKapacitySkupiny As Decimal
                For Each skupina In podlaObaluKapacity
                    Dim zdielanaPaleta As Paleta = Nothing
                    For Each tovar In skupina
                        ' Without mixing, each goods line starts on its own pallet.
                        If Not Miesat Then zdielanaPaleta = Nothing
                        Do While tovar.Zostatok > 0D
                            ' The same catalog item with a different batch set forces a new
                            ' pallet, so one pallet never holds two batch sets of one item.
                            If zdielanaPaleta IsNot Nothing AndAlso zdielanaPaleta.Obsah.Any(Function(o) o.Zdroj.Katalog Is tovar.Zdroj.Katalog AndAlso PodpisSarze(o.Zdroj) <> PodpisSarze(tovar.Zdroj)) Then zdielanaPaleta = Nothing
                            If zdielanaPaleta Is Nothing OrElse zostatokKapacitySkupiny = 0D Then
                                zdielanaPaleta = DajVolnuPaletu(tovar, poradie)
                                zostatokKapacitySkupiny = tovar.Kapacita
                            End If
                            ' Example with capacity 100 and mixing: A leaves 50 and B leaves 70. A
                            ' puts 50 on P1, B puts 50 on P1 and fills it, then the free capacity
                            ' is 0, so B's last 20 go to a new P2.
                            Dim mnozstvo As Decimal = Math.Min(zostatokKapacitySkupiny, tovar.Zostatok)
                            PridajObsah(zdielanaPaleta, tovar, mnozstvo)
                            zostatokKapacitySkupiny -= mnozstvo
                            tovar.Zostatok -= mnozstvo
                        Loop
                    Next
                Next
            End If
        End If

        ' Empty-pallet mode keeps the pallet count but drops the computed contents.
        If Prazdne AndAlso PodlaVyrobkov Then
            For Each paleta In Palety
                paleta.Obsah.Clear()
            Next
        End If

        ' The check runs before the signature because Podpis includes Chyby, the overview rows and
        ' the Kapacita values that ObnovKontrolu recomputes.
        If Palety.Count > 10000 Then ZakladneChyby.Add("Návrh prekračuje limit 10 000 paliet.")
        ObnovKontrolu()
        StavDokladu = Podpis()
    End Sub

    ''' <summary>
    ''' Derives the no-added-packaging flag from the pallet mode: true for IbaEtikety, or for
    ''' BezPaliet when the document has no packaging sources. A null or disposed document falls
    ''' through to the other overload, which throws.
    ''' </summary>
    Public Shared Function Vytvor(doklad As tDokladVE, Optional miesatZvysky As Boolean = False, Optional ibaPrazdne As Boolean = False) As PaletySsccNavrh
        Const RezimBezPaliet As PaletySsccSluzba.eRezimPaliet = PaletySsccSluzba.eRezimPaliet.BezPaliet
        Dim rezim As PaletySsccSluzba.eRezimPaliet = If(doklad Is Nothing OrElse doklad.IsDisposed, RezimBezPaliet, PaletySsccSluzba.RezimPaliet(doklad, Nothing))
        Dim nepridavat As Boolean = rezim = PaletySsccSluzba.eRezimPaliet.IbaEtikety OrElse (rezim = RezimBezPaliet AndAlso doklad IsNot Nothing AndAlso Not doklad.IsDisposed AndAlso PaletySsccSluzba.ZdrojePaliet(doklad).Count = 0)
        Return Vytvor(doklad, miesatZvysky, ibaPrazdne, nepridavat)
    End Function

    Public Shared Function Vytvor(doklad As tDokladVE, miesatZvysky As Boolean, ibaPrazdne As Boolean, nepridavatObalyNaDoklad As Boolean) As PaletySsccNavrh
        ' Only a live, undeleted document with the DL flag set that is not a ZbernaFA collective
        ' document is accepted.
        If doklad Is Nothing OrElse doklad.IsDisposed OrElse doklad.IsDeleted OrElse Not doklad.DL OrElse doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then Throw New ExceptionValidaciaCommit("Palety vytvorte na zdrojovom dodacom liste.")
        Dim chyba As String = PaletySsccSluzba.ChybaRezimuPaliet(doklad, nepridavatObalyNaDoklad, Nothing)
        If chyba IsNot Nothing Then Throw New ExceptionValidaciaCommit(chyba)
        Return New PaletySsccNavrh(doklad, miesatZvysky, ibaPrazdne, nepridavatObalyNaDoklad)
    End Function

    ''' <summary>
    ''' Builds a batch fingerprint from the active batches with positive quantity as sorted
    ''' "batch:expiry" pairs, so the order they were entered in does not matter.
    ''' </summary>
    Private Shared Function PodpisSarze(pol As tPolFS) As String
        Return String.Join("|", pol.Sarze.Cast(Of tPolFsSarza).Where(Function(s) Not s.IsDeleted AndAlso s.Vydaj_mj > 0D).Select(Function(s) $"{s.Sarza}:{s.Exspiracia:yyyyMMdd}").OrderBy(Function(s) s))
    End Function

    ''' <summary>
    ''' Reuses the first empty pallet with the same packaging card that is not over the limit.
    ''' Otherwise it adds a new one, numbered from dalsiePoradie and tied to the first packaging
    ''' line with that card. In packaging-line mode the new pallet is marked NadLimit until the
    ''' counts are reconciled.
    ''' </summary>
    Private Function DajVolnuPaletu(tovar As Tovar, ByRef dalsiePoradie As Integer) As Paleta
        Dim paleta As Paleta = Palety.FirstOrDefault(Function(p) Not p.NadLimit AndAlso p.KartaObalu Is tovar.Obal AndAlso p.Obsah.Count = 0)
        If paleta IsNot Nothing Then Return paleta

        paleta = New Paleta With {.Zdroj = ZdrojeObalov.FirstOrDefault(Function(z) z.SkladKarta Is tovar.Obal), .KartaObalu = tovar.Obal, .Poradie = dalsiePoradie, .Obal = tovar.Obal.Katalog.CisloNazov, .NadLimit = Not PodlaVyrobkov}
        dalsiePoradie += 1
        Palety.Add(paleta)
        Return paleta
    End Function

    ''' <summary>
    ''' Sets the pallet capacity from the goods line each time, and falls back to the catalog number
    ''' when the line has no number of its own.
    ''' </summary>
    Private Shared Sub PridajObsah(paleta As Paleta, tovar As Tovar, mnozstvo As Decimal)
        paleta.Kapacita = tovar.Kapacita
        paleta.Obsah.Add(New Polozka With {.Zdroj = tovar.Zdroj, .Cislo = If(String.IsNullOrWhiteSpace(tovar.Zdroj.Cislo), tovar.Zdroj.Katalog.Cislo, tovar.Zdroj.Cislo), .Popis = tovar.Zdroj.Nazov, .MJ = tovar.Zdroj.Katalog.MJ.Kod, .Mnozstvo = mnozstvo})
    End Sub

    ''' <summary>
    ''' One row per content item, or a single row for an empty pallet, in pallet-number order. The
    ''' usage text stays blank when the capacity is not positive.
    ''' </summary>
    Public Function RiadkyPrehladu() As List(Of Riadok)
        Dim riadky As New List(Of Riadok)
        For Each paleta As Paleta In Palety.OrderBy(Function(pal) pal.Poradie)
            ' Usage is this pallet's total against its capacity, e.g. 60.000 / 100.000.
            Dim vyuzitie As String = If(paleta.Kapacita <= 0D, "", $"{paleta.Obsah.Sum(Function(o) o.Mnozstvo):n3} / {paleta.Kapacita:n3}")
            Dim stav As String = If(paleta.NadLimit, "Chýba obal na doklade", If(paleta.Existujuca Is Nothing, "Nová paleta", "Existujúca prázdna paleta"))
            If paleta.Obsah.Count = 0 Then
                riadky.Add(New Riadok With {.Paleta = paleta.Poradie, .Obal = paleta.Obal, .Stav = stav, .ChybaObalu = paleta.NadLimit, .Popis = "Prázdna paleta", .Vyuzitie = vyuzitie})
            End If
            For Each polozka As Polozka In paleta.Obsah
                riadky.Add(New Riadok With {.Paleta = paleta.Poradie, .Obal = paleta.Obal, .Stav = stav, .ChybaObalu = paleta.NadLimit, .Cislo = polozka.Cislo, .Popis = polozka.Popis, .Mnozstvo = polozka.Mnozstvo, .MJ = polozka.MJ, .Polozka = polozka, .Vyuzitie = vyuzitie})
            Next
        Next
        Return riadky
    End Function

    ''' <summary>
    ''' Newline-joined fingerprint of the document's lines, saved pallets, conversions, packaging
    ''' lines and the full proposal. Decimals use the invariant culture, so the comparison in Pouzi
    ''' does not depend on regional settings.
    ''' </summary>
    Private Function Podpis() As String
        Dim casti As New List(Of String)
        casti.Add($"{Doklad.Oid}|{Doklad.PaletyRevizia}|{Miesat}|{Prazdne}|{NepridavatObaly}")
        casti.AddRange(Doklad.Polozky.Cast(Of tPolFS).
            Where(Function(p) Not p.IsDeleted).OrderBy(Function(p) p.Oid).Select(Function(p) $"{p.Oid}|{p.Vydaj_mj.ToString(System.Globalization.CultureInfo.InvariantCulture)}"))
        casti.AddRange(Doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted).OrderBy(Function(p) p.Oid).Select(Function(p) $"{p.Oid}|{p.Poradie}|{p.SSCC}|{p.Polozky.Count}"))
        casti.AddRange(RiadkyPrehladu.Select(Function(r) $"{r.Paleta}|{r.Stav}|{r.Obal}|{r.Cislo}|{r.Popis}|{r.Mnozstvo}|{r.MJ}|{r.Vyuzitie}"))
        casti.AddRange(Tovary.Select(Function(t) $"{t.Zdroj.Oid}|{t.Zdroj.Katalog.Oid}|{t.Zdroj.Katalog.MJ?.Oid}|{t.Obal?.Oid}|{t.Kapacita.ToString(System.Globalization.CultureInfo.InvariantCulture)}|{PodpisSarze(t.Zdroj)}"))
        casti.AddRange(ZdrojeObalov.Select(Function(z) $"{z.Oid}|{z.Vydaj}|{z.Vydaj_mj}|{z.Balenie}|{z.MJPV?.Oid}|{If(z.MJPV Is Nothing, 1D, PaletySsccSluzba.DajKapacitu(z.MJPV))}|{z.CenaBezDph}|{z.CenaDph}"))
        casti.AddRange(ObalyVyrobkov.OrderBy(Function(k) k.Oid).Select(Function(k) $"OBAL|{k.Oid}|{k.Katalog.Oid}|{k.Sklad?.Oid}"))
        casti.AddRange(Priradenia.OrderBy(Function(p) p.Key.Oid).Select(Function(p) $"PRIRADIT|{p.Key.Oid}|{p.Value.Oid}"))
        casti.AddRange(Chyby.Concat(Spravy))
        Return String.Join(vbLf, casti.ToArray)
    End Function

    Public Function BilanciaVyrobkov() As List(Of Bilancia)
        Return Doklad.Polozky.Cast(Of tPolFS).Where(Function(p) PaletySsccSluzba.JeTovar(p)).OrderBy(Function(p) p.iPoradieRiadku).ThenBy(Function(p) p.Oid).Select(Function(p) New Bilancia With {.Zdroj = p, .Cislo = If(String.IsNullOrWhiteSpace(p.Cislo), p.Katalog.Cislo, p.Cislo), .Popis = p.Nazov, .MJ = p.Katalog.MJ?.Kod, .NaDoklade = p.Vydaj_mj, .NaPaletach = p.Vydaj_mj - PaletySsccSluzba.ZostavaPriradit(p, Nothing) + Palety.Sum(Function(pal) pal.Obsah.Where(Function(pol) pol.Zdroj Is p).Sum(Function(pol) pol.Mnozstvo))}).ToList
    End Function

    ''' <summary>
    ''' Zero is valid and means "take the item off its pallet". A positive quantity is checked
    ''' against the target pallet while excluding the item itself, so its current amount is not
    ''' counted twice.
    ''' </summary>
    Public Function ChybaUpravy(riadok As Riadok, poradiePalety As Integer, mnozstvo As Decimal) As String
        If riadok Is Nothing OrElse riadok.Polozka Is Nothing OrElse Not Palety.Any(Function(p) p.Obsah.Contains(riadok.Polozka)) Then Return "Vyberte položku obsahu palety."
        If mnozstvo < 0D Then Return "Množstvo nesmie byť záporné. Nulou vrátite položku medzi nerozdelené."
        If mnozstvo = 0D Then Return Nothing
        Dim cielovaPaleta As Paleta = Palety.SingleOrDefault(Function(p) p.Poradie = poradiePalety)
        If cielovaPaleta Is Nothing Then Return "Vyberte číslo palety z návrhu."
        Return ChybaVlozenia(cielovaPaleta, riadok.Polozka.Zdroj, mnozstvo, riadok.Polozka)
    End Function

    ''' <summary>
    ''' Moves the same Polozka object rather than copying it, so a row still points at live content
    ''' after the edit.
    ''' </summary>
    Public Sub UpravRiadok(riadok As Riadok, poradiePalety As Integer, mnozstvo As Decimal)
        Dim chyba As String = ChybaUpravy(riadok, poradiePalety, mnozstvo)
        If chyba IsNot Nothing Then Throw New ExceptionValidaciaCommit(chyba)

        Dim polozka As Polozka = riadok.Polozka
        ' Single relies on KontrolaNavrhu's rule that an item sits on exactly one pallet.
        Palety.Single(Function(p) p.Obsah.Contains(polozka)).Obsah.Remove(polozka)
        If mnozstvo > 0D Then
            polozka.Mnozstvo = mnozstvo
            Palety.Single(Function(p) p.Poradie = poradiePalety).Obsah.Add(polozka)
        End If
        ObnovKontrolu()
    End Sub

    ''' <summary>
    ''' Lists the places a product can be taken from for a target pallet: Id 0 is the unassigned
    ''' remainder, then each content item of that line on other pallets, numbered in sequence.
    ''' </summary>
    Public Function ZdrojeVyrobku(bilancia As Bilancia, poradiePalety As Integer) As List(Of ZdrojVyrobku)
        Dim zdroje As New List(Of ZdrojVyrobku)
        Dim tovar As Tovar = Tovary.SingleOrDefault(Function(t) t.Zdroj Is bilancia?.Zdroj)
        If tovar Is Nothing OrElse Not Palety.Any(Function(p) p.Poradie = poradiePalety) Then Return zdroje

        Dim nerozdelene As Decimal = BilanciaVyrobkov.Single(Function(b) b.Zdroj Is tovar.Zdroj).Zostava
        If nerozdelene > 0D Then zdroje.Add(New ZdrojVyrobku With {.Id = 0, .Vyrobok = tovar.Zdroj, .Mnozstvo = nerozdelene, .Popis = $"Nerozdelené: {nerozdelene:n3} {bilancia.MJ}"})
        For Each paleta As Paleta In Palety.Where(Function(p) p.Poradie <> poradiePalety).OrderBy(Function(p) p.Poradie)
            For Each polozka As Polozka In paleta.Obsah.Where(Function(o) o.Zdroj Is tovar.Zdroj)
                zdroje.Add(New ZdrojVyrobku With {.Id = zdroje.Count + 1, .Vyrobok = tovar.Zdroj, .Polozka = polozka, .Paleta = paleta.Poradie, .Mnozstvo = polozka.Mnozstvo, .Popis = $"Presun z palety {paleta.Poradie}: {polozka.Mnozstvo:n3} {bilancia.MJ}"})
            Next
        Next
        Return zdroje
    End Function

    ''' <summary>
    ''' Returns Nothing when the product has no capacity. Free space subtracts everything on the
    ''' pallet, e.g. capacity 100 with 60 loaded gives 40; it never goes below zero.
    ''' </summary>
    Public Function VolnaKapacitaVyrobku(bilancia As Bilancia, poradiePalety As Integer) As Decimal?
        Dim tovar As Tovar = Tovary.SingleOrDefault(Function(t) t.Zdroj Is bilancia?.Zdroj)
        Dim paleta As Paleta = Palety.SingleOrDefault(Function(p) p.Poradie = poradiePalety)
        If tovar Is Nothing OrElse paleta Is Nothing OrElse tovar.Kapacita <= 0D Then Return Nothing
        Return Math.Max(0D, tovar.Kapacita - paleta.Obsah.Sum(Function(o) o.Mnozstvo))
    End Function

    ''' <summary>
    ''' Available quantity comes from the unassigned remainder or from the chosen source item. That
    ''' item must still be on the numbered pallet and not on the target. It is passed as excluded so
    ''' the moved amount is not counted twice.
    ''' </summary>
    Public Function ChybaPridania(bilancia As Bilancia, zdroj As ZdrojVyrobku, poradiePalety As Integer, mnozstvo As Decimal) As String
        Dim tovar As Tovar = Tovary.SingleOrDefault(Function(t) t.Zdroj Is bilancia?.Zdroj)
        Dim cielovaPaleta As Paleta = Palety.SingleOrDefault(Function(p) p.Poradie = poradiePalety)
        If tovar Is Nothing OrElse cielovaPaleta Is Nothing OrElse zdroj Is Nothing OrElse zdroj.Vyrobok IsNot tovar.Zdroj Then Return "Vyberte výrobok a zdroj množstva."

        Dim dostupne As Decimal
        If zdroj.Polozka Is Nothing Then
            dostupne = BilanciaVyrobkov.Single(Function(b) b.Zdroj Is tovar.Zdroj).Zostava
        Else
            Dim zdrojovaPaleta As Paleta = Palety.SingleOrDefault(Function(p) p.Poradie = zdroj.Paleta AndAlso p.Obsah.Contains(zdroj.Polozka))
            If zdrojovaPaleta Is Nothing OrElse zdrojovaPaleta Is cielovaPaleta OrElse zdroj.Polozka.Zdroj IsNot tovar.Zdroj Then Return "Zdrojová položka už nie je dostupná. Vyberte zdroj znovu."
            dostupne = zdroj.Polozka.Mnozstvo
        End If
        If mnozstvo <= 0D Then Return "Množstvo musí byť väčšie ako nula."
        If mnozstvo > dostupne Then Return $"Zo zvoleného zdroja je dostupných iba {dostupne:n3} {bilancia.MJ}."
        Return ChybaVlozenia(cielovaPaleta, tovar.Zdroj, mnozstvo, zdroj.Polozka)
    End Function

    ''' <summary>
    ''' Takes the quantity from the source item, dropping it once it reaches zero, and merges into
    ''' an existing item of the same line on the target.
    ''' </summary>
    Public Sub PridajVyrobok(bilancia As Bilancia, zdroj As ZdrojVyrobku, poradiePalety As Integer, mnozstvo As Decimal)
        Dim chyba As String = ChybaPridania(bilancia, zdroj, poradiePalety, mnozstvo)
        If chyba IsNot Nothing Then Throw New ExceptionValidaciaCommit(chyba)

        Dim tovar As Tovar = Tovary.Single(Function(t) t.Zdroj Is bilancia.Zdroj)
        Dim cielovaPaleta As Paleta = Palety.Single(Function(p) p.Poradie = poradiePalety)
        If zdroj.Polozka IsNot Nothing Then
            Dim zdrojovaPaleta As Paleta = Palety.Single(Function(p) p.Obsah.Contains(zdroj.Polozka))
            zdroj.Polozka.Mnozstvo -= mnozstvo
            If zdroj.Polozka.Mnozstvo = 0D Then zdrojovaPaleta.Obsah.Remove(zdroj.Polozka)
        End If
        Dim existujuca As Polozka = cielovaPaleta.Obsah.FirstOrDefault(Function(o) o.Zdroj Is tovar.Zdroj)
        If existujuca Is Nothing Then
            PridajObsah(cielovaPaleta, tovar, mnozstvo)
        Else
            existujuca.Mnozstvo += mnozstvo
        End If
        ObnovKontrolu()
    End Sub

    ''' <summary>
    ''' Adds the remainder capped at the free space. Example: remainder 80, capacity 100, pallet
    ''' holds 60: 40 is added and 40 stays unassigned.
    ''' </summary>
    Public Sub PridajZostatok(bilancia As Bilancia, poradiePalety As Integer)
        Dim tovar As Tovar = Tovary.SingleOrDefault(Function(t) t.Zdroj Is bilancia?.Zdroj)
        Dim paleta As Paleta = Palety.SingleOrDefault(Function(p) p.Poradie = poradiePalety)
        If tovar Is Nothing OrElse paleta Is Nothing Then Throw New ExceptionValidaciaCommit("Vyberte výrobok v dolnej tabuľke a cieľovú paletu v hornej tabuľke.")
        Dim mnozstvo As Decimal = BilanciaVyrobkov.Single(Function(b) b.Zdroj Is tovar.Zdroj).Zostava
        If tovar.Kapacita > 0D Then mnozstvo = Math.Min(mnozstvo, tovar.Kapacita - paleta.Obsah.Sum(Function(o) o.Mnozstvo))
        If mnozstvo <= 0D Then Throw New ExceptionValidaciaCommit("Výrobok je už rozdelený alebo na palete nie je voľné miesto.")
        Dim chyba As String = ChybaVlozenia(paleta, tovar.Zdroj, mnozstvo, Nothing)
        If chyba IsNot Nothing Then Throw New ExceptionValidaciaCommit(chyba)

        Dim existujuca As Polozka = paleta.Obsah.FirstOrDefault(Function(o) o.Zdroj Is tovar.Zdroj)
        If existujuca Is Nothing Then
            PridajObsah(paleta, tovar, mnozstvo)
        Else
            existujuca.Mnozstvo += mnozstvo
        End If
        ObnovKontrolu()
    End Sub

    ''' <summary>
    ''' The packaging comes from the reference pallet's line, else the first packaging line, else
    ''' the reference pallet's card, else the only product card. With several product cards and no
    ''' reference pallet it throws.
    ''' </summary>
    Public Sub PridajPaletu(Optional podlaPalety As Integer = 0)
        If Palety.Count + PevnePalety() < 10000 Then
            Dim paleta As Paleta = Palety.FirstOrDefault(Function(p) p.Poradie = podlaPalety)
            Dim zdrojObalu As tPolFS = If(paleta?.Zdroj, ZdrojeObalov.FirstOrDefault)
            Dim kartaObalu As tKartaObal = TryCast(zdrojObalu?.SkladKarta, tKartaObal)
            If kartaObalu Is Nothing Then kartaObalu = paleta?.KartaObalu
            If kartaObalu Is Nothing Then kartaObalu = If(ObalyVyrobkov.Count = 1, ObalyVyrobkov.First, Nothing)
            If kartaObalu Is Nothing Then Throw New ExceptionValidaciaCommit("Vyberte v návrhu paletu s požadovaným obalom alebo doplňte jednoznačný obal výrobku.")
            ' DefaultIfEmpty gives 0 for an empty proposal. Taking the maximum with DalsiePoradie
            ' keeps the number clear of both proposal and saved pallets.
            Dim poradie As Integer = Math.Max(Palety.Select(Function(p) p.Poradie).DefaultIfEmpty().Max + 1, PaletySsccSluzba.DalsiePoradie(Doklad))
            Palety.Add(New Paleta With {.Zdroj = zdrojObalu, .KartaObalu = kartaObalu, .Poradie = poradie, .Obal = kartaObalu.Katalog.CisloNazov})
            ObnovKontrolu()
        Else
            Throw New ExceptionValidaciaCommit("Návrh prekračuje limit 10 000 paliet.")
        End If
    End Sub

    Public Function MoznoOdobratPaletu(poradiePalety As Integer) As Boolean
        ' Only pallets created by this proposal can be removed here.
        Return Palety.Any(Function(p) p.Poradie = poradiePalety AndAlso p.Existujuca Is Nothing)
    End Function

    ''' <summary>
    ''' Removing a pallet drops its contents, which then show up as unassigned in BilanciaVyrobkov.
    ''' New pallets are renumbered consecutively from DalsiePoradie, while existing ones keep their
    ''' numbers.
    ''' </summary>
    Public Sub OdoberPaletu(poradiePalety As Integer)
        Dim paleta As Paleta = Palety.SingleOrDefault(Function(p) p.Poradie = poradiePalety)
        If paleta Is Nothing Then Throw New ExceptionValidaciaCommit("Vyberte paletu z návrhu.")
        If paleta.Existujuca IsNot Nothing Then Throw New ExceptionValidaciaCommit("Uloženú paletu odoberte v prehľade Palety a SSCC. V návrhu možno odobrať iba nové palety.")

        Palety.Remove(paleta)
        Dim poradie As Integer = PaletySsccSluzba.DalsiePoradie(Doklad)
        For Each p As Paleta In Palety.Where(Function(pal) pal.Existujuca Is Nothing).OrderBy(Function(pal) pal.Poradie)
            p.Poradie = poradie
            poradie += 1
        Next
        ObnovKontrolu()
    End Sub

    ''' <summary>
    ''' In product mode a pallet must have no packaging line and a known product card. Otherwise its
    ''' line must belong to this proposal and its card must match that line's stock card.
    ''' </summary>
    Private Function PlatnyObal(paleta As Paleta) As Boolean
        If paleta.KartaObalu Is Nothing Then Return False
        If PodlaVyrobkov Then Return paleta.Zdroj Is Nothing AndAlso ObalyVyrobkov.Contains(paleta.KartaObalu)
        Return paleta.Zdroj IsNot Nothing AndAlso ZdrojeObalov.Contains(paleta.Zdroj) AndAlso paleta.KartaObalu Is paleta.Zdroj.SkladKarta
    End Function

    ''' <summary>
    ''' Checks run in order: ownership, warehouse and packaging, positive quantity, the total
    ''' against what the line still allows, mixing rules, then capacity. The first failure is
    ''' returned as the message.
    ''' </summary>
    Private Function ChybaVlozenia(paleta As Paleta, zdroj As tPolFS, mnozstvo As Decimal, vynechat As Polozka) As String
        Dim tovar As Tovar = Tovary.SingleOrDefault(Function(t) t.Zdroj Is zdroj)
        If tovar Is Nothing OrElse Not PlatnyObal(paleta) Then Return "Položka alebo obal nepatrí tomuto návrhu."
        If zdroj.SkladKarta.Sklad IsNot paleta.KartaObalu.Sklad OrElse (tovar.Obal IsNot Nothing AndAlso tovar.Obal IsNot paleta.KartaObalu) Then Return "Výrobok musí mať rovnaký sklad a zodpovedajúci obal palety."
        If mnozstvo <= 0D Then Return "Množstvo musí byť väčšie ako nula."
        Dim obsadene As Decimal = Palety.SelectMany(Function(p) p.Obsah).
            Where(Function(o) o IsNot vynechat AndAlso o.Zdroj Is zdroj).
            Sum(Function(o) o.Mnozstvo)
        ' Example: 200 assignable, 150 already on other pallets, adding 60 gives 210, which is
        ' rejected.
        If mnozstvo + obsadene > PaletySsccSluzba.ZostavaPriradit(zdroj, Nothing) Then Return "Na palety nemožno priradiť viac výrobkov než je na doklade."
        Dim existujuce As List(Of Polozka) = paleta.Obsah.Where(Function(o) o IsNot vynechat).ToList
        For Each existujuca As Polozka In existujuce
            Dim iny As Tovar = Tovary.SingleOrDefault(Function(t) t.Zdroj Is existujuca.Zdroj)
            If iny Is Nothing Then Return "Obsah palety už nezodpovedá položkám dokladu."
            ' Different catalog items can share a pallet only with a positive, equal capacity and
            ' the same unit.
            If existujuca.Zdroj.Katalog IsNot zdroj.Katalog AndAlso (tovar.Kapacita <= 0D OrElse iny.Kapacita <> tovar.Kapacita OrElse existujuca.Zdroj.Katalog.MJ IsNot zdroj.Katalog.MJ) Then Return "Zmiešaná paleta vyžaduje rovnakú MJ a kapacitu na paletu."
        Next
        ' Capacity counts all the other contents of the pallet, not just the same product.
        Return If(tovar.Kapacita > 0D AndAlso existujuce.Sum(Function(o) o.Mnozstvo) + mnozstvo > tovar.Kapacita, $"Kapacita palety je {tovar.Kapacita:n3} {zdroj.Katalog.MJ.Kod}.", Nothing)
    End Function

    ''' <summary>
    ''' Prefers the stored packaging line and falls back to Priradenia; Nothing means the pallet is
    ''' tied to no line.
    ''' </summary>
    Private Function EfektivnyZdroj(paleta As tDlPaleta) As tPolFS
        If paleta.ZdrojObalPolozka IsNot Nothing Then Return paleta.ZdrojObalPolozka
        If Priradenia.ContainsKey(paleta) Then Return Priradenia(paleta)
        Return Nothing
    End Function

    ''' <summary>
    ''' Saved pallets not represented in the proposal, optionally only those of one packaging line;
    ''' these occupy numbers and count against limits without being editable here.
    ''' </summary>
    Private Function PevnePalety(Optional zdroj As tPolFS = Nothing) As Integer
        Return Doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted AndAlso (zdroj Is Nothing OrElse EfektivnyZdroj(p) Is zdroj) AndAlso Not Palety.Any(Function(n) n.Existujuca Is p)).Count
    End Function

    Private Function PocetObalov(zdroj As tPolFS) As Decimal
        Return If(UpraveneObaly.ContainsKey(zdroj), UpraveneObaly(zdroj), zdroj.Vydaj_mj)
    End Function

    Public Function ZmenyNaDorovnanie() As List(Of ZmenaObalu)
        ' The new count is the fixed pallets plus proposal pallets for the line that are existing
        ' or filled. Empty new pallets are left out because DorovnajPoctyObalov removes them.
        Return ZdrojeObalov.Select(Function(z) New ZmenaObalu With {.Zdroj = z, .Obal = z.Katalog.CisloNazov, .PovodnyPocet = PocetObalov(z), .NovyPocet = PevnePalety(z) + Enumerable.Count(Palety, Function(p) p.Zdroj Is z AndAlso (p.Existujuca IsNot Nothing OrElse p.Obsah.Count > 0))}).
            Where(Function(z) z.NovyPocet <> z.PovodnyPocet).ToList()
    End Function

    ''' <summary>
    ''' Combines reconciled packaging counts with, in product mode when adding is allowed, one entry
    ''' per product card with pallets. That count is the saved pallets without a line on that card
    ''' plus the new proposal pallets.
    ''' </summary>
    Public Function PripraveneZmenyObalov() As List(Of ZmenaObalu)
        Dim zmeny As List(Of ZmenaObalu) = UpraveneObaly.
            Where(Function(z) z.Value <> z.Key.Vydaj_mj).
            Select(Function(z) New ZmenaObalu With {.Zdroj = z.Key, .Karta = DirectCast(z.Key.SkladKarta, tKartaObal), .Obal = z.Key.Katalog.CisloNazov, .PovodnyPocet = z.Key.Vydaj_mj, .NovyPocet = z.Value}).
            ToList
        If PodlaVyrobkov AndAlso Not NepridavatObaly Then
            For Each karta In ObalyVyrobkov.OrderBy(Function(k) k.Katalog.Cislo).ThenBy(Function(k) k.Sklad.Cislo)
                Dim existujuce As Integer = Doklad.PaletySSCC.Where(Function(pal) Not pal.IsDeleted AndAlso pal.ZdrojObalPolozka Is Nothing AndAlso pal.Obal Is karta).Count +
                    Palety.Where(Function(p) p.Existujuca Is Nothing AndAlso p.KartaObalu Is karta).Count
                If existujuce = 0 Then Continue For
                ' Take(2) is enough to tell whether exactly one zero-quantity line exists for the
                ' card; only then is it reused, and otherwise Zdroj stays Nothing.
                Dim existujuciObalovyDoklad As List(Of tPolFS) = Doklad.Polozky.Cast(Of tPolFS).Where(Function(p) Not p.IsDeleted AndAlso p.SkladKarta Is karta AndAlso p.Vydaj_mj = 0D AndAlso p.Prijem_mj = 0D).Take(2).ToList
                Dim existujucaPolozka As tPolFS = If(existujuciObalovyDoklad.Count = 1, existujuciObalovyDoklad(0), Nothing)
                zmeny.Add(New ZmenaObalu With {.Zdroj = existujucaPolozka, .Karta = karta, .Obal = karta.Katalog.CisloNazov, .PovodnyPocet = 0D, .NovyPocet = existujuce})
            Next
        End If
        Return zmeny
    End Function

    Private Function ChybaZmenyObalov() As String
        Return PaletySsccSluzba.ChybaZmenyObalov(Doklad)
    End Function

    Public ReadOnly Property MoznoDorovnat As Boolean
        Get
            ' Reconciliation needs filled pallets or filled linked pallets, nothing unassigned, a
            ' valid packaging change, a proposal that passes checks with count limits ignored, and
            ' at least one count to change.
            Return Not Prazdne AndAlso
                (NaplnenePalety > 0 OrElse Priradenia.Keys.Any(Function(p) p.Polozky.Any(Function(o) Not o.IsDeleted))) AndAlso
                NerozdeleneRiadky = 0 AndAlso Me.ChybaZmenyObalov Is Nothing AndAlso
                KontrolaNavrhu(False).Count = 0 AndAlso
                ZmenyNaDorovnanie().Count > 0
        End Get
    End Property

    Public ReadOnly Property PocetPoDorovnani As Integer
        Get
            ' Total packaging after reconciliation, plus the product-card additions in product
            ' mode.
            Return Convert.ToInt32(ZdrojeObalov.Sum(Function(z) PocetObalov(z)) + If(PodlaVyrobkov, PripraveneZmenyObalov.Sum(Function(z) z.NovyPocet), 0D))
        End Get
    End Property

    ''' <summary>
    ''' Validates every change before writing any of them, so a failing change leaves UpraveneObaly
    ''' untouched. Then it drops empty new pallets and renumbers the remaining new ones from
    ''' DalsiePoradie.
    ''' </summary>
    Public Sub DorovnajPoctyObalov()
        Dim chyba As String = ChybaZmenyObalov()
        If chyba IsNot Nothing Then Throw New ExceptionValidaciaCommit(chyba)
        If Not MoznoDorovnat Then Throw New ExceptionValidaciaCommit("Najprv rozdeľte všetky výrobky na palety. Už uložené palety sa nemažú.")
        For Each zmena In ZmenyNaDorovnanie()
            If zmena.NovyPocet <= 0D OrElse zmena.NovyPocet > 10000D Then Throw New ExceptionValidaciaCommit("Počet paliet musí byť od 1 do 10 000.")
            If zmena.Zdroj.MJPV IsNot Nothing AndAlso PaletySsccSluzba.DajKapacitu(zmena.Zdroj.MJPV) <= 0D Then Throw New ExceptionValidaciaCommit("Obalová položka nemá platný prepočet MJ.")
        Next
        For Each zmena In ZmenyNaDorovnanie()
            UpraveneObaly(zmena.Zdroj) = zmena.NovyPocet
        Next
        Palety.RemoveAll(Function(p) p.Existujuca Is Nothing AndAlso p.Obsah.Count = 0)
        Dim poradie As Integer = PaletySsccSluzba.DalsiePoradie(Doklad)
        For Each p In Palety.Where(Function(pal) pal.Existujuca Is Nothing).OrderBy(Function(pal) pal.Poradie)
            p.Poradie = poradie
            poradie += 1
        Next
        ObnovKontrolu()
    End Sub

    ''' <summary>
    ''' Recomputes checks and throws with all errors joined, one per line.
    ''' </summary>
    Public Sub OverNavrh()
        ObnovKontrolu()
        If Chyby.Count > 0 Then Throw New ExceptionValidaciaCommit(String.Join(vbCrLf, Chyby.ToArray))
    End Sub

    Private Sub ObnovKontrolu()
        Chyby.Clear()
        Chyby.AddRange(KontrolaNavrhu(True))
    End Sub

    ''' <summary>
    ''' Starts from the construction errors and recomputes Kapacita and NadLimit on every pallet as
    ''' a side effect. Numbers of saved pallets outside the proposal are seeded first, so a clash
    ''' with them counts as a duplicate.
    ''' </summary>
    Private Function KontrolaNavrhu(Optional kontrolovatPocty As Boolean = True) As List(Of String)
        Dim chybyNavrhu As New List(Of String)(ZakladneChyby)
        If Palety.Count + PevnePalety() > 10000 Then chybyNavrhu.Add("Návrh prekračuje limit 10 000 paliet.")
        Dim vlozeniPodlaKnihy As New HashSet(Of Integer)(Doklad.PaletySSCC.
            Where(Function(p) Not p.IsDeleted AndAlso Not Palety.Any(Function(n) n.Existujuca Is p)).
            Select(Function(p) p.Poradie))
        Dim zaradene As New HashSet(Of Polozka)
        For Each paleta As Paleta In Palety
            If Not PlatnyObal(paleta) OrElse (paleta.Existujuca IsNot Nothing AndAlso Not PovodnePrazdne.Contains(paleta.Existujuca)) Then
                chybyNavrhu.Add("Paleta nepatrí tomuto návrhu.")
                Continue For
            End If
            If paleta.Poradie <= 0 OrElse Not vlozeniPodlaKnihy.Add(paleta.Poradie) Then chybyNavrhu.Add("Číslo palety musí byť kladné a jedinečné.")
            For Each polozka In paleta.Obsah
                If Not zaradene.Add(polozka) Then chybyNavrhu.Add("Položka je v návrhu použitá opakovane.")
                Dim chyba As String = ChybaVlozenia(paleta, polozka.Zdroj, polozka.Mnozstvo, polozka)
                If chyba IsNot Nothing Then chybyNavrhu.Add($"Paleta {paleta.Poradie}: {chyba}")
            Next
            ' Capacity is taken from the first goods line found on the pallet, which the mixing
            ' rule keeps equal for all of them.
            Dim tovar As Tovar = Tovary.FirstOrDefault(Function(t) paleta.Obsah.Any(Function(o) o.Zdroj Is t.Zdroj))
            paleta.Kapacita = If(tovar Is Nothing, 0D, tovar.Kapacita)
        Next
        For Each zdroj In ZdrojeObalov
            Dim poradie As Integer = PevnePalety(zdroj)
            For Each paleta In Palety.Where(Function(p) p.Zdroj Is zdroj).OrderBy(Function(p) p.Poradie)
                poradie += 1
                ' Example: packaging count 3 with 1 fixed pallet and 3 proposal pallets numbers
                ' them 2, 3 and 4, so the last is NadLimit and the proposal needs 4 against 3.
                paleta.NadLimit = poradie > PocetObalov(zdroj)
            Next
            ' MoznoDorovnat passes False because over-limit counts are exactly what reconciliation
            ' resolves.
            If kontrolovatPocty AndAlso poradie > PocetObalov(zdroj) Then chybyNavrhu.Add($"{zdroj.Cislo}: návrh potrebuje {poradie} paliet, na doklade je {PocetObalov(zdroj):n0}. Použite Dorovnať počet paliet.")
        Next
        If PodlaVyrobkov AndAlso PripraveneZmenyObalov.Count > 0 Then
            Dim chybaObalov As String = ChybaZmenyObalov()
            If chybaObalov IsNot Nothing Then chybyNavrhu.Add(chybaObalov)
        End If
        ' Distinct collapses repeated per-pallet messages into one.
        Return chybyNavrhu.Distinct.ToList()
    End Function

    Public Function Pouzi() As Integer
        ' Refuses a document that cannot be saved or falls in a locked year, before doing any
        ' work.
        If Doklad.ZakazanySave OrElse Doklad.Uow.AplikaciaData.JeZamknutyRokPreAplikaciu(Doklad.ClassInfo) Then Throw New ExceptionValidaciaCommit("Doklad nie je možné upravovať.")
        ' A fresh proposal from current data must produce the same signature, so any change since
        ' construction forces the caller to rebuild.
        Dim aktualny As PaletySsccNavrh = Vytvor(Doklad, Miesat, Prazdne, NepridavatObaly)
        If aktualny.StavDokladu <> StavDokladu Then Throw New ExceptionValidaciaCommit("Údaje sa od vytvorenia návrhu zmenili. Obnovte návrh generovania paliet.")
        OverNavrh()
        Dim zmenyObalov As List(Of ZmenaObalu) = PripraveneZmenyObalov()
        If zmenyObalov.Count > 0 Then
            Dim chyba As String = ChybaZmenyObalov()
            If chyba IsNot Nothing Then Throw New ExceptionValidaciaCommit(chyba)
            For Each zmena In zmenyObalov
                If zmena.Zdroj?.MJPV IsNot Nothing AndAlso PaletySsccSluzba.DajKapacitu(zmena.Zdroj.MJPV) <= 0D Then Throw New ExceptionValidaciaCommit("Obalová položka nemá platný prepočet MJ.")
            Next
        End If
        PaletySsccSluzba.OverDoklad(Doklad)
        ' The returned count is packaging changes plus links, then plus each new pallet and each
        ' existing pallet that receives contents.
        Dim ulozene As Integer = zmenyObalov.Count + Me.PocetPriradeni
        Dim priradeneObaly As New Dictionary(Of tKartaObal, tPolFS)
        For Each zmena In zmenyObalov
            ' In product mode each card appears once because ObalyVyrobkov is a set, so Add cannot
            ' meet a duplicate key.
            PaletySsccSluzba.NastavPocetObalu(Doklad, zmena.Karta, zmena.Zdroj, zmena.NovyPocet)
            If PodlaVyrobkov Then priradeneObaly.Add(zmena.Karta, zmena.Zdroj)
        Next
        If priradeneObaly.Count > 0 Then
            ' Saved pallets of a product card without a packaging line are linked to that card's
            ' line after its count is set.
            For Each existujuca In Doklad.PaletySSCC.Where(Function(pal) Not pal.IsDeleted AndAlso pal.ZdrojObalPolozka Is Nothing AndAlso pal.Obal IsNot Nothing AndAlso priradeneObaly.ContainsKey(pal.Obal)).ToList
                existujuca.ZdrojObalPolozka = priradeneObaly(existujuca.Obal)
            Next
        End If
        For Each vlastna In Priradenia
            vlastna.Key.ZdrojObalPolozka = vlastna.Value
        Next
        ' Recalculates the document only when packaging counts changed.
        If zmenyObalov.Count > 0 Then DirectCast(Doklad, tDokladPEVE).Prepocet()
        For Each paleta As Paleta In Palety
            Dim vytvorena As tDlPaleta = paleta.Existujuca
            If vytvorena Is Nothing Then
                ' New pallets take the product-card line when one was set, else their own
                ' packaging line. Objects created with the document's unit of work are tracked by
                ' it, so no list keeps them here.
                vytvorena = New tDlPaleta(Doklad.Uow) With {.Doklad = Doklad, .Poradie = paleta.Poradie, .Obal = paleta.KartaObalu, .ZdrojObalPolozka = If(priradeneObaly.ContainsKey(paleta.KartaObalu), priradeneObaly(paleta.KartaObalu), paleta.Zdroj)}
                ulozene += 1
            ElseIf paleta.Obsah.Count > 0 Then
                ulozene += 1
            End If
            For Each polozka In paleta.Obsah
                Dim nova As New tDlPaletaPol(Doklad.Uow) With {.Paleta = vytvorena, .PolozkaDokladu = polozka.Zdroj, .Mnozstvo = polozka.Mnozstvo}
            Next
        Next
        Return ulozene
    End Function

    ''' <summary>
    ''' One quantity of a document line placed on a proposal pallet; Zdroj stays internal to this
    ''' assembly.
    ''' </summary>
    Public NotInheritable Class Polozka
        Friend Zdroj As tPolFS
        Public Property Cislo As String
        Public Property Popis As String
        Public Property Mnozstvo As Decimal
        Public Property MJ As String
    End Class

    ''' <summary>
    ''' A proposal pallet. Existujuca is Nothing for pallets this proposal will create, and NadLimit
    ''' marks pallets beyond the packaging count.
    ''' </summary>
    Public NotInheritable Class Paleta
        Friend Existujuca As tDlPaleta
        Friend Zdroj As tPolFS
        Friend KartaObalu As tKartaObal
        Friend NadLimit As Boolean
        Public Property Poradie As Integer
        Public Property Obal As String
        Public Property Kapacita As Decimal
        Public ReadOnly Obsah As New List(Of Polozka)
    End Class

    ''' <summary>
    ''' Overview row; Mnozstvo is Nothing for the row of an empty pallet, and Polozka links the row
    ''' back to editable content.
    ''' </summary>
    Public NotInheritable Class Riadok
        Friend Polozka As Polozka
        Public Property Vyuzitie As String
        Public Property Paleta As Integer
        Public Property Stav As String
        Public Property ChybaObalu As Boolean
        Public Property Obal As String
        Public Property Cislo As String
        Public Property Popis As String
        Public Property Mnozstvo As Decimal?
        Public Property MJ As String
    End Class

    ''' <summary>
    ''' Balance of one goods line; Zostava is what remains to be placed and can be negative when
    ''' more is placed than the line holds.
    ''' </summary>
    Public NotInheritable Class Bilancia
        Friend Zdroj As tPolFS
        Public Property Cislo As String
        Public Property Popis As String
        Public Property MJ As String
        Public ReadOnly Property Id As Guid
            Get
                Return Zdroj.Oid
            End Get
        End Property
        Public ReadOnly Property NazovVyberu As String
            Get
                Return $"{Cislo} | {Popis}"
            End Get
        End Property
        Public Property NaDoklade As Decimal
        Public Property NaPaletach As Decimal
        Public ReadOnly Property Zostava As Decimal
            Get
                Return NaDoklade - NaPaletach
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A source for adding a product; Polozka Nothing means the unassigned remainder, otherwise an
    ''' item on pallet number Paleta.
    ''' </summary>
    Public NotInheritable Class ZdrojVyrobku
        Friend Vyrobok As tPolFS
        Friend Polozka As Polozka
        Public Property Id As Integer
        Public Property Paleta As Integer
        Public Property Mnozstvo As Decimal
        Public Property Popis As String
    End Class

    Public NotInheritable Class ZmenaObalu
        Friend Zdroj As tPolFS
        Friend Karta As tKartaObal
        Public Property Obal As String
        Public Property PovodnyPocet As Decimal
        Public Property NovyPocet As Decimal

        Public Overrides Function ToString() As String
            ' Without a line the change reads as an addition; otherwise it shows the old and new
            ' counts.
            Return If(Zdroj Is Nothing, $"{Obal}: pridať {NovyPocet:n0} paliet", $"{Obal}: {PovodnyPocet:n0} → {NovyPocet:n0} paliet")
        End Function
    End Class

    ''' <summary>
    ''' Working state of one goods line; Zostatok is used up only by the constructor's distribution
    ''' and is not kept in sync with later edits.
    ''' </summary>
    Private Class Tovar
        Public Zdroj As tPolFS
        Public Obal As tKartaObal
        Public Kapacita As Decimal
        Public Zostatok As Decimal
    End Class

End Class
