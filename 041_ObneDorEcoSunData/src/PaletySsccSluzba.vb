' Keeps the SSCC pallets on a delivery-note document consistent: pallet numbering, which goods
' lines sit on which pallet and in what quantity, and the optional link from a pallet to a
' packaging line on the same document. The pallet mode (none, labels only, all backed by packaging
' lines, or mixed) comes from the pallets already on the document, and every new pallet must
' follow it. Capacity per pallet comes from the catalogue's separable-packaging unit, converted to
' the base unit by DajKapacitu. OverDoklad runs every check and throws ExceptionValidaciaCommit on
' the first failure. VygenerujPalety and the nested plan classes create pallets or change
' packaging quantities, and DoplnenieObaluPalety can undo what it applied. The document's
' PaletyRevizia counter is raised by OznacZmenu and read by JeZmenaRozpisu.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public NotInheritable Class PaletySsccSluzba
    ''' <summary>
    ''' RezimPaliet returns only the first four values. The values numbered 10 to 13 carry
    ''' Browsable(False), so they stay off property grids.
    ''' </summary>
    Public Enum eRezimPaliet
        BezPaliet
        IbaEtikety
        ObalyNaDoklade
        Zmiesany
        ' s13g002f: names of the other data version the document windows (002, issue 23) use
        <System.ComponentModel.Browsable(False)> OdlozeneObaly = 10
        <System.ComponentModel.Browsable(False)> OdlozeneVyrobky = 11
        <System.ComponentModel.Browsable(False)> KeepSync = 12
        <System.ComponentModel.Browsable(False)> ObsahujeObalyBezZdroja = 13
    End Enum

    ''' <summary>
    ''' The private constructor leaves only the Shared members and the nested types in use.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Disposed and deleted pallets are ignored, and so is vynechat, which lets a caller get the
    ''' mode as if the edited pallet were absent. The mode comes from counting pallets that have a
    ''' source packaging line. For example, with three pallets: none linked gives IbaEtikety, all
    ''' three gives ObalyNaDoklade, one gives Zmiesany. An empty document gives BezPaliet.
    ''' </summary>
    Public Shared Function RezimPaliet(ByVal doklad As tDokladVE, Optional ByVal vynechat As tDlPaleta = Nothing) As eRezimPaliet
        Dim palety As List(Of tDlPaleta) = doklad.PaletySSCC.Where(Function(p) Not p.IsDisposed AndAlso Not p.IsDeleted AndAlso
            Not p Is vynechat).ToList
        If palety.Count = 0 Then Return eRezimPaliet.BezPaliet
        Dim s As Integer = palety.Where(Function(p) Not p.ZdrojObalPolozka Is Nothing).Count
        If s = 0 Then Return eRezimPaliet.IbaEtikety
        If s = palety.Count Then Return eRezimPaliet.ObalyNaDoklade
        Return eRezimPaliet.Zmiesany
    End Function

    ''' <summary>
    ''' nepridavatObaly = True means the new pallet gets no packaging line. BezPaliet always passes,
    ''' so the first saved pallet sets the mode, and Zmiesany fails whatever the flag is. Nothing
    ''' means the pallet fits the existing mode.
    ''' </summary>
    Public Shared Function ChybaRezimuPaliet(ByVal doklad As tDokladVE, ByVal nepridavatObaly As Boolean,
        Optional ByVal vynechat As tDlPaleta = Nothing) As String
        Select Case RezimPaliet(doklad, vynechat)
            Case eRezimPaliet.Zmiesany
                Return "Doklad obsahuje SSCC palety s obalmi na DL aj bez nich. Najprv zjednoťte existujúce palety; ďalšie palety nemožno pridať v zmiešanom režime."
            Case eRezimPaliet.IbaEtikety
                If Not nepridavatObaly Then Return "Existujúce SSCC palety sú iba pre etikety. Aj ďalšie palety musia zostať bez pridávania obalov na DL."
            Case eRezimPaliet.ObalyNaDoklade
                If nepridavatObaly Then Return "Existujúce SSCC palety majú obaly na DL. Aj ďalšie palety musia byť priradené k obalovým položkám DL."
        End Select
        Return Nothing
    End Function

    Public Shared Function PopisRezimuPaliet(ByVal rezim As eRezimPaliet) As String
        Select Case rezim
            Case eRezimPaliet.IbaEtikety
                Return "Režim určujú existujúce SSCC palety: iba etikety, bez pridávania obalov na DL. Platí pre ručné aj automatické pridávanie. Zmeniť ho možno po odstránení všetkých SSCC paliet."
            Case eRezimPaliet.ObalyNaDoklade
                Return "Režim určujú existujúce SSCC palety: všetky majú obaly na DL. Aj ďalšie palety sa priradia k DL. Platí pre ručné aj automatické pridávanie. Zmeniť ho možno po odstránení všetkých SSCC paliet."
            Case eRezimPaliet.Zmiesany
                Return "Existujúce SSCC palety majú rôzne režimy. Najprv ich zjednoťte; výmaz zostáva dostupný."
            ' Covers BezPaliet and the hidden enum values.
            Case Else
                Return "Prvá uložená SSCC paleta určí režim celého dokladu. Zaškrtnuté: iba etikety. Odškrtnuté: všetky palety s obalmi na DL."
        End Select
    End Function

    ''' <summary>
    ''' Skipped while the document loads or after it is deleted, so that only real edits raise the
    ''' counter. The increment marks the persistent PaletyRevizia member as modified, which
    ''' JeZmenaRozpisu looks for.
    ''' </summary>
    Public Shared Sub OznacZmenu(ByVal doklad As tDokladVE)
        If doklad Is Nothing OrElse doklad.IsLoading OrElse doklad.IsDeleted Then Return
        doklad.PaletyRevizia += 1
    End Sub

    ''' <summary>
    ''' True when a document pending save has a modified PaletyRevizia, or when any pallet, pallet
    ''' line or tSsccRad object is pending save in the unit of work.
    ''' </summary>
    Public Shared Function JeZmenaRozpisu(ByVal uow As UnitOfWorkEcoSun) As Boolean
        Return uow.GetObjectsToSave.OfType(Of tDokladVE).Any(Function(d) d.ClassInfo.GetMember("PaletyRevizia").GetModified(d)) OrElse
            uow.GetObjectsToSave.Cast(Of Object).Any(Function(o) TypeOf o Is tDlPaleta OrElse
            TypeOf o Is tDlPaletaPol OrElse TypeOf o Is tSsccRad)
    End Function

    Public Shared Function DalsiePoradie(ByVal doklad As tDokladVE) As Integer
        ' DefaultIfEmpty gives 0, so the first pallet gets 1. Gaps are not reused: with Poradie 1,
        ' 2 and 5 the result is 6.
        Return doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted).Select(Function(p) p.Poradie).DefaultIfEmpty().Max + 1
    End Function

    ''' <summary>
    ''' A goods line here means: not deleted, stock card present but not a packaging card, not a
    ''' generated packaging line, and a positive issue quantity in base units. Only such lines may
    ''' be placed on pallets.
    ''' </summary>
    Public Shared Function JeTovar(ByVal polozka As tPolFS) As Boolean
        Return Not polozka Is Nothing AndAlso Not polozka.IsDeleted AndAlso Not polozka.SkladKarta Is Nothing AndAlso
            Not TypeOf polozka.SkladKarta Is tKartaObal AndAlso Not polozka.GenerovanyObal AndAlso polozka.Vydaj_mj > 0
    End Function

    ''' <summary>
    ''' Issue quantity minus what non-deleted pallets already hold. vynechat is left out so an
    ''' edited pallet line is not counted against itself. For example, Vydaj_mj 100 with lines of 40
    ''' and 30 gives 30, or 60 when the 30 line is vynechat. A missing item returns Nothing, which
    ''' is 0 for Decimal.
    ''' </summary>
    Public Shared Function ZostavaPriradit(ByVal polozka As tPolFS, Optional ByVal vynechat As tDlPaletaPol = Nothing) As Decimal
        If polozka Is Nothing Then Return Nothing
        Return polozka.Vydaj_mj - polozka.PaletoveRozpisy.Where(Function(p) Not p.IsDeleted AndAlso Not p Is vynechat AndAlso Not p.Paleta Is Nothing AndAlso
            Not p.Paleta.IsDeleted).Sum(Function(p) p.Mnozstvo)
    End Function

    ''' <summary>
    ''' Finds exactly one separable-packaging unit of the item's catalogue that is not limited to
    ''' receipts, and reads the pallet capacity from it. On failure Dovod holds the reason and
    ''' Kapacita stays 0. Obal can still be filled even when the unit is ambiguous.
    ''' </summary>
    Public Shared Function NacitajPrepocetPalety(ByVal polozka As tPolFS, Optional ByVal obalPalety As tKartaObal = Nothing,
        Optional ByVal zdrojeObalov As List(Of tPolFS) = Nothing) As PrepocetPalety
        Dim vysledok As New PrepocetPalety
        If Not JeTovar(polozka) OrElse polozka.Katalog Is Nothing Then
            vysledok.Dovod = "chýba výdajová položka tovaru"
            Return vysledok
        End If
        Dim kandidati As List(Of tMjPV) = polozka.Katalog.VsetkyMJ.Cast(Of tMjPV).Where(Function(m) Not m.IsDeleted AndAlso
            m.Typ = eTypMJ.ObalOddeliteľný AndAlso Not m.Obal Is Nothing AndAlso m.UplatnitNa <> eUplatnitMJ.Príjem).ToList
        Dim aktualna As tMjPV = polozka.MJPV
        ' When the line already uses a qualifying unit, only that unit counts, so other packaging
        ' definitions on the catalogue do not make the choice ambiguous.
        If Not aktualna Is Nothing AndAlso kandidati.Contains(aktualna) Then kandidati = {aktualna}.ToList
        Dim obalovyZdroj As tPolFS = polozka.ObalPolozka
        ' The catalogue of the given pallet card takes precedence over the catalogue of the item's
        ' own packaging line.
        Dim katalogObalu As tKatalog = If(obalPalety?.Katalog, obalovyZdroj?.Katalog)
        If Not katalogObalu Is Nothing Then kandidati = kandidati.Where(Function(m) m.Obal Is katalogObalu).ToList
        ' Only units whose packaging appears as a document line in the goods' warehouse are kept.
        If Not zdrojeObalov Is Nothing Then kandidati = kandidati.Where(Function(m) zdrojeObalov.Any(Function(z) z.Katalog Is m.Obal AndAlso
            z.SkladKarta.Sklad Is polozka.SkladKarta.Sklad)).ToList
        vysledok.Obal = If(obalPalety, TryCast(obalovyZdroj?.SkladKarta, tKartaObal))
        ' Only when no card is known yet and exactly one unit remains, the card of the first
        ' matching document packaging line is used.
        If vysledok.Obal Is Nothing AndAlso kandidati.Count = 1 AndAlso Not zdrojeObalov Is Nothing Then _
            vysledok.Obal = TryCast(zdrojeObalov.FirstOrDefault(Function(z) z.Katalog Is kandidati(0).Obal AndAlso z.SkladKarta.Sklad Is polozka.SkladKarta.Sklad)?.SkladKarta, tKartaObal)
        If kandidati.Count <> 1 Then
            vysledok.Dovod = "chýba jednoznačný prepočet oddeliteľného obalu pre sklad a obal na doklade"
            Return vysledok
        End If
        vysledok.KatalogObalu = kandidati(0).Obal
        ' An arithmetic failure along the unit chain, such as an overflow, counts as missing
        ' capacity instead of propagating.
        Try
            vysledok.Kapacita = DajKapacitu(kandidati(0))
        Catch ex As ArithmeticException
            vysledok.Kapacita = 0
        End Try
        ' KatalogObalu stays set even when capacity fails; NacitajPrepocetPaletyZVyrobku tests
        ' both values.
        If vysledok.Kapacita <= 0 Then vysledok.Dovod = "prepočet na paletu musí byť väčší ako nula"
        Return vysledok
    End Function

    ''' <summary>
    ''' Resolves the capacity without document packaging lines, then looks for the packaging stock
    ''' card of that catalogue in the goods' warehouse. Take(2) is enough to tell one card from
    ''' several. Any failure clears Obal and Kapacita, so callers only need to test Kapacita.
    ''' </summary>
    Public Shared Function NacitajPrepocetPaletyZVyrobku(ByVal polozka As tPolFS) As PrepocetPalety
        Dim vysledok As PrepocetPalety = NacitajPrepocetPalety(polozka)
        If vysledok.Kapacita <= 0 OrElse vysledok.KatalogObalu Is Nothing Then Return vysledok
        If polozka.SkladKarta.Sklad Is Nothing Then
            vysledok.Dovod = "výrobok nemá určený sklad"
        Else
            Using karty As XPCollectionSun = New XPCollectionSun(polozka.Uow, GetType(tKartaObal),
                CriteriaOperator.Parse("Katalog = ? And Sklad = ?", vysledok.KatalogObalu, polozka.SkladKarta.Sklad))
                Dim kandidati As List(Of tKartaObal) = karty.Cast(Of tKartaObal).
                Where(Function(k) Not k.IsDeleted).Take(2).ToList
                If kandidati.Count = 1 Then
                    vysledok.Obal = kandidati(0)
                    Return vysledok
                End If
            End Using
            vysledok.Dovod = $"na sklade {polozka.SkladKarta.Sklad.Cislo} chýba jednoznačná obalová karta {vysledok.KatalogObalu.CisloNazov}"
        End If
        ' Reached when the warehouse is missing or there are zero or several cards.
        vysledok.Obal = Nothing : vysledok.Kapacita = 0
        Return vysledok
    End Function

    ''' <summary>
    ''' Walks from the given unit through ReferencnaMJ links to the catalogue's base unit,
    ''' multiplying the factors from PrepocetMJ(1, False) at each step. For example, factors of 40
    ''' and then 12 give 480. The result is Nothing (0) on a cycle, a non-positive Konstanta, a
    ''' missing unit, or a reference unit matched by zero or several definitions.
    ''' </summary>
    Friend Shared Function DajKapacitu(ByVal definicia As tMjPV) As Decimal
        ' Add returns False for a unit already visited, which stops a cyclic chain.
        Dim prejdene As New HashSet(Of tMjPV)
        Dim koeficient As Decimal = 1
        Dim aktualna As tMjPV = definicia
        Dim zakladna As tMJ = definicia.Katalog.MJ
        If zakladna Is Nothing Then Return Nothing
        Do
            If Not prejdene.Add(aktualna) OrElse aktualna.Konstanta <= 0 OrElse aktualna.MJ Is Nothing Then _
                Return Nothing
            koeficient *= aktualna.PrepocetMJ(1, False)
            ' The walk stops at a unit with no further reference or whose reference is the base
            ' unit.
            If aktualna.ReferencnaMJ Is Nothing OrElse aktualna.ReferencnaMJ Is zakladna Then Return koeficient
            Dim dalsie As List(Of tMjPV) = definicia.Katalog.VsetkyMJ.Cast(Of tMjPV).Where(Function(m) Not m.IsDeleted AndAlso
                m.MJ Is aktualna.ReferencnaMJ).ToList
            If dalsie.Count <> 1 Then Return Nothing
            aktualna = dalsie(0)
        Loop
    End Function

    ''' <summary>
    ''' Free space on the pallet is the capacity for this item with the pallet's card, minus every
    ''' non-deleted line except vynechat, whatever its product, clamped at 0. For example, capacity
    ''' 480 with 300 and 100 on the pallet gives 80. Nothing means the capacity is unknown, which is
    ''' different from a full pallet.
    ''' </summary>
    Public Shared Function VolnaKapacitaPalety(ByVal paleta As tDlPaleta, ByVal polozka As tPolFS,
        Optional ByVal vynechat As tDlPaletaPol = Nothing) As Decimal?
        If paleta Is Nothing Then Return Nothing
        Dim kapacita As Decimal = NacitajPrepocetPalety(polozka, paleta.Obal).Kapacita
        If kapacita <= 0 Then Return Nothing
        Return Math.Max(Decimal.Zero, kapacita - paleta.Polozky.Where(Function(p) Not p.IsDeleted AndAlso Not p Is vynechat).Sum(Function(p) p.Mnozstvo))
    End Function

    ''' <summary>
    ''' Checks a pallet's total against one common capacity. uprava replaces its stored version so a
    ''' pending edit is counted once with its current quantity. When the pallet is empty or a line
    ''' is invalid, the result is Nothing and ChybaPolozky reports the line instead.
    ''' </summary>
    Private Shared Function ChybaKapacityPalety(ByVal paleta As tDlPaleta, Optional ByVal uprava As tDlPaletaPol = Nothing) As String
        Dim polozky As List(Of tDlPaletaPol) = paleta.Polozky.Where(Function(p) Not p.IsDeleted AndAlso Not p Is uprava).ToList
        If Not uprava Is Nothing AndAlso Not uprava.IsDeleted Then polozky.Add(uprava)
        If polozky.Count = 0 OrElse polozky.Any(Function(p) Not JeTovar(p.PolozkaDokladu) OrElse Not p.PolozkaDokladu.Session Is paleta.Session OrElse
            Not p.PolozkaDokladu.DokladFS Is paleta.Doklad OrElse p.Mnozstvo <= 0) Then Return Nothing
        Dim prepocty As List(Of PrepocetPalety) = polozky.Select(Function(p) NacitajPrepocetPalety(p.PolozkaDokladu, paleta.Obal)).ToList
        Dim kapacity As List(Of Decimal) = prepocty.
            Where(Function(p) p.Kapacita > 0).Select(Function(p) p.Kapacita).Distinct.ToList
        ' With no known capacity there is nothing to check.
        If kapacity.Count = 0 Then Return Nothing
        Dim mj As List(Of tMJ) = polozky.Select(Function(p) p.PolozkaDokladu.Katalog.MJ).Distinct.ToList
        ' Mixed content is only comparable when every line has the same base unit and there is
        ' exactly one distinct positive capacity.
        If mj.Count <> 1 OrElse kapacity.Count <> 1 Then Return $"Paleta {paleta.Poradie}: spoločnú kapacitu možno kontrolovať iba pre rovnakú základnú MJ a prepočet na paletu."
        ' With several products, one whose capacity failed would drop out of kapacity unseen, so
        ' it is reported.
        If polozky.Select(Function(p) p.PolozkaDokladu.Katalog).Distinct.Count > 1 AndAlso
            prepocty.Any(Function(p) p.Kapacita <= 0) Then Return $"Paleta {paleta.Poradie}: pre zmiešaný obsah musí mať každý výrobok určenú rovnakú kapacitu na paletu."
        Dim mnozstvo As Decimal = polozky.Sum(Function(p) p.Mnozstvo)
        ' For example, capacity 480 with 500 assigned returns this message, with quantities
        ' formatted to three decimals.
        If mnozstvo > kapacity(0) Then Return $"Paleta {paleta.Poradie}: kapacita je {kapacity(0):n3} {mj(0)?.Kod}, priradené je {mnozstvo:n3} {mj(0)?.Kod}. Znížte množstvo alebo použite ďalšiu paletu."
        Return Nothing
    End Function

    ''' <summary>
    ''' The public check always includes the packaging-count and mode rules.
    ''' </summary>
    Public Shared Function ChybaPalety(ByVal paleta As tDlPaleta) As String
        Return ChybaPaletyCore(paleta, True)
    End Function

    ''' <summary>
    ''' kontrolovatPocetObalu = False skips the over-count and mode checks. PripravDoplnenieObalu
    ''' uses this because it is about to raise the packaging quantity, and it runs the mode check
    ''' itself. The capacity check always runs last.
    ''' </summary>
    Private Shared Function ChybaPaletyCore(ByVal paleta As tDlPaleta, ByVal kontrolovatPocetObalu As Boolean) As String
        Dim doklad As tDokladVE = paleta.Doklad
        If doklad Is Nothing OrElse doklad.IsDeleted OrElse Not doklad.Session Is paleta.Session Then _
            Return "Paleta musí patriť platnému dokladu v rovnakej dátovej relácii."
        If doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then Return "Palety sa evidujú na zdrojových dodacích listoch zbernej faktúry."
        If Not doklad.DL Then Return "Palety je možné evidovať na doklade s dodacím listom."
        If Not paleta.Obal Is Nothing AndAlso paleta.Obal.IsDeleted Then Return "Vyberte platnú obalovú kartu palety."
        If paleta.Poradie <= 0 Then Return "Poradie palety musí byť väčšie ako nula."
        ' Poradie must be unique among the non-deleted pallets of the document.
        If doklad.PaletySSCC.Any(Function(p) Not p.IsDeleted AndAlso Not p Is paleta AndAlso p.Poradie = paleta.Poradie) Then Return "Číslo palety je už na doklade použité."
        Dim obalovyZdroj As tPolFS = paleta.ZdrojObalPolozka
        If Not obalovyZdroj Is Nothing Then
            If obalovyZdroj.IsDeleted OrElse Not obalovyZdroj.DokladFS Is doklad OrElse Not obalovyZdroj.SkladKarta Is paleta.Obal Then
                Return "Obalová položka musí patriť tomuto dokladu a zodpovedať vybranej obalovej karte."
            ElseIf obalovyZdroj.Vydaj_mj <= 0 OrElse Decimal.Truncate(obalovyZdroj.Vydaj_mj) <> obalovyZdroj.Vydaj_mj Then
                Return "Obalová položka musí obsahovať kladný celý počet fyzických paliet."
            ElseIf kontrolovatPocetObalu AndAlso doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted AndAlso
                p.ZdrojObalPolozka Is obalovyZdroj).Count > obalovyZdroj.Vydaj_mj Then
                Return "Počet rozpracovaných paliet prekračuje množstvo obalu na doklade."
            End If
        End If
        ' The mode is checked only when a pallet of this document in the unit of work is new or
        ' has a changed source or document. Saving other edits therefore does not fail on the
        ' existing mode.
        Dim zmeneneOznacenie As Boolean = doklad.Uow.GetObjectsToSave.OfType(Of tDlPaleta).Any(Function(p) Not p.IsDeleted AndAlso p.Doklad Is doklad AndAlso
            (p.NovyZaznam OrElse p.ClassInfo.GetMember("ZdrojObalPolozka").GetModified(p) OrElse p.ClassInfo.GetMember("Doklad").GetModified(p)))
        If kontrolovatPocetObalu AndAlso zmeneneOznacenie Then
            ' Without a source this pallet counts as labels only. The pallet itself is excluded,
            ' so it is compared with the others.
            Dim s As String = ChybaRezimuPaliet(doklad, obalovyZdroj Is Nothing, paleta)
            If Not s Is Nothing Then Return s
        End If
        Return ChybaKapacityPalety(paleta)
    End Function

    ''' <summary>
    ''' Every change to a packaging quantity must pass this check: the document must be editable,
    ''' its year not locked, and it must not be posted or in a closed VAT period.
    ''' </summary>
    Public Shared Function ChybaZmenyObalov(ByVal doklad As tDokladVE) As String
        If doklad Is Nothing OrElse doklad.IsDeleted OrElse doklad.ZakazanySave OrElse
            doklad.Uow.AplikaciaData.JeZamknutyRokPreAplikaciu(doklad.ClassInfo) Then Return "Doklad nie je možné upravovať."
        If doklad.ZauctFa OrElse doklad.ZauctSkl OrElse doklad.UzavretaDPHpreZmenuPoli Then _
            Return "Na zaúčtovanom doklade alebo v uzavretej DPH nemožno meniť množstvo obalov."
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the packaging line to pocet whole pallets and creates the line when zdroj is Nothing;
    ''' the new line is returned through ByRef. Zero is accepted only for an existing line.
    ''' Uow.PomocnyObjekt is restored in Finally whether or not an exception occurs.
    ''' </summary>
    Friend Shared Sub NastavPocetObalu(ByVal doklad As tDokladVE, ByVal karta As tKartaObal, ByRef zdroj As tPolFS, ByVal pocet As Decimal)
        Dim chyba As String = ChybaZmenyObalov(doklad)
        If Not chyba Is Nothing Then Throw New ExceptionValidaciaCommit(chyba)
        If karta Is Nothing OrElse karta.IsDeleted OrElse Not karta.Uow Is doklad.Uow Then _
            Throw New ExceptionValidaciaCommit("Vyberte platný obal z rovnakého dátového kontextu.")
        If pocet < 0 OrElse (pocet = 0 AndAlso zdroj Is Nothing) OrElse pocet > 10000 OrElse
            Decimal.Truncate(pocet) <> pocet Then Throw New ExceptionValidaciaCommit("Počet paliet musí byť celé číslo od 0 do 10 000; nový riadok musí obsahovať aspoň jednu paletu.")
        If Not zdroj Is Nothing AndAlso (zdroj.IsDeleted OrElse zdroj.DokladFS IsNot doklad OrElse zdroj.SkladKarta IsNot karta) Then _
            Throw New ExceptionValidaciaCommit("Obalová položka nezodpovedá dokladu alebo karte obalu.")
        ' Without a packaging unit the capacity is 1, so Vydaj equals the pallet count.
        Dim kapacita As Decimal = If(zdroj?.MJPV Is Nothing, 1, DajKapacitu(zdroj.MJPV))
        If kapacita <= 0 Then Throw New ExceptionValidaciaCommit("Obalová položka nemá platný prepočet MJ.")
        Dim pomocny = doklad.Uow.PomocnyObjekt
        Try
            If zdroj Is Nothing Then
                ' For a new line, price handling for the card's warehouse is prepared first. The
                ' line is then linked to the document and card and takes the catalogue's base
                ' unit, number and name.
                doklad.NastavCenyNaKarte()
                doklad.CenyNaKarte.SkladNeviazany = karta.Sklad.Neviazany
                doklad.CenyNaKarte.PripravPoliaPreCenuKarty(doklad.Uow)
                zdroj = New tPolFS(doklad.Uow)
                zdroj.DokladFS = doklad : zdroj.SkladKarta = karta : zdroj.MJ = karta.Katalog.MJ : zdroj.Cislo = karta.Katalog.Cislo : zdroj.Nazov = karta.Katalog.NazovAleboVariantNazov
            End If
            ' For a unit of type MJ, Vydaj is in that unit. For example, capacity 2 and pocet 4
            ' give Vydaj 2, and PrepocetMJ follows. For other unit types Balenie holds pocet /
            ' kapacita and Vydaj is pocet.
            If Not zdroj.MJPV Is Nothing AndAlso zdroj.MJPV.Typ <> eTypMJ.MJ Then zdroj.Balenie = pocet / kapacita
            zdroj.Vydaj = If(zdroj.MJPV Is Nothing OrElse zdroj.MJPV.Typ <> eTypMJ.MJ, pocet, pocet / kapacita)
            zdroj.Vydaj_mj = pocet
            If Not zdroj.MJPV Is Nothing AndAlso zdroj.MJPV.Typ = eTypMJ.MJ Then zdroj.PrepocetMJ(False)
            ' Weight and volume, then the line, then the document totals are recomputed, in that
            ' order.
            zdroj.PrepocetHmotnostiObjemu() : zdroj.Prepocet() : doklad.Prepocet()
        Finally
            doklad.Uow.PomocnyObjekt = pomocny
        End Try
    End Sub

    ''' <summary>
    ''' Builds a plan to link the pallet to a packaging line without changing anything yet. The
    ''' source is the pallet's own line, or else the single non-deleted issue-only line with the
    ''' same card; two such lines are an error, and none means a new line with count 1.
    ''' </summary>
    Public Shared Function PripravDoplnenieObalu(ByVal paleta As tDlPaleta) As DoplnenieObaluPalety
        Dim chyba As String = ChybaPaletyCore(paleta, False)
        If chyba Is Nothing Then chyba = ChybaRezimuPaliet(paleta.Doklad, False, paleta)
        If Not chyba Is Nothing Then Throw New ExceptionValidaciaCommit(chyba)
        If paleta.Obal Is Nothing OrElse paleta.Obal.Sklad Is Nothing OrElse
            paleta.Obal.Uow IsNot paleta.Uow Then Throw New ExceptionValidaciaCommit("Pre doplnenie do dokladu vyberte platnú obalovú kartu so skladom.")
        Dim zdroj As tPolFS = paleta.ZdrojObalPolozka
        If zdroj Is Nothing Then
            Dim kandidati As List(Of tPolFS) = paleta.Doklad.Polozky.Cast(Of tPolFS).Where(Function(p) Not p.IsDeleted AndAlso
                p.SkladKarta Is paleta.Obal AndAlso p.Vydaj_mj >= 0 AndAlso p.Prijem_mj = 0).Take(2).ToList
            If kandidati.Count > 1 Then Throw New ExceptionValidaciaCommit("Doklad obsahuje viac položiek rovnakého obalu. Vyberte konkrétnu Obalovú položku DL.")
            zdroj = kandidati.FirstOrDefault
        End If
        Dim pocet As Decimal = 1
        If Not zdroj Is Nothing Then
            If Decimal.Truncate(zdroj.Vydaj_mj) <> zdroj.Vydaj_mj Then Throw New ExceptionValidaciaCommit("Obalová položka musí mať celý počet fyzických paliet.")
            ' The count never drops and grows only to fit this pallet. For example, Vydaj_mj 2
            ' with two other linked pallets gives 3, while Vydaj_mj 5 with one other stays 5.
            pocet = Math.Max(zdroj.Vydaj_mj, paleta.Doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted AndAlso Not p Is paleta AndAlso p.ZdrojObalPolozka Is zdroj).Count + 1)
        End If
        Dim vysledok As New DoplnenieObaluPalety(paleta, zdroj, pocet)
        ' Editability is checked only when the quantity would change.
        If vysledok.MeniMnozstvo Then
            chyba = ChybaZmenyObalov(paleta.Doklad)
            If Not chyba Is Nothing Then Throw New ExceptionValidaciaCommit(chyba)
        End If
        Return vysledok
    End Function

    Public Shared Function PripravZnizenieObaluPriVymaze(ByVal paleta As tDlPaleta) As ZnizenieObaluPalety
        ' Returns Nothing for a pallet with no packaging line. Otherwise the constructor validates
        ' the plan and throws if it cannot apply.
        If paleta Is Nothing OrElse paleta.IsDisposed OrElse paleta.IsDeleted OrElse paleta.ZdrojObalPolozka Is Nothing Then Return Nothing
        Return New ZnizenieObaluPalety(paleta)
    End Function

    ''' <summary>
    ''' Checks one pallet line. Its quantity is compared with the item's remainder without itself,
    ''' and the pallet capacity is checked with this line as the pending edit.
    ''' </summary>
    Public Shared Function ChybaPolozky(ByVal obsah As tDlPaletaPol) As String
        If obsah.Paleta Is Nothing OrElse obsah.Paleta.IsDeleted Then Return "Vyberte paletu."
        Dim polozka As tPolFS = obsah.PolozkaDokladu
        If Not JeTovar(polozka) Then Return "Vyberte výdajovú položku tovaru z dokladu."
        If Not polozka.Session Is obsah.Session OrElse Not polozka.DokladFS Is obsah.Paleta.Doklad Then _
            Return "Položka musí patriť rovnakému dokladu ako paleta."
        If obsah.Mnozstvo <= 0 Then Return "Množstvo na palete musí byť väčšie ako nula."
        If obsah.Mnozstvo > ZostavaPriradit(polozka, obsah) Then Return "Množstvo priradené na palety prekračuje výdaj položky dokladu."
        Return ChybaKapacityPalety(obsah.Paleta, obsah)
    End Function

    Public Shared Sub OverDoklad(ByVal doklad As tDokladVE)
        If doklad Is Nothing Then Throw New ExceptionValidaciaCommit("Palete chýba doklad.")
        ' A deleted document is not validated; a missing one is an error.
        If doklad.IsDeleted Then Return
        For Each paleta As tDlPaleta In doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted)
            Dim chyba As String = ChybaPalety(paleta)
            If Not String.IsNullOrEmpty(chyba) Then Throw New ExceptionValidaciaCommit(chyba)
            For Each polozka As tDlPaletaPol In paleta.Polozky.Where(Function(p) Not p.IsDeleted)
                chyba = ChybaPolozky(polozka)
                If Not String.IsNullOrEmpty(chyba) Then Throw New ExceptionValidaciaCommit(chyba)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists the packaging lines with a positive issue whose catalogue is the Obal of some
    ''' separable-packaging unit, in row order. The lookup runs once per catalogue and is kept in
    ''' jeObal. InTransaction lets unsaved units count.
    ''' </summary>
    Public Shared Function ZdrojePaliet(ByVal doklad As tDokladVE) As List(Of tPolFS)
        Dim vysledok As New List(Of tPolFS)
        If doklad Is Nothing OrElse Not doklad.DL OrElse doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then _
            Return vysledok
        Dim jeObal As New Dictionary(Of tKatalog, Boolean)
        For Each polozka As tPolFS In doklad.Polozky.Cast(Of tPolFS).Where(Function(p) Not p.IsDeleted AndAlso TypeOf p.SkladKarta Is tKartaObal AndAlso
            p.Vydaj_mj > 0).OrderBy(Function(p) p.iPoradieRiadku)
            If Not jeObal.ContainsKey(polozka.Katalog) Then
                Dim oddelitelnyObal As tMjPV = doklad.Uow.FindObject(Of tMjPV)(PersistentCriteriaEvaluationBehavior.InTransaction,
                    CriteriaOperator.Parse("Typ = ? And Obal = ?", eTypMJ.ObalOddeliteľný, polozka.Katalog))
                jeObal.Add(polozka.Katalog, oddelitelnyObal IsNot Nothing)
            End If
            If jeObal(polozka.Katalog) Then vysledok.Add(polozka)
        Next
        Return vysledok
    End Function

    ''' <summary>
    ''' Creates one pallet for each missing physical pallet of every source line. Numbers run on
    ''' consecutively from DalsiePoradie across sources in row order. The total is checked against
    ''' the 10 000 limit before anything is created. For example, lines of 3 and 2 with one pallet
    ''' already on the first give 2 + 2 = 4 new pallets, and the result is 4.
    ''' </summary>
    Public Shared Function VygenerujPalety(ByVal doklad As tDokladVE) As Integer
        If doklad Is Nothing OrElse Not doklad.DL OrElse doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then _
            Throw New ExceptionValidaciaCommit("Palety vytvorte na zdrojovom dodacom liste.")
        Dim zdroje As List(Of tPolFS) = ZdrojePaliet(doklad)
        Dim pocet As Decimal = 0
        For Each zdroj As tPolFS In zdroje
            If Decimal.Truncate(zdroj.Vydaj_mj) <> zdroj.Vydaj_mj Then Throw New ExceptionValidaciaCommit("Počet oddeliteľných obalov musí byť celé číslo.")
            pocet += Math.Max(0, zdroj.Vydaj_mj - doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted AndAlso
                p.ZdrojObalPolozka Is zdroj).Count)
        Next
        If pocet > 10000 Then Throw New ExceptionValidaciaCommit("Naraz je možné vytvoriť najviac 10 000 paliet.")
        Dim poradie As Integer = DalsiePoradie(doklad)
        For Each zdroj As tPolFS In zdroje
            ' When a line already has more pallets than its quantity, this value is negative and
            ' the loop does not run, matching Math.Max above.
            Dim chyba As Integer = CInt(zdroj.Vydaj_mj - doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted AndAlso
                p.ZdrojObalPolozka Is zdroj).Count)
            For i As Integer = 1 To chyba
                ' Pallets are only created in the document's unit of work; nothing is committed
                ' here.
                Dim paleta As New tDlPaleta(doklad.Uow) With {.Doklad = doklad, .Poradie = poradie, .Obal = CType(zdroj.SkladKarta, tKartaObal), .ZdrojObalPolozka = zdroj}
                poradie += 1
            Next
        Next
        Return CInt(pocet)
    End Function

    ''' <summary>
    ''' Kapacita &gt; 0 means success; otherwise Dovod gives the reason.
    ''' </summary>
    Public NotInheritable Class PrepocetPalety
        Public Property Kapacita As Decimal
        Public Property Obal As tKartaObal
        Friend KatalogObalu As tKatalog
        Public Property Dovod As String
    End Class

    ''' <summary>
    ''' A one-shot plan built by PripravDoplnenieObalu. Pouzi prepares the plan again and refuses if
    ''' anything differs, saves the PoliaObalu values of an existing line, then applies. Vrat
    ''' restores those values, or deletes the line Pouzi created, and resets the pallet link and the
    ''' revision counter.
    ''' </summary>
    Public NotInheritable Class DoplnenieObaluPalety
        Private ReadOnly Paleta As tDlPaleta
        Private ReadOnly Karta As tKartaObal
        Private ReadOnly PovodnyZdroj As tPolFS
        Private ReadOnly ExistovalZdroj As Boolean
        Private ReadOnly PovodnyPocet As Decimal
        Private ReadOnly NovyPocet As Decimal
        Private Zdroj As tPolFS
        Private Aplikovane As Boolean
        Private PovodnaRevizia As Long
        Private ReadOnly Hodnoty As New Dictionary(Of String, Object)
        ''' <summary>
        ''' The quantity, price and measure fields of the packaging line that Vrat writes back.
        ''' </summary>
        Private Shared ReadOnly PoliaObalu() As String = {"Balenie", "Vydaj", "Vydaj_mj", "CenaBezDph", "CenaDph",
            "CmCenaBezDph", "CmCenaDph", "Cena_mj", "Hmotnost", "Objem", "Plocha", "IntrastatHmotnost"}

        ''' <summary>
        ''' True when a new line is created or the existing count changes.
        ''' </summary>
        Public ReadOnly Property MeniMnozstvo As Boolean
            Get
                Return Not ExistovalZdroj OrElse PovodnyPocet <> NovyPocet
            End Get
        End Property

        ''' <summary>
        ''' Also true when only the pallet's link changes.
        ''' </summary>
        Public ReadOnly Property MaZmenu As Boolean
            Get
                Return MeniMnozstvo OrElse Not PovodnyZdroj Is Zdroj
            End Get
        End Property

        Public ReadOnly Property Popis As String
            Get
                If Not ExistovalZdroj Then
                    Return $"{Karta.Katalog.CisloNazov}: pridať 1 paletu na doklad. Zmení sa skladový výdaj a prípadne cena."
                ElseIf MeniMnozstvo Then
                    Return $"{Karta.Katalog.CisloNazov}: {PovodnyPocet:n0} → {NovyPocet:n0} paliet na doklade. Zmení sa skladový výdaj a cena obalovej položky."
                Else
                    Return $"Paleta sa priradí k existujúcej obalovej položke {Zdroj.Cislo} bez zvýšenia jej množstva."
                End If
            End Get
        End Property

        Friend Sub New(ByVal pal As tDlPaleta, ByVal ciel As tPolFS, ByVal pocet As Decimal)
            Paleta = pal : Karta = pal.Obal : PovodnyZdroj = pal.ZdrojObalPolozka : Zdroj = ciel : ExistovalZdroj = Not ciel Is Nothing
            ' With no line, PovodnyPocet is 0.
            PovodnyPocet = If(ciel?.Vydaj_mj, 0) : NovyPocet = pocet
        End Sub

        Public Sub Pouzi()
            If Aplikovane Then Throw New ExceptionValidaciaCommit("Doplnenie obalu už bolo použité.")
            ' Preparing again catches changes to packaging lines made between confirmation and
            ' apply.
            Dim pl As DoplnenieObaluPalety = PripravDoplnenieObalu(Paleta)
            If Not pl.Karta Is Karta OrElse Not pl.PovodnyZdroj Is PovodnyZdroj OrElse Not pl.Zdroj Is Zdroj OrElse
                pl.NovyPocet <> NovyPocet OrElse pl.PovodnyPocet <> PovodnyPocet Then Throw New ExceptionValidaciaCommit("Obalové položky sa zmenili. Potvrďte doplnenie znovu.")
            If ExistovalZdroj Then
                For Each pole As String In PoliaObalu
                    Hodnoty.Add(pole, Zdroj.GetMemberValue(pole))
                Next
            End If
            ' Aplikovane is set before the quantity changes, so a second Pouzi is refused and Vrat
            ' can still undo even if NastavPocetObalu throws.
            PovodnaRevizia = Paleta.Doklad.PaletyRevizia : Aplikovane = True
            If MeniMnozstvo Then NastavPocetObalu(Paleta.Doklad, Karta, Zdroj, NovyPocet)
            Paleta.ZdrojObalPolozka = Zdroj
        End Sub

        Public Sub Vrat()
            ' Nothing happens if the plan was not applied or the pallet is gone.
            If Not Aplikovane OrElse Paleta.IsDisposed OrElse Paleta.Doklad Is Nothing Then Return
            Dim doklad As tDokladVE = Paleta.Doklad : Paleta.ZdrojObalPolozka = PovodnyZdroj
            If Not Zdroj Is Nothing AndAlso Not Zdroj.IsDisposed Then
                If ExistovalZdroj Then
                    For Each pole As String In PoliaObalu
                        Zdroj.SetMemberValue(pole, Hodnoty(pole))
                    Next
                    Zdroj.Prepocet()
                ElseIf Not Zdroj.IsDeleted Then
                    ' The line Pouzi created is detached from the document before it is deleted.
                    Zdroj.DokladFS = Nothing : Zdroj.Delete()
                End If
            End If
            ' PaletyRevizia returns to the value it had before Pouzi.
            doklad.Prepocet() : doklad.PaletyRevizia = PovodnaRevizia : Aplikovane = False
        End Sub
    End Class

    ''' <summary>
    ''' A plan to lower the pallet's packaging line by one once the pallet is deleted. Pocet is
    ''' captured at construction, and Over runs again at apply so that any change since then is
    ''' rejected.
    ''' </summary>
    Public NotInheritable Class ZnizenieObaluPalety
        Private ReadOnly Paleta As tDlPaleta
        Private ReadOnly Doklad As tDokladVE
        Private ReadOnly Zdroj As tPolFS
        Private ReadOnly Pocet As Decimal

        Public ReadOnly Property Popis As String
            Get
                Dim akcia As String = If(Pocet = 1, $"Odstrániť obalovú položku {Zdroj.Cislo} aj z položiek dokladu?", $"Odobrať obal {Zdroj.Cislo} aj z položiek dokladu?")
                Return akcia & vbCrLf & $"Množstvo: {Pocet:n0} → {Pocet - 1:n0}." & vbCrLf & "Zmení sa skladový výdaj a príslušná cena. Nie: vymazať iba SSCC paletu a jej obsah."
            End Get
        End Property

        Friend Sub New(ByVal pal As tDlPaleta)
            ' Validation runs at once, so PripravZnizenieObaluPriVymaze throws on an invalid
            ' state.
            Paleta = pal : Doklad = pal.Doklad : Zdroj = pal.ZdrojObalPolozka : Pocet = Zdroj.Vydaj_mj : Over()
        End Sub

        Private Sub Over()
            Dim chyba As String = ChybaZmenyObalov(Doklad)
            If Not chyba Is Nothing Then Throw New ExceptionValidaciaCommit(chyba)
            If Zdroj.IsDeleted OrElse Zdroj.DokladFS IsNot Doklad OrElse Not TypeOf Zdroj.SkladKarta Is tKartaObal OrElse Zdroj.Vydaj_mj <> Pocet OrElse
                Pocet < 1 OrElse Pocet > 10000 OrElse Decimal.Truncate(Pocet) <> Pocet Then Throw New ExceptionValidaciaCommit("Obalová položka sa zmenila alebo nemá platný počet paliet. Obnovte doklad.")
            If Not Zdroj.MJPV Is Nothing AndAlso DajKapacitu(Zdroj.MJPV) <= 0 Then Throw New ExceptionValidaciaCommit("Obalová položka nemá platný prepočet MJ.")
            ' The other pallets must fit into Pocet − 1. For example, with Pocet 3, two other
            ' pallets pass and three fail.
            If Doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted AndAlso Not p Is Paleta AndAlso p.ZdrojObalPolozka Is Zdroj).Count > Pocet - 1 Then _
                Throw New ExceptionValidaciaCommit("Množstvo obalu nemožno znížiť pod počet ostatných SSCC paliet.")
        End Sub

        ''' <summary>
        ''' Needs the pallet already deleted. The quantity drops to Pocet − 1, which
        ''' NastavPocetObalu accepts even at 0 because the line exists. At 0 the line is then
        ''' deleted and the document totals are recomputed.
        ''' </summary>
        Friend Sub PouziPoVymaze()
            Over()
            If Not Paleta.IsDeleted Then Throw New ExceptionValidaciaCommit("Obal možno odpočítať až po vymazaní SSCC palety.")
            NastavPocetObalu(Doklad, CType(Zdroj.SkladKarta, tKartaObal), Zdroj, Pocet - 1)
            If Pocet = 1 Then
                Zdroj.Delete()
                If Not Zdroj.IsDeleted Then Throw New ExceptionValidaciaCommit("Obalovú položku sa nepodarilo odstrániť z dokladu.")
                Doklad.Prepocet()
            End If
        End Sub
    End Class
End Class
