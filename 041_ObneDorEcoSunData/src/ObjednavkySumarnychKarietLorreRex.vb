' Shared helpers for a LorreRex mode in which a summary card holds no stock itself and its stock
' is gathered from variant cards. The helpers match framework-order cards by a size and quality
' read from text, and total the variants' stock per summary card. They turn that stock into an
' order quantity and link a receipt line to an order line. Stock flows NacitajZasoby, then
' Disponibilne, then Vypocitaj. Linking runs ChybaVazby inside Napoj, so every rule is checked
' before anything is written.
Imports System.Text.RegularExpressions
Imports DevExpress.Xpo

Public NotInheritable Class ObjednavkySumarnychKarietLorreRex

    'Iba presná rovnosť rozmerov.
    Private Const VzorecRozmeru As String = "(?<![\d.,])(?<prvy>\d+(?:[.,]\d+)?)\s*[xX×]\s*(?<druhy>\d+(?:[.,]\d+)?)(?:\s*[xX×]\s*\d+(?:[.,]\d+)?)*"

    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, since every member is
    ''' Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Two cards match only when both yield the same first two dimensions and the same non-empty
    ''' quality, compared case-insensitively.
    ''' </summary>
    Public Shared Function ZhodujuSaKartyRamcovejObjednavky(rozmer1 As String, akost1 As String, nazov1 As String,
                                                            rozmer2 As String, akost2 As String, nazov2 As String) As Boolean
        Dim rozmery1 As Decimal() = RozmeryKarty(rozmer1, nazov1)
        Dim rozmery2 As Decimal() = RozmeryKarty(rozmer2, nazov2)
        ' A missing or conflicting size on either side gives Nothing, so such cards never match.
        If rozmery1 Is Nothing OrElse rozmery2 Is Nothing OrElse rozmery1(0) <> rozmery2(0) OrElse rozmery1(1) <> rozmery2(1) Then Return False

        'Akosť hľadáme prednostne mimo rozmeru.
        Dim akost1Spravna As String = AkostKarty(akost1, nazov1, akost2)
        ' Each side receives the other's quality. If card 1 states "DC01" and card 2 only has
        ' "Plech DC01 1x1000" in its name, card 2 still resolves to "DC01".
        Dim akost2Spravna As String = AkostKarty(akost2, nazov2, akost1)
        ' Two empty strings would be equal, so the length check is what rejects cards with no
        ' recognizable quality.
        Return akost1Spravna.Length > 0 AndAlso
               String.Equals(akost1Spravna, akost2Spravna, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' A filled rozmer must be a single size as a whole, so "2x1000" passes but "2x1000 mm" gives
    ''' Nothing. The name is then not read at all; otherwise every size in the name is collected.
    ''' </summary>
    Private Shared Function RozmeryKarty(rozmer As String, nazov As String) As Decimal()
        Dim kombinaciaRamcoveObjednavky As Boolean = Not String.IsNullOrWhiteSpace(rozmer)
        Dim zdroj As String = If(kombinaciaRamcoveObjednavky, rozmer.Trim(), If(nazov, ""))
        Dim zhody As MatchCollection = Regex.Matches(zdroj,
            If(kombinaciaRamcoveObjednavky, "^" & VzorecRozmeru & "$", VzorecRozmeru),
            RegexOptions.CultureInvariant)
        Dim rozmery As Decimal() = Nothing
        ' "A 2x1000 B 2x1000x3000" gives {2, 1000}, "2x1000 3x1000" returns Nothing at the second
        ' match, and no match at all leaves Nothing.
        For Each match As Match In zhody
            Dim prvy As Decimal
            Dim druhy As Decimal
            ' Commas become points, so "1,5" parses as 1.5 under the invariant culture. A zero
            ' such as "0x1000" makes the whole card unusable instead of skipping that match.
            If Not Decimal.TryParse(match.Groups("prvy").Value.Replace(",", "."), Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, prvy) OrElse
               Not Decimal.TryParse(match.Groups("druhy").Value.Replace(",", "."), Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.InvariantCulture, druhy) OrElse
               prvy <= 0D OrElse druhy <= 0D Then Return Nothing
            If rozmery IsNot Nothing AndAlso (rozmery(0) <> prvy OrElse rozmery(1) <> druhy) Then Return Nothing
            rozmery = New Decimal() {prvy, druhy}
        Next
        Return rozmery
    End Function

    ''' <summary>
    ''' An explicit quality is returned trimmed without looking at the name.
    ''' </summary>
    Private Shared Function AkostKarty(akost As String, nazov As String, znamaAkost As String) As String
        If Not String.IsNullOrWhiteSpace(akost) Then Return akost.Trim()

        ' Sizes are replaced by a space first, so their digits cannot join a quality and
        ' neighbouring tokens stay separated.
        Dim nazovBezRozmeru As String = Regex.Replace(If(nazov, ""), VzorecRozmeru, " ")
        ' Collects standalone tokens of S plus three digits with optional suffixes and parts
        ' joined by +, ., / or -, in any letter case, e.g. "S235JR" or "S355J2+N".
        Dim hodnoty As List(Of String) = Regex.Matches(nazovBezRozmeru,
            "(?<![\p{L}\d])S\d{3}[A-Z0-9]*(?:[+./-][A-Z0-9]+)*(?![\p{L}\d])",
            RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant).Cast(Of Match)().Select(Function(m) m.Value).ToList()
        ' The other card's quality also counts when it stands alone in the name, not glued to
        ' letters, digits or +./-. So "DC01" counts in "Plech DC01" but not in "DC01/X".
        If Not String.IsNullOrWhiteSpace(znamaAkost) AndAlso
           Regex.IsMatch(nazovBezRozmeru,
               "(?<![\p{L}\d+./-])" & Regex.Escape(znamaAkost.Trim()) & "(?![\p{L}\d+./-])",
               RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant) Then hodnoty.Add(znamaAkost.Trim())

        ' Exactly one distinct value is required: "S235 S355" gives "", while "S235JR s235jr"
        ' collapses to "S235JR".
        Dim vyskytov() As String = hodnoty.Distinct(StringComparer.OrdinalIgnoreCase).ToArray()
        Return If(vyskytov.Length = 1, vyskytov(0), "")
    End Function

    ''' <summary>
    ''' False for a null card or catalog, and for any card outside LorreRex mode or not of the
    ''' summary variant type.
    ''' </summary>
    Public Shared Function JeSumarna(karta As tKarta) As Boolean
        Return karta IsNot Nothing AndAlso
               karta.AplikaciaDataEcoSun.SpolocneAppData.LorreRex AndAlso
               karta.Katalog IsNot Nothing AndAlso
               karta.Katalog.VariantTyp = tKatalog.eVariantTyp.Sumarny
    End Function

    Public Shared Function JeObjednavka(doklad As tDokladOPF) As Boolean
        ' TypeOf is False for Nothing, so a null document stops here before its members are read.
        Return TypeOf doklad Is tDokladOVPFD AndAlso
               doklad.AplikaciaDataEcoSun.SpolocneAppData.LorreRex AndAlso
               doklad.OBJ AndAlso
               doklad.Tpoh = eTpoh.OV_PFD
    End Function

    Public Shared Function JePrijem(doklad As tDokladFS) As Boolean
        ' Same pattern for receipts: a tDokladPE with the DL flag in LorreRex mode.
        Return TypeOf doklad Is tDokladPE AndAlso
               doklad.AplikaciaDataEcoSun.SpolocneAppData.LorreRex AndAlso
               doklad.DL
    End Function

    ''' <summary>
    ''' rodic must be a saved summary card with a non-empty Oid. zvitok must be a variant linked to
    ''' it both card-to-card and catalog-to-catalog, on the same warehouse, with the same catalog
    ''' base unit; any missing reference gives False.
    ''' </summary>
    Public Shared Function JeVariantRodica(zvitok As tKarta, rodic As tKarta) As Boolean
        Return JeSumarna(rodic) AndAlso
               rodic.Oid <> Guid.Empty AndAlso
               zvitok IsNot Nothing AndAlso zvitok.Katalog IsNot Nothing AndAlso
               zvitok.Katalog.VariantTyp = tKatalog.eVariantTyp.Variant AndAlso
               zvitok.VariantRodic IsNot Nothing AndAlso
               zvitok.VariantRodic.Oid = rodic.Oid AndAlso
               zvitok.Sklad IsNot Nothing AndAlso rodic.Sklad IsNot Nothing AndAlso
               zvitok.Sklad.Oid = rodic.Sklad.Oid AndAlso
               zvitok.Katalog.VariantRodic IsNot Nothing AndAlso
               zvitok.Katalog.VariantRodic.Oid = rodic.Katalog.Oid AndAlso
               zvitok.Katalog.MJ IsNot Nothing AndAlso rodic.Katalog.MJ IsNot Nothing AndAlso
               zvitok.Katalog.MJ.Oid = rodic.Katalog.MJ.Oid
    End Function

    Public Shared Function NacitajZasoby(uow As UnitOfWorkEcoSun, rodicia As IEnumerable(Of tKarta)) As Dictionary(Of Guid, Zasoba)
        ' Non-summary cards are dropped, and duplicates by Oid keep their first instance, so
        ' vysledok.Add never sees a key twice.
        Dim sumarne As List(Of tKarta) = rodicia.Where(Function(k) JeSumarna(k)) _
                                                  .GroupBy(Function(k) k.Oid) _
                                                  .Select(Function(g) g.First()).ToList()
        Dim vysledok As New Dictionary(Of Guid, Zasoba)
        For Each rodic In sumarne
            ' The summary card adds its own reserved and contracted amounts, but Stav starts at
            ' zero and comes only from variants.
            Dim zasoba As New Zasoba With {
                .Rezervovane = rodic.Rezervovane,
                .Kontrahovane = rodic.Kontrahovane
            }
            ' Each failed check overwrites Chyba, so when several apply only the last message set
            ' remains.
            If rodic.Stav <> 0D Then zasoba.Chyba = "Sumárna karta má vlastný skladový stav."
            If rodic.Katalog.MJ Is Nothing Then zasoba.Chyba = "Sumárna karta nemá základnú MJ."
            ' Same rule that Vypocitaj enforces by exception: minimum 50 with recommended 30 is
            ' rejected, while recommended 0 is allowed.
            If rodic.SpodnyLimit < 0D OrElse rodic.DoporucZasoba < 0D OrElse
               (rodic.DoporucZasoba > 0D AndAlso rodic.DoporucZasoba < rodic.SpodnyLimit) Then
                zasoba.Chyba = "Neplatné minimum alebo doporučená zásoba."
            End If
            If rodic.MjPreObjednavky IsNot Nothing AndAlso rodic.MjPreObjednavky.Konstanta <= 0D Then
                zasoba.Chyba = "Neplatný prepočet objednávkovej MJ."
            End If
            vysledok.Add(rodic.Oid, zasoba)
        Next

        'IN() nesmie narásť nad 2100 parametrov.
        For [from] As Integer = 0 To sumarne.Count - 1 Step 500
            ' Batches of 500 cards put at most 500 catalog and 500 warehouse Guids into the query,
            ' 1000 parameters together.
            Dim davka As List(Of tKarta) = sumarne.Skip([from]).Take(500).ToList()
            Dim katalogy As List(Of Guid) = davka.Select(Function(k) k.Katalog.Oid).Distinct().ToList()
            Dim sklady As List(Of Guid) = davka.Select(Function(k) k.Sklad.Oid).Distinct().ToList()
            ' The filter crosses every batch catalog with every batch warehouse, so it can return
            ' variants of catalog A on a warehouse used only by catalog B; the loop below narrows
            ' them per parent.
            Dim varianty As List(Of tKarta) = New XPQuery(Of tKarta)(uow) _
                .Where(Function(k) (katalogy.Contains(k.Katalog.VariantRodic.Oid) OrElse
                       katalogy.Contains(k.VariantRodic.Katalog.Oid)) AndAlso
                       sklady.Contains(k.Sklad.Oid)) _
                .Select(Function(k) k).ToList()

            For Each rodic In davka
                Dim zasoba As Zasoba = vysledok(rodic.Oid)
                ' A variant belongs to this parent when it is on the same warehouse and linked
                ' either through its catalog parent or its card parent. The Nothing checks keep a
                ' missing link from being dereferenced.
                For Each var In varianty.Where(Function(k) k.Sklad.Oid = rodic.Sklad.Oid AndAlso
                                                            (k.Katalog.VariantRodic IsNot Nothing AndAlso k.Katalog.VariantRodic.Oid = rodic.Katalog.Oid OrElse
                                                             k.VariantRodic IsNot Nothing AndAlso k.VariantRodic.Oid = rodic.Oid))
                    ' A variant linked by only one path, or with another base unit, marks the
                    ' parent with an error, and its amounts stay out of the totals.
                    If Not JeVariantRodica(var, rodic) Then
                        zasoba.Chyba = "Nesprávna väzba alebo základná MJ variantu " & var.Katalog.Cislo & "."
                    Else
                        zasoba.Stav += var.Stav
                        zasoba.Rezervovane += var.Rezervovane
                        zasoba.Kontrahovane += var.Kontrahovane
                    End If
                Next
            Next
        Next
        Return vysledok
    End Function

    ''' <summary>
    ''' stav 100, rezervovane 30, kontrahovane 20 give 90; with bezRezervacii the result is 120, and
    ''' with both flags it is 100.
    ''' </summary>
    Public Shared Function Disponibilne(stav As Decimal, rezervovane As Decimal, kontrahovane As Decimal,
                                        bezRezervacii As Boolean, bezKontrahovaneho As Boolean) As Decimal
        Return stav - If(bezRezervacii, 0D, rezervovane) + If(bezKontrahovaneho, 0D, kontrahovane)
    End Function

    ''' <summary>
    ''' Returns the quantity to order. With minimum 50, recommended 200 and available 40 it returns
    ''' 160. Available 50 gives 0 unless ajNaMinime is set, then 150; with recommended 0 the target
    ''' is the minimum, so available 40 gives 10.
    ''' </summary>
    Public Shared Function Vypocitaj(minimum As Decimal, doporucene As Decimal, dostupne As Decimal, ajNaMinime As Boolean) As Decimal
        If minimum < 0D OrElse doporucene < 0D OrElse (doporucene > 0D AndAlso doporucene < minimum) Then Throw New ArgumentException("Neplatné minimum alebo doporučená zásoba.")
        ' With no minimum and no recommended stock nothing is ordered, even when availability is
        ' negative.
        If minimum = 0D AndAlso doporucene = 0D Then Return 0D
        If dostupne > minimum OrElse (dostupne = minimum AndAlso Not ajNaMinime) Then Return 0D
        Return Math.Max(0D, If(doporucene > 0D, doporucene, minimum) - dostupne)
    End Function

    ''' <summary>
    ''' Checks only document kinds and the card relation: the receipt line's card must be a variant
    ''' of the order line's summary card.
    ''' </summary>
    Public Shared Function MozeNapojit(prijem As tPolFS, objednavka As tPolOPF) As Boolean
        Return prijem IsNot Nothing AndAlso objednavka IsNot Nothing AndAlso
               JePrijem(prijem.DokladFS) AndAlso JeObjednavka(objednavka.DokladOPF) AndAlso
               JeVariantRodica(prijem.SkladKarta, objednavka.SkladKarta)
    End Function

    ''' <summary>
    ''' Returns the message of the first failing rule, or Nothing when linking is allowed; Napoj
    ''' relies on this order.
    ''' </summary>
    Public Shared Function ChybaVazby(prijem As tPolFS, objednavka As tPolOPF) As String
        If Not MozeNapojit(prijem, objednavka) Then Return "Zvitok nepatrí k objednanému materiálu na rovnakom sklade a v rovnakej MJ."
        ' Compared by reference, so both lines must belong to the same session object.
        If prijem.Session IsNot objednavka.Session Then Return "Príjem a objednávka musia byť v rovnakej pracovnej relácii."
        Dim dodavatelPrijmu As tDokladFS = prijem.DokladFS
        Dim dodavatelObjednavky As tDokladOPF = objednavka.DokladOPF
        If dodavatelPrijmu.Organizacia Is Nothing OrElse dodavatelObjednavky.Organizacia Is Nothing OrElse
           dodavatelPrijmu.Organizacia.Oid <> dodavatelObjednavky.Organizacia.Oid Then Return "Dodávateľ príjmu a objednávky sa nezhoduje."
        If dodavatelObjednavky.NeplatnyDoklad OrElse dodavatelObjednavky.StavOBJ = tDokladOPF.eStavObjednavky.Storno Then Return "Objednávka je neplatná alebo stornovaná."
        ' An order with no type, or with a type flagged NerobitRezervaciuKontrahovane, is refused.
        If dodavatelObjednavky.Typ Is Nothing OrElse dodavatelObjednavky.Typ.NerobitRezervaciuKontrahovane Then Return "Príjem napojte na realizačnú objednávku/odvolávku, nie na rámcovú objednávku."
        ' Currency is compared by reference; VAT mode and the foreign-currency flag are compared
        ' by value.
        If dodavatelPrijmu.Mena IsNot dodavatelObjednavky.Mena OrElse dodavatelPrijmu.DphVypocet <> dodavatelObjednavky.DphVypocet OrElse
           dodavatelPrijmu.ZadavatVCudzejMenePF <> dodavatelObjednavky.ZadavatVCudzejMene Then Return "Mena alebo režim DPH príjmu a objednávky sa nezhoduje."
        ' A line already linked to this same order line passes, so repeating Napoj for one pair is
        ' accepted.
        If prijem.PolozkaOPF <> Guid.Empty AndAlso prijem.PolozkaOPF <> objednavka.Oid Then Return "Príjmová položka už má inú objednávku."
        Return Nothing
    End Function

    ''' <summary>
    ''' Validation throws InvalidOperationException with the ChybaVazby message before any field is
    ''' changed.
    ''' </summary>
    Public Shared Sub Napoj(prijem As tPolFS, objednavka As tPolOPF)
        Dim chyba As String = ChybaVazby(prijem, objednavka)
        If Not String.IsNullOrEmpty(chyba) Then Throw New InvalidOperationException(chyba)

        ' The order document is attached to the receipt document only once; later lines of the
        ' same order reuse that link.
        If Not prijem.DokladFS.ObjUzVybrana(objednavka.DokladOPF) Then
            prijem.DokladFS.PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu(objednavka.DokladOPF)
        End If
        prijem.PolozkaOPF = objednavka.Oid
        prijem.DokladOPF = objednavka.DokladOPF
        ' A price already on the receipt line is kept; only a zero price is copied from the order
        ' line.
        If prijem.CenaBezDph = 0D Then prijem.CenaBezDph = objednavka.CenaBezDph
        prijem.DokladFS.VybavovalObj = True
        prijem.DokladFS.PriznakOBJ = True
        prijem.DokladFS.SetModified()
        objednavka.DokladOPF.SetModified()
        ' Totals are recomputed last, after the possible price copy, so they include it.
        prijem.DokladFS.Sumcen(True)
    End Sub

    ''' <summary>
    ''' One result per summary card. Stav sums the variants' stock; Rezervovane and Kontrahovane
    ''' hold the card's own amounts plus its variants'. Chyba holds the last problem found, or
    ''' Nothing.
    ''' </summary>
    Public Class Zasoba
        Public Property Stav As Decimal
        Public Property Rezervovane As Decimal
        Public Property Kontrahovane As Decimal
        Public Property Chyba As String
    End Class
End Class
