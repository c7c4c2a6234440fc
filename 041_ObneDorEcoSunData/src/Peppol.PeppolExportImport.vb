' Turns the lines of a received Peppol BIS 3 invoice, and its document-level allowances and
' charges, into EcoSun document rows. A duplicate check runs first. Each invoice line then passes
' through PridajPrijatuPolozku, and each correction through PridajPrijatuKorekciu. Both resolve a
' unit, a VAT rate and a stock card, set the signed quantity and the price, and register the row
' in the shared VAT context. Card resolution goes from NajdiPrijatyKatalog to NajdiKartuKatalogu,
' with a fallback to VytvorPrijatyKatalog. All of them use the unit of work and options carried by
' the settings object, and query with InTransaction so objects created earlier in the same import
' are found. With ImportDoVystavenych set, buyer and seller item numbers are swapped and
' quantities go to issue fields instead of receipt fields.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Nastavenia
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Stops the import when the settings record is already linked to a document, or when a
    ''' document with the same supplier number and supplier already exists. For advance invoices the
    ''' search first covers tDokladOVPFD rows with PF set, then tDokladPDFD. Other invoices are
    ''' checked against tDokladPE.
    ''' </summary>
    Private Sub OverDuplicituPrijatehoDokladu(cislo As String, dodavatel As tOrganizacia, jePreddavkova As Boolean, nastavenie As Peppol.PeppolPrijatyDokladNastavenie)
        ' When EfakturaPrijata is Nothing the null-conditional yields Nothing, so the check
        ' passes.
        If nastavenie.EfakturaPrijata?.Doklad IsNot Nothing Then logAThrowEx("Záznam prijatej eFaktúry už je prepojený s dokladom.")

        Dim existujuciDoklad As Object
        If jePreddavkova Then
            Dim kriteriumPreddavok = CriteriaOperator.Parse($"{NameOf(tDokladOVPFD.CisloKV)} = ? And {NameOf(tDokladOVPFD.Organizacia)}.{NameOf(tOrganizacia.Oid)} = ? And {NameOf(tDokladOVPFD.PF)} = ?", cislo, dodavatel.Oid, True)
            existujuciDoklad = nastavenie.Uow.FindObject(Of tDokladOVPFD)(kriteriumPreddavok)
            If existujuciDoklad Is Nothing Then
                Dim kriteriumPreddavkovyDoklad = CriteriaOperator.Parse($"{NameOf(tDokladPDFD.CisloKV)} = ? And {NameOf(tDokladPDFD.Organizacia)}.{NameOf(tOrganizacia.Oid)} = ?", cislo, dodavatel.Oid)
                existujuciDoklad = nastavenie.Uow.FindObject(Of tDokladPDFD)(kriteriumPreddavkovyDoklad)
            End If
        Else
            Dim kriterium = CriteriaOperator.Parse($"{NameOf(tDokladPE.CisloKV)} = ? And {NameOf(tDokladPE.Organizacia)}.{NameOf(tOrganizacia.Oid)} = ?", cislo, dodavatel.Oid)
            existujuciDoklad = nastavenie.Uow.FindObject(Of tDokladPE)(kriterium)
        End If
        ' existujuciDoklad is typed Object because it can hold any of the three document types
        ' searched above.
        If existujuciDoklad IsNot Nothing Then logAThrowEx($"Prijatý doklad '{cislo}' od organizácie '{dodavatel.Nazov}' už v EcoSun existuje.")
    End Sub

    ''' <summary>
    ''' Builds one document row from one invoice line. It validates the line, derives the signed
    ''' quantity and a positive unit price, resolves the card, unit and VAT rate, then records the
    ''' row and its VAT category in dphKontext for later VAT handling.
    ''' </summary>
    Private Sub PridajPrijatuPolozku(
            doklad As tDoklad,
            zdroj As Peppol.PeppolBis3Document.PeppolInvoiceLine,
            smerDokladu As Decimal,
            poradie As Integer,
            datumDph As Date,
            nastavenie As Peppol.PeppolPrijatyDokladNastavenie,
            jeCudziaMena As Boolean,
            kurz As Decimal,
            dphKontext As PeppolCodeLists.PeppolPrijatyDphKontext)
        ' Quantity, line net amount and the item's tax category are required; the rest of the
        ' method dereferences them without further checks.
        If zdroj Is Nothing OrElse zdroj.InvoicedQuantity Is Nothing OrElse zdroj.P186_BT131_LineExtensionAmount Is Nothing OrElse zdroj.P210_BG31_Item?.P210_BG30_ClassifiedTaxCategory Is Nothing Then
            logAThrowEx($"Riadok {poradie} nemá povinné množstvo, sumu alebo DPH údaje.")
        End If
        Dim mnozstvo = DajPrijateDesatinneCislo(zdroj.InvoicedQuantity.P184_BT129_InvoicedQuantity, $"BT-129 v riadku {poradie}", False)
        Dim sumaBezDph = DajPrijatuSumu(zdroj.P186_BT131_LineExtensionAmount, $"BT-131 v riadku {poradie}", False)
        ' Only issued-document imports accept a line with zero quantity and zero amount, and turn
        ' it into a text-only row. In received mode such a line fails at the next check.
        If mnozstvo = 0 AndAlso sumaBezDph = 0 AndAlso nastavenie.ImportDoVystavenych Then
            Dim polozkaText = NovaPrijataPolozka(doklad, poradie)
            polozkaText.IbaText = True
            polozkaText.Nazov = SkratPrijatyText(zdroj.P210_BG31_Item.P214_BT153_Name, 250)
            ' Name, line note and description are joined with line breaks, and blank parts are
            ' skipped.
            polozkaText.PoznamkaText = String.Join(vbCrLf, {zdroj.P210_BG31_Item.P214_BT153_Name, zdroj.P181_BT127_Note, zdroj.P210_BG31_Item.P215_BT154_Description}.Where(Function(x) Not String.IsNullOrWhiteSpace(x)))
            Exit Sub
        End If
        ' This guard also protects the division that computes the unit price below.
        If mnozstvo = 0 Then logAThrowEx($"Riadok {poradie} má nulové množstvo (BT-129).") : Exit Sub

        ' The sign of the row comes from the signed net amount. Example: smerDokladu 1, amount
        ' -50, quantity 5 give -50 and a quantity of -5. If the signed amount is zero, the
        ' quantity is simply multiplied by the direction.
        Dim smerovaSumaBezDph = smerDokladu * sumaBezDph
        Dim smerovaMnozstvo = If(smerovaSumaBezDph = 0, smerDokladu * mnozstvo, New Decimal(Math.Sign(smerovaSumaBezDph)) * Math.Abs(mnozstvo))
        ' The unit price is kept positive and the sign lives in the quantity; for the example
        ' above it is |-50 / 5| = 10.
        Dim cenaBezDph = Math.Abs(sumaBezDph / mnozstvo)
        Dim kategoria = zdroj.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory
        ' The category code is normalised so comparisons such as "AE" are case-insensitive; it
        ' stays Nothing when BT-151 is missing.
        Dim kategoriaDph = kategoria.P211_BT151_ID?.Trim().ToUpperInvariant()
        Dim percentoDph = DajPrijateDesatinneCislo(kategoria.P212_BT152_Percent, $"BT-152 v riadku {poradie}", True)
        Dim polozka = NovaPrijataPolozka(doklad, poradie)
        Dim nazovPolozky = SkratPrijatyText((If(zdroj.P210_BG31_Item.P214_BT153_Name, "Položka prijatej eFaktúry")).Trim(), 250)
        Dim cisloDodavatela = zdroj.P210_BG31_Item.SellersItemIdentification?.P216_BT155_ID?.Trim()
        Dim cisloOdberatela = zdroj.P210_BG31_Item.BuyersItemIdentification?.P217_BT156_ID?.Trim()
        Dim identifikator = zdroj.P210_BG31_Item.StandardItemIdentification?.ID?.P218_BT157_ID?.Trim()
        Dim schemaIdentifikatora = zdroj.P210_BG31_Item.StandardItemIdentification?.ID?.P219_BT157_schemeID?.Trim()
        ' In issued mode the seller is the own company, so the two numbers are swapped. After the
        ' swap cisloOdberatela always holds the own catalog number that is looked up by
        ' tKatalog.Cislo.
        If nastavenie.ImportDoVystavenych Then
            Dim docasneCislo = cisloOdberatela
            cisloOdberatela = cisloDodavatela
            cisloDodavatela = docasneCislo
        End If
        Dim mj = DajPrijatuMernuJednotku(zdroj.InvoicedQuantity.P185_BT130_unitCode, nastavenie)
        Dim dphSadzba = DajPrijatuDphSadzbu(kategoriaDph, percentoDph, datumDph, nastavenie)
        ' The number for a possible new catalog is computed here even when an existing card is
        ' found.
        polozka.SkladKarta = DajPrijatuKartu(doklad, cisloOdberatela, cisloDodavatela, identifikator, schemaIdentifikatora, DajCisloPreNovyPrijatyKatalog(cisloOdberatela, cisloDodavatela, identifikator, schemaIdentifikatora), nazovPolozky, mj, dphSadzba, poradie, nastavenie)
        NastavMnozstvoImportu(polozka, smerovaMnozstvo, nastavenie.ImportDoVystavenych)
        polozka.MJ = mj
        polozka.DphSadzba = dphSadzba
        ' AE is the reverse-charge category of the UNCL5305 VAT category code list.
        polozka.TuzSamozdanennie = kategoriaDph = "AE"
        polozka.DphPlnenie = DajPrijateDphPlnenie(doklad, polozka, kategoriaDph, percentoDph, nastavenie, dphKontext)
        If nastavenie.NazovPolozkyPodlaXml Then polozka.Nazov = nazovPolozky
        ' Received rows prefer the supplier's item number and issued rows the buyer's, each
        ' falling back to the other, cut to 100 characters.
        polozka.Cislo = SkratPrijatyText(If(Not nastavenie.ImportDoVystavenych, If(cisloDodavatela, cisloOdberatela), If(cisloOdberatela, cisloDodavatela)), 100)
        ' A trace line with BT-126 and the VAT category is always added after the trimmed note and
        ' description.
        polozka.PoznamkaText = String.Join(vbCrLf, {If(String.IsNullOrWhiteSpace(zdroj.P181_BT127_Note), Nothing, zdroj.P181_BT127_Note.Trim()), If(String.IsNullOrWhiteSpace(zdroj.P210_BG31_Item.P215_BT154_Description), Nothing, zdroj.P210_BG31_Item.P215_BT154_Description.Trim()), $"Peppol riadok BT-126: {zdroj.P180_BT126_ID}; DPH kategória: {kategoriaDph}"}.Where(Function(x) Not String.IsNullOrWhiteSpace(x)))
        ' The price is set last, once the VAT rate and card are known; netto here is the per-unit
        ' price.
        NastavPrijatuCenu(polozka, cenaBezDph, percentoDph, jeCudziaMena, kurz)
        dphKontext.Polozky.Add(polozka, kategoriaDph)
    End Sub

    ''' <summary>
    ''' Books a document-level allowance or charge as one row. The direction smer becomes the
    ''' quantity and the net amount becomes the unit price, so the sign of the correction is carried
    ''' by the quantity.
    ''' </summary>
    Private Sub PridajPrijatuKorekciu(
            doklad As tDoklad,
            sumaZdroj As Peppol.PeppolAmountValue,
            kategoria As String,
            percentoText As String,
            smer As Decimal,
            poradie As Integer,
            nazov As String,
            dovod As String,
            dovodKod As String,
            datumDph As Date,
            nastavenie As Peppol.PeppolPrijatyDokladNastavenie,
            jeCudziaMena As Boolean,
            kurz As Decimal,
            dphKontext As PeppolCodeLists.PeppolPrijatyDphKontext)
        Dim sumaBezDph = DajPrijatuSumu(sumaZdroj, $"suma {nazov.ToLowerInvariant()} na úrovni dokladu", False)
        Dim percento = DajPrijateDesatinneCislo(percentoText, $"sadzba DPH pre {nazov.ToLowerInvariant()}", True)
        Dim polozka = NovaPrijataPolozka(doklad, poradie)
        Dim nazovPolozky = SkratPrijatyText(String.Join(" - ", {nazov, dovod}.Where(Function(x) Not String.IsNullOrWhiteSpace(x))), 250)
        ' C62 is the UN/ECE Recommendation 20 code for "one", used because corrections carry no
        ' unit.
        Dim mj = DajPrijatuMernuJednotku("C62", nastavenie)
        Dim dphSadzba = DajPrijatuDphSadzbu(kategoria?.Trim().ToUpperInvariant(), percento, datumDph, nastavenie)
        ' Builds a catalog number such as "EFA-ZRAZKA-95" from the reason code. With an empty code
        ' the trailing dash is trimmed, giving "EFA-ZRAZKA"; any name other than "Zrážka" yields
        ' PRIRAZKA.
        Dim docasneCislo = SkratPrijatyText($"EFA-{If(String.Equals(nazov, "Zrážka", StringComparison.OrdinalIgnoreCase), "ZRAZKA", "PRIRAZKA")}-{dovodKod}".TrimEnd("-"c), 100)
        ' No partner identifiers are passed, so no catalog is matched. The card comes from the
        ' default catalog, or from the catalog with docasneCislo, which VytvorPrijatyKatalog
        ' reuses when that number already exists.
        polozka.SkladKarta = DajPrijatuKartu(doklad, Nothing, Nothing, Nothing, Nothing, docasneCislo, nazovPolozky, mj, dphSadzba, poradie, nastavenie)
        NastavMnozstvoImportu(polozka, smer, nastavenie.ImportDoVystavenych)
        polozka.MJ = mj
        polozka.DphSadzba = dphSadzba
        polozka.TuzSamozdanennie = String.Equals(kategoria?.Trim(), "AE", StringComparison.OrdinalIgnoreCase)
        polozka.DphPlnenie = DajPrijateDphPlnenie(doklad, polozka, kategoria, percento, nastavenie, dphKontext)
        If nastavenie.NazovPolozkyPodlaXml Then polozka.Nazov = nazovPolozky
        polozka.Cislo = SkratPrijatyText(dovodKod?.Trim(), 100)
        polozka.PoznamkaText = $"Peppol korekcia na úrovni dokladu; DPH kategória: {kategoria}"
        NastavPrijatuCenu(polozka, sumaBezDph, percento, jeCudziaMena, kurz)
        dphKontext.Polozky.Add(polozka, kategoria?.Trim().ToUpperInvariant())
    End Sub

    ''' <summary>
    ''' Resolves the stock card for a row in this order. First a catalog matched by partner
    ''' identifiers and its card. Next the default catalog's card, created on the target warehouse
    ''' when allowed. Last a new card, on a new non-stock catalog if needed. Each non-trivial
    ''' outcome adds an entry to InformacieImportu.
    ''' </summary>
    Private Function DajPrijatuKartu(
            doklad As tDoklad,
            cisloOdberatela As String,
            cisloDodavatela As String,
            standardnyIdentifikator As String,
            schemaStandardnehoIdentifikatora As String,
            cisloPreNovyKatalog As String,
            nazov As String,
            mj As tMJ,
            dphSadzba As tDphSadzba,
            poradie As Integer,
            nastavenie As Peppol.PeppolPrijatyDokladNastavenie) As tKarta
        Dim uow = nastavenie.Uow
        Dim cielovySklad As tSklad = Nothing
        If nastavenie.CielovySklad IsNot Nothing Then
            ' The warehouse is loaded into the import's unit of work by key, and a Nothing result
            ' stops the import.
            cielovySklad = uow.GetObjectByKey(Of tSklad)(nastavenie.CielovySklad.Oid)
            If cielovySklad Is Nothing Then logAThrowEx("Zvolený cieľový sklad nie je dostupný. Vyberte ho znova.")
        End If

        Dim katalog = NajdiPrijatyKatalog(uow, doklad.Organizacia, cisloOdberatela, cisloDodavatela, standardnyIdentifikator, schemaStandardnehoIdentifikatora, poradie, nastavenie.KartyHladatPodlaCislaKartyPartnera)
        Dim kartaZKatalogu = If(katalog Is Nothing, Nothing, NajdiKartuKatalogu(uow, katalog, cielovySklad, poradie))
        ' A matched catalog without a card falls through. With a default catalog set, the default
        ' card wins; otherwise a card is created for the matched catalog further down.
        If kartaZKatalogu IsNot Nothing Then Return kartaZKatalogu

        If nastavenie.PredvolenyKatalog IsNot Nothing Then
            Dim predvolenyKatalog = uow.GetObjectByKey(Of tKatalog)(nastavenie.PredvolenyKatalog.Oid)
            If predvolenyKatalog Is Nothing Then logAThrowEx("Zvolený predvolený katalóg nie je dostupný. Vyberte ho znova.")
            kartaZKatalogu = NajdiKartuKatalogu(uow, predvolenyKatalog, cielovySklad, poradie)
            ' Creating a card on the default catalog needs both the ZakladatKarty option and a
            ' target warehouse.
            If kartaZKatalogu Is Nothing AndAlso nastavenie.ZakladatKarty AndAlso cielovySklad IsNot Nothing Then kartaZKatalogu = tKarta.ZalozKartuNaSklad(uow, cielovySklad, predvolenyKatalog)
            ' Without a warehouse, a missing card means either none exists or NajdiKartuKatalogu
            ' could not choose one.
            If kartaZKatalogu Is Nothing AndAlso cielovySklad Is Nothing Then logAThrowEx($"Riadok {poradie}: predvolený katalóg '{predvolenyKatalog.CisloNazov}' nemá kartu alebo ju nemožno jednoznačne určiť bez cieľového skladu.")
            If kartaZKatalogu Is Nothing Then logAThrowEx($"Riadok {poradie}: predvolený katalóg '{predvolenyKatalog.CisloNazov}' nemá kartu na cieľovom sklade '{cielovySklad.CisloNazov}'. Povoľte zakladanie kariet alebo vyberte iný katalóg.")
            Dim infoText = $"Riadok {poradie}: karta podľa údajov z eFaktúry sa nenašla. Bola použitá predvolená karta '{kartaZKatalogu.KatalogCisloNazov}'."
            nastavenie.InformacieImportu.Add(infoText)
            Log(infoText)
            Return kartaZKatalogu
        End If

        ' Without a default catalog, a card can only be created, so creation must be enabled and a
        ' warehouse chosen.
        If Not nastavenie.ZakladatKarty Then logAThrowEx($"Riadok {poradie}: {DajPopisIdentifikatorovPrijatejPolozky(cisloOdberatela, cisloDodavatela, standardnyIdentifikator)} sa nenašla skladová karta. Vyberte predvolenú kartu alebo povoľte zakladanie kariet.")
        If cielovySklad Is Nothing Then logAThrowEx($"Riadok {poradie}: kartu treba založiť, ale nie je zvolený cieľový sklad.")
        Dim vytvoreny = False
        ' A catalog matched earlier is reused; only when nothing matched is a new catalog created,
        ' and vytvoreny reports whether it was.
        If katalog Is Nothing Then
            katalog = VytvorPrijatyKatalog(uow, doklad.Organizacia, cisloOdberatela, cisloDodavatela, standardnyIdentifikator, schemaStandardnehoIdentifikatora, cisloPreNovyKatalog, nazov, mj, dphSadzba, poradie, vytvoreny, nastavenie.ImportDoVystavenych)
        End If
        kartaZKatalogu = tKarta.ZalozKartuNaSklad(uow, cielovySklad, katalog)
        If kartaZKatalogu Is Nothing Then logAThrowEx($"Riadok {poradie}: pre katalóg '{katalog.CisloNazov}' sa nepodarilo založiť kartu na sklade '{cielovySklad.CisloNazov}'.")
        Dim info = If(vytvoreny,
            $"Riadok {poradie}: bol založený neskladový katalóg a karta '{kartaZKatalogu.KatalogCisloNazov}' na sklade '{cielovySklad.CisloNazov}'.",
            $"Riadok {poradie}: pre katalóg '{katalog.CisloNazov}' bola založená karta na sklade '{cielovySklad.CisloNazov}'.")
        nastavenie.InformacieImportu.Add(info)
        Log(info)
        Return kartaZKatalogu
    End Function

    ''' <summary>
    ''' With a warehouse, finds the single card of the catalog on that warehouse. Without one, it
    ''' lists every card of the catalog, including uncommitted ones. It returns Nothing for none,
    ''' the card for one, and throws for more than one because the choice would be ambiguous.
    ''' </summary>
    Private Function NajdiKartuKatalogu(uow As UnitOfWorkEcoSun, katalog As tKatalog, cielovySklad As tSklad, poradie As Integer) As tKarta
        If cielovySklad IsNot Nothing Then Return uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)} = ? And {NameOf(tKarta.Sklad)} = ?", katalog, cielovySklad))
        Dim query = New XPQuery(Of tKarta)(uow, True)
        Dim findList = (From x In query Where x.Katalog Is katalog Select x).ToList()
        If findList.Count > 1 Then logAThrowEx($"Riadok {poradie}: katalóg '{katalog.CisloNazov}' má karty na viacerých skladoch. V nastavení importu vyberte cieľový sklad.")
        Return findList.FirstOrDefault()
    End Function

    Private Function NajdiPrijatyKatalog(
            uow As UnitOfWorkEcoSun,
            dodavatel As tOrganizacia,
            cisloOdberatela As String,
            cisloDodavatela As String,
            standardnyIdentifikator As String,
            schemaStandardnehoIdentifikatora As String,
            poradie As Integer,
            kartyHladatPodlaCislaKartyPartnera As Boolean) As tKatalog
        ' When the partner-number option is set, a catalog whose own number equals the supplier's
        ' item number is returned at once, skipping the conflict check below.
        If kartyHladatPodlaCislaKartyPartnera AndAlso Not String.IsNullOrWhiteSpace(cisloDodavatela) Then
            Dim katalogPodlaCislaPartnera = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", cisloDodavatela.Trim()))
            If katalogPodlaCislaPartnera IsNot Nothing Then Return katalogPodlaCislaPartnera
        End If

        ' Each identifier source adds at most one candidate, labelled with its business term so
        ' the error message can name the source.
        Dim kandidati As New List(Of Tuple(Of tKatalog, String))
        Dim pridajKandidata = Sub(katalog As tKatalog, popis As String)
                                  If katalog IsNot Nothing Then kandidati.Add(Tuple.Create(katalog, popis))
                              End Sub
        If Not String.IsNullOrWhiteSpace(cisloOdberatela) Then
            pridajKandidata(uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", cisloOdberatela.Trim())), "BT-156")
        End If
        If Not String.IsNullOrWhiteSpace(cisloDodavatela) AndAlso dodavatel IsNot Nothing Then
            ' The supplier's item number is matched through the organisation relation, not through
            ' the catalog number.
            Dim relacia = uow.FindObject(Of tOrganizaciaRelacia)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tOrganizaciaRelacia.Organizacia)} = ? And {NameOf(tOrganizaciaRelacia.KatalogoveCislo)} = ?", dodavatel, cisloDodavatela.Trim()))
            pridajKandidata(relacia?.Katalog, "BT-155")
        End If
        ' Scheme 0160 is the GS1 GTIN scheme. The value is looked up in the GTIN and EAN fields
        ' and then in the extra EAN table.
        If String.Equals(schemaStandardnehoIdentifikatora?.Trim(), "0160", StringComparison.OrdinalIgnoreCase) AndAlso Not String.IsNullOrWhiteSpace(standardnyIdentifikator) Then
            Dim katalog = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tKatalog.GTIN)} = ? Or {NameOf(tKatalog.EAN)} = ?", standardnyIdentifikator.Trim(), standardnyIdentifikator.Trim()))
            If katalog Is Nothing Then katalog = uow.FindObject(Of tEANKarty)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", standardnyIdentifikator.Trim()))?.Katalog
            pridajKandidata(katalog, "BT-157")
        End If

        ' More than one candidate stops the import; otherwise the single candidate or Nothing is
        ' returned.
        If kandidati.Count > 1 Then logAThrowEx($"Riadok {poradie}: identifikátory položky z eFaktúry odkazujú na rozdielne katalógy ({String.Join(", ", kandidati.Select(Function(x) $"{x.Item2}: {x.Item1.Cislo}"))}). Opravte katalógové čísla alebo dodávateľské relácie.")
        Return kandidati.Select(Function(x) x.Item1).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Returns an existing catalog with the same number, with vytvoreny left False. Otherwise it
    ''' creates a non-stock catalog with the given unit and VAT rate, sets GTIN for scheme 0160, and
    ''' adds a supplier relation when a supplier number exists.
    ''' </summary>
    Private Function VytvorPrijatyKatalog(
            uow As UnitOfWorkEcoSun,
            dodavatel As tOrganizacia,
            cisloOdberatela As String,
            cisloDodavatela As String,
            standardnyIdentifikator As String,
            schemaStandardnehoIdentifikatora As String,
            cislo As String,
            nazov As String,
            mj As tMJ,
            dphSadzba As tDphSadzba,
            poradie As Integer,
            ByRef vytvoreny As Boolean,
            Optional vystaveny As Boolean = False) As tKatalog
        vytvoreny = False
        cislo = SkratPrijatyText(cislo?.Trim(), 100)
        ' A row without any usable identifier cannot get a catalog number, so the user must choose
        ' a default card.
        If String.IsNullOrWhiteSpace(cislo) Then logAThrowEx($"Riadok {poradie}: položka nemá BT-155, BT-156 ani podporovaný štandardný identifikátor, preto z nej nemožno založiť katalóg. Vyberte predvolenú kartu.")

        Dim existujuciKatalog = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", cislo))
        If existujuciKatalog IsNot Nothing Then Return existujuciKatalog

        Dim katalog As New tKatalog(uow) With {
            .Cislo = cislo,
            .Nazov = SkratPrijatyText(nazov, 250),
            .Charakter = eCharakterKarty.Neskladová,
            .MJ = mj,
            .DphSadzba = dphSadzba
        }
        vytvoreny = True
        If String.Equals(schemaStandardnehoIdentifikatora?.Trim(), "0160", StringComparison.OrdinalIgnoreCase) AndAlso Not String.IsNullOrWhiteSpace(standardnyIdentifikator) Then
            katalog.GTIN = standardnyIdentifikator.Trim()
        End If
        If dodavatel IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(cisloDodavatela) Then
            Dim relacia As New tOrganizaciaRelacia(uow) With {
                .Katalog = katalog,
                .Organizacia = dodavatel,
                .KatalogoveCislo = SkratPrijatyText(cisloDodavatela.Trim(), 100)
            }
            ' In issued mode the relation is created but is not set as the main supplier and does
            ' not fill the catalog's supplier number.
            If Not vystaveny Then
                katalog.HlavnyDodavatel = relacia
                katalog.KatalogoveCislo = relacia.KatalogoveCislo
            End If
        End If
        Return katalog
    End Function

    ''' <summary>
    ''' Priority is buyer number, then supplier number, then the standard identifier only for scheme
    ''' 0160. Example: blank buyer number and supplier number " A12 " give "A12".
    ''' </summary>
    Private Shared Function DajCisloPreNovyPrijatyKatalog(cisloOdberatela As String, cisloDodavatela As String, standardnyIdentifikator As String, schemaStandardnehoIdentifikatora As String) As String
        If Not String.IsNullOrWhiteSpace(cisloOdberatela) Then Return cisloOdberatela.Trim()
        If Not String.IsNullOrWhiteSpace(cisloDodavatela) Then Return cisloDodavatela.Trim()
        If String.Equals(schemaStandardnehoIdentifikatora?.Trim(), "0160", StringComparison.OrdinalIgnoreCase) Then Return standardnyIdentifikator?.Trim()
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the identifier part of an error message. Example: only BT-155 "A12" gives "Položka s
    ''' číslo dodávateľa BT-155 'A12'".
    ''' </summary>
    Private Shared Function DajPopisIdentifikatorovPrijatejPolozky(cisloOdberatela As String, cisloDodavatela As String, standardnyIdentifikator As String) As String
        Dim identifikatory As New List(Of String)
        If Not String.IsNullOrWhiteSpace(cisloOdberatela) Then identifikatory.Add($"číslo odberateľa BT-156 '{cisloOdberatela}'")
        If Not String.IsNullOrWhiteSpace(cisloDodavatela) Then identifikatory.Add($"číslo dodávateľa BT-155 '{cisloDodavatela}'")
        If Not String.IsNullOrWhiteSpace(standardnyIdentifikator) Then identifikatory.Add($"štandardný identifikátor BT-157 '{standardnyIdentifikator}'")
        Return If(identifikatory.Count = 0, "Položka bez identifikátora", $"Položka s {String.Join(", ", identifikatory)}")
    End Function

    ''' <summary>
    ''' Issued imports write to the issue fields and received ones to the receipt fields; the base
    ''' and unit quantities are set to the same value.
    ''' </summary>
    Private Sub NastavMnozstvoImportu(pol As tPol, mnozstvo As Decimal, vystavena As Boolean)
        If vystavena Then pol.Vydaj = mnozstvo : pol.Vydaj_mj = mnozstvo : Exit Sub
        pol.Prijem = mnozstvo : pol.Prijem_mj = mnozstvo
    End Sub

    ''' <summary>
    ''' OPF documents get tPolOPF rows and all others tPolFS rows; the row is attached to the
    ''' document and given its line order.
    ''' </summary>
    Private Function NovaPrijataPolozka(doklad As tDoklad, poradie As Integer) As tPol
        Dim polozka As tPol
        If TypeOf doklad Is tDokladOPF Then
            polozka = New tPolOPF(doklad.Uow)
        Else
            polozka = New tPolFS(doklad.Uow)
        End If
        polozka.SetDokladFenrevel(doklad)
        polozka.iPoradieRiadku = poradie

        Return polozka
    End Function

    ''' <summary>
    ''' The gross price is net × (1 + rate/100), e.g. 10 at 20 % gives 12. For a foreign currency
    ''' the invoice prices go to the Cm fields and the home prices are converted with kurz without a
    ''' rounding mode.
    ''' </summary>
    Private Sub NastavPrijatuCenu(pol As tPol, netto As Decimal, percento As Decimal, jeCudziaMena As Boolean, kurz As Decimal)
        Dim dph = netto * (1D + percento / 100D)
        If jeCudziaMena Then
            pol.CmCenaBezDph = netto
            pol.CmCenaDph = dph
            pol.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(netto, kurz, eZaokruhlenie.Nedefinovane)
            pol.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(dph, kurz, eZaokruhlenie.Nedefinovane)
        Else
            pol.CenaBezDph = netto
            pol.CenaDph = dph
        End If
    End Sub

    ''' <summary>
    ''' Resolves the unit in this order: exact code match, the caller's DajMernuJednotku callback,
    ''' DajPeppolMernuJednotkuDosle, the configured default unit, and finally a universal unit that
    ''' is found or created.
    ''' </summary>
    Private Function DajPrijatuMernuJednotku(kodPeppol As String, nastavenie As Peppol.PeppolPrijatyDokladNastavenie) As tMJ
        Dim hladanyKod = kodPeppol?.Trim().ToUpperInvariant()
        ' All units are loaded once so the in-memory list also serves the fallback lookup.
        Dim mernyJednotky = New XPQuery(Of tMJ)(nastavenie.Uow).ToList()
        Dim mj = mernyJednotky.FirstOrDefault(Function(x) x.Kod = hladanyKod)
        If mj Is Nothing Then
            mj = nastavenie.DajMernuJednotku?.Invoke(hladanyKod)
            ' A unit returned by the callback is reloaded by key into the import's unit of work.
            If mj IsNot Nothing Then mj = nastavenie.Uow.GetObjectByKey(Of tMJ)(mj.Oid)
        End If
        If mj Is Nothing Then mj = DajPeppolMernuJednotkuDosle(hladanyKod, mernyJednotky)
        If mj Is Nothing AndAlso nastavenie.PredvolenaMernaJednotka IsNot Nothing Then mj = nastavenie.Uow.GetObjectByKey(Of tMJ)(nastavenie.PredvolenaMernaJednotka.Oid)
        Dim bolaVytvorena = False
        If mj Is Nothing Then
            mj = NajdiAleboVytvorNeznamuMernuJednotku(nastavenie.Uow, bolaVytvorena)
            Dim nazovMj = If(String.IsNullOrWhiteSpace(mj.Nazov), mj.Kod, $"{mj.Kod} – {mj.Nazov}")
            Dim infoText = If(bolaVytvorena,
                $"Merná jednotka '{hladanyKod}' z prijatej eFaktúry sa v EcoSune nenašla. Bola vytvorená univerzálna merná jednotka '{nazovMj}'.",
                $"Merná jednotka '{hladanyKod}' z prijatej eFaktúry sa v EcoSune nenašla. Bola použitá existujúca univerzálna merná jednotka '{nazovMj}'.")
            ' The info entry is added once per unknown code, matched by message prefix, while the
            ' log gets a line for every affected row.
            If Not nastavenie.InformacieImportu.Any(Function(x) x.StartsWith($"Merná jednotka '{hladanyKod}' z prijatej eFaktúry", StringComparison.Ordinal)) Then nastavenie.InformacieImportu.Add(infoText)
            Log(infoText)
        End If
        Return mj
    End Function
End Class
