' Builds the CSV exports for a TecDoc web shop: product stock with prices, customer-specific
' prices and categories in one run, and product availability in a separate run. Each run opens a
' shop event and loads the catalogue tuples with DajProductStockBase. It then recomputes card
' prices with NastavCenyNaKarte and fills a context object's list by running delegates over every
' tuple. The list is uploaded with UploadFile, and the records are written to the log. A run
' reports success only when all its uploads succeed, and it must store its result on the event
' before Wrapper_Koniec closes that event.
Imports System.IO
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports System.Net.Mail
Imports CsvHelper
Imports ObneDor.Fw.Win


Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase

#Region "Export produktov"

    ''' <summary>
    ''' Physical stock takes priority over disposable stock. For example, stav 0 and
    ''' disponibilnyStav 3 give NaCeste, while both at zero or below give NaDotaz. The enum is
    ''' returned as its integer value.
    ''' </summary>
    Private Function DajDostupnostPodlaStavu(stav As Decimal, disponibilnyStav As Decimal) As Integer
        Dim dostupnost As eTecDocAvailability
        If stav > 0 Then
            dostupnost = eTecDocAvailability.Skladom
        ElseIf disponibilnyStav > 0 Then
            dostupnost = eTecDocAvailability.NaCeste
        Else
            dostupnost = eTecDocAvailability.NaDotaz
        End If
        Return dostupnost
    End Function

    ''' <summary>
    ''' Spustí export produktov a zakaznickych cien pre web
    ''' </summary>
    ''' <param name="pChyba">Textová informácia o chybách</param>
    Private Function SpustitExportProduktovACien(ByRef pChyba As String) As Boolean
        Dim kontext As ProductExportContext = Nothing
        kontext = New ProductExportContext(kontext)
        kontext.Exporter = Me
        kontext.Products = New List(Of Object)
        Dim listOfContracts As List(Of Object)

        ' All three output files are written to the web record's communication directory under
        ' fixed names.
        Dim fileName As String = Path.Combine(WebZaznam.KomunikacnyAdresar, "TecDocProducts.csv")
        Dim fileNameAdditionalPrices = Path.Combine(WebZaznam.KomunikacnyAdresar, "TecDocProductCustomerPrices.csv")
        Dim fileNameCategories = Path.Combine(WebZaznam.KomunikacnyAdresar, "TecDocCategories.csv")

        Const cestaKcsv As String = "ellarel_kategorie_kariet_pre_eshop__nepremenovavat.csv"
        ' The category CSV is read from the application directory and passed to the category
        ' upload in place of a record list.
        Dim cestakcsvPlna As String = IO.Path.Combine(Uow.AplikaciaDataEcoSun.Cesty.Adresar, cestaKcsv)

        kontext.PriceCard = Nothing

        'Oznacime ze je zaciatok procesu exportu
        Dim obchodUdalost = tWebObchodUdalost.Wrapper_Start(ADE, WebZaznam)

        'Nacitanie produktov pre export
        Dim katalogy = DajProductStockBase()

        ' Item1 of each tuple is the catalogue card, and several tuples can share one card, so the
        ' Oids are de-duplicated. With no cards, the run reports an error and returns before any
        ' file is produced.
        Dim katalogyOids = katalogy.Select(Function(k) k.Item1.Oid).Distinct.ToList
        If katalogyOids.Count = 0 Then
            pChyba = "Žiadny produkt nie je označený pre tento web"
            VytvorAUlozNotifikaciuExport(pChyba, True)
            Return False
        End If

        ' Aktualizacia cien na kartach
        ' Pozn.: Nechceme sem pozerať ci sme exportovali len zmenene, je to možne len pri availability a inventury
        kontext.PriceCard = NastavCenyNaKarte(Uow, True, katalogyOids)

        ' Returns an empty string when the list is Nothing or the index is out of range, so
        ' callers never get an index exception.
        kontext.ImageNameResolver = Function(images As List(Of String), index As Integer)
                                        If images IsNot Nothing AndAlso index >= 0 AndAlso index < images.Count Then
                                            Return images(index)
                                        End If
                                        Return ""
                                    End Function
        ' The card weight is scaled by 1000, so a Hmotnost of 1.25 is exported as 1250.
        kontext.WeightProvider = Function(kat As tKatalog)
                                     Return kat.Hmotnost * 1000
                                 End Function

        ' The non-empty values of the nine NBZ fields are joined with ", ". For example, Pole03
        ' "A" and Pole05 "B" give "A, B", and all fields empty give an empty string.
        kontext.SearchNoteProvider = Function(kat As tKatalog)
                                         Dim additionalDescription As String = String.Empty
                                         Dim selectedFields = {kat.NBZ_pole02, kat.NBZ_Pole03, kat.NBZ_Pole04, kat.NBZ_Pole05, kat.NBZ_Pole06, kat.NBZ_Pole07, kat.NBZ_Pole08, kat.NBZ_Pole09, kat.NBZ_Pole10}.
                                             Where(Function(f) f.IsNotEmpty).ToArray
                                         additionalDescription = String.Join(", ", selectedFields)
                                         Return additionalDescription
                                     End Function

        'Ostatne nastavenia exportu
        kontext.ImageFolder = ""
        kontext.MainImagePrefix = "_indoc"
        kontext.MainImageSuffix = ".pdf"
        kontext.DescriptionPrefix = "_inpopis"
        kontext.DescriptionSuffix = ".txt"

        ' Both delegates must be assigned before the ForEach below, because the context methods
        ' they point to are what fill kontext.Products.
        kontext.ImageCollector = AddressOf kontext.CollectImages
        kontext.StockUpdater = AddressOf kontext.ExportProduct

        'Aj stav produktov aj zakaznicke ceny sa uploadnu
        LogZapis($"spustený export {fileName}")
        katalogy.ForEach(AddressOf kontext.ExportProductTuple)
        ' The same ByRef pChyba is passed to each of the three uploads.
        Dim Pohoda1 As Boolean = UploadFile(fileName, pChyba, kontext.Products, "")

        Dim tkp = vbCrLf
        ' Cast(Of Product) throws InvalidCastException if the context ever adds an item of another
        ' type.
        Dim rr = String.Join(tkp, kontext.Products.Cast(Of Product).Select(Function(x) String.Format("catalogue_code: {0}; internal_code: {1}; tecdoc_supplier_number : {2}; current_stock_amount: {3}; price: {4}; price vat: {5}",
                        x.catalogue_code,
                        x.internal_code,
                        x.tecdoc_supplier_number,
                        x.current_stock_amount,
                        x.priceWoDPH, x.priceDPH)))
        LogZapis(rr)

        LogZapis($"spustený export {fileNameAdditionalPrices}")

        ' Customer prices are computed once per distinct card, not once per tuple.
        listOfContracts = OdberatelskeCeny(katalogy.Select(Function(k) k.Item1).Distinct().ToList())
        Dim Pohoda2 As Boolean = UploadFile(fileNameAdditionalPrices, pChyba, listOfContracts, "")

        Dim tkp2 = vbCrLf
        Dim rr2 = String.Join(tkp2, listOfContracts.Cast(Of ProductCustomerPrice).Select(Function(x) $"catalogue_code: {x.catalogue_code}; email: {x.email}; price: {x.price}"))
        LogZapis(rr2)

        LogZapis($"spustený export {fileNameCategories}")
        ' Passes Nothing as the record list and the full path of the category CSV as the source.
        Dim pohoda3 As Boolean = UploadFile(fileNameCategories, pChyba, Nothing, cestakcsvPlna)

        ' notifikacia produkty
        Dim uspesnostProdukty As Boolean = Pohoda1 AndAlso Pohoda2 AndAlso pohoda3

        ' notifikacia zakaznicke ceny
        Dim status As String = $"{IIf(uspesnostProdukty, "úspešný", "neúspešný")} export {katalogy.Count} produktov, {listOfContracts.Count} zákazníckych cien"

        If Not uspesnostProdukty Then VytvorAUlozNotifikaciuExport(status, True)
        tWebObchodUdalost.Wrapper_NastavVysledok_ExportKariet(obchodUdalost, katalogy.Count, Not uspesnostProdukty, status)

        'Oznacime ze skoncil proces exportu
        tWebObchodUdalost.Wrapper_Koniec(obchodUdalost)

        Return uspesnostProdukty

    End Function

    ''' <summary>
    ''' Produces one price record for each pair of card and customer where the customer has a basic
    ''' price-level discount on the card's group. A card with several matching discounts yields
    ''' several records with the same catalogue_code and email.
    ''' </summary>
    Public Function OdberatelskeCeny(katalogy As List(Of tKatalog)) As List(Of Object)
        Dim nasumceCeny As New List(Of Object)
        Dim legetiimnyMail As ProductCustomerPrice

        Dim ZaokruhlovatNaND As RoundingMode = UoW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien

        ' Prvy krok znamena ziskanie vsetkych zakaznikov z tabulky so zlavami, ktory maju aktivny TecDoc web, tj. v organizacnej karte ma zaskrtnuty Webshop TecDoc
        Dim xPQuery = New XPQuery(Of tOrganizacia)(UoW)
        ' Selects organisations marked for web shops whose WebObchody text contains this web's Oid
        ' and that have at least one group discount. Contains is a substring test on that text.
        ' The e-mail is resolved once per customer here, not once per card.
        Dim odberatelia = (From o In xPQuery
                           Where o.WebObchod AndAlso o.WebObchody.Contains(WebZaznam.Oid.ToString) AndAlso o.ZlavyNaTovaroveSkupiny.Count > 0
                           Select OidOrganizacie = o.Oid, o.ZlavyNaTovaroveSkupiny, Mail = DajEmail(o, True)).ToList()

        For Each katalogNaPrikaz In katalogy
            ' Z odberatelov chceme len tych ktory maju zlavu
            If katalogNaPrikaz.KartaSkupina Is Nothing Then

            Else
                For Each odberatel In odberatelia
                    Dim odberatelPohoda = odberatel
                    Dim katalogOdberatelovychCien As List(Of tTovarOdberatelZlava) = odberatelPohoda.ZlavyNaTovaroveSkupiny.Where(Function(l) l.KartaSkupina.Oid = katalogNaPrikaz.KartaSkupina.Oid).ToList()
                    ' Aj je tu viac ako jedna cena
                    For Each akaCena In katalogOdberatelovychCien
                        If akaCena.TypOdberatela = eTypOdberatela.Zakladny AndAlso akaCena.TypZlavy = eTypZlavy.CenoveHladiny Then
                            Dim CenovaHl As Integer = CInt(WebZaznam.KartyExpCena)

                            ' 1.) Dany katalog ma CP nastavne
                            Dim cenoveHladinyRovnake As Boolean = akaCena.CenovaHladina = WebZaznam.KartyExpCena Or akaCena.CenovaHladina = 0
                            If Not cenoveHladinyRovnake Then
                                ' 2.) Zlava ma vlastnu cenovu hladinu
                                CenovaHl = akaCena.CenovaHladina
                            End If
                            Dim itemZlavaRadkovaCielovaSkupina As Decimal = akaCena.Zlava
                            ' The net price is read by property name. For example, level 2 reads
                            ' CenaBezDph2.
                            Dim cena As Decimal = katalogNaPrikaz.GetMemberValue($"CenaBezDph{CenovaHl}").ToString().ToDecimal()

                            ' Applies a percentage discount. For example, with price 200 and
                            ' discount 15, 200 × 0.85 = 170, rounded to the configured number of
                            ' decimals with midpoints away from zero. A zero discount leaves the
                            ' stored price unrounded.
                            If itemZlavaRadkovaCielovaSkupina <> 0 Then
                                cena = cena * ((100 - itemZlavaRadkovaCielovaSkupina) / 100)
                                cena = Math.Round(cena, ZaokruhlovatNaND, MidpointRounding.AwayFromZero)
                            End If
                            legetiimnyMail = New ProductCustomerPrice()
                            legetiimnyMail.import_id = DajFormatovaneOidPreExport(katalogNaPrikaz.Oid)
                            legetiimnyMail.catalogue_code = katalogNaPrikaz.Cislo
                            legetiimnyMail.email = odberatel.Mail
                            legetiimnyMail.price = cena
                            nasumceCeny.Add(legetiimnyMail)
                        End If
                    Next
                Next
            End If
        Next
        Return nasumceCeny
    End Function

    ''' <summary>
    ''' Returns one category for each distinct non-empty group found on the given cards. Groups with
    ''' an empty Nazov are skipped.
    ''' </summary>
    Private Function DajKategorie(katalogy As List(Of tKatalog)) As List(Of Object)
        Dim categories As New List(Of Object)
        Dim categoryItem As ProductCategory

        ' Výber len tých kariet v zozname, ktoré majú Karta skupina neprázdnu
        Dim katalogyNenulovychSkupin = katalogy.Where(Function(kat) kat.KartaSkupina IsNot Nothing)

        Dim kartySkupiny = katalogyNenulovychSkupin.Select(Function(kat) kat.KartaSkupina).Distinct()
        For Each kartaSkupina In kartySkupiny
            If kartaSkupina.Nazov.IsEmpty Then Continue For
            categoryItem = New ProductCategory()
            categoryItem.import_id = DajFormatovaneOidPreExport(kartaSkupina.Oid)
            categoryItem.title = kartaSkupina.Nazov
            categoryItem.short_title = kartaSkupina.Skupina
            categories.Add(categoryItem)
        Next

        Return categories
    End Function
#End Region

#Region "Export stavov"

    ''' <summary>
    ''' Spustí export stavov produktov pre web
    ''' </summary>
    ''' <param name="pChyba">Textová informácia o chybách</param>
    Private Function SpustitExportStavovProduktov(ByRef pChyba As String) As Boolean
        ' Availability export: the same steps as the product export, but it writes only the
        ' availability list to one file.
        Dim kontext As New AvailabilityExportContext()
        kontext.Exporter = Me

        'Oznacime ze je zaciatok procesu exportu
        Dim obchodUdalost As tWebObchodUdalost = tWebObchodUdalost.Wrapper_Start(ADE, WebZaznam)

        kontext.Availabilities = New List(Of Object)

        Dim fileName As String = "TecDocProductsAvailability.csv"

        Dim fileNameMaker = Function(fileNameWithoutPathPart As String) Path.Combine(WebZaznam.KomunikacnyAdresar, fileNameWithoutPathPart)

        Dim fileNameComplete As String = fileNameMaker.Invoke(fileName)

        Dim katalogy = DajProductStockBase()

        'podla nastavenia mozme exportovat len zmeny
        Dim exportIbaZmeneneKarty = WebZaznam.KartyExpIbaZmenene
        ' When only changed cards are exported, tuples are filtered by change time against the
        ' last export time. The file name then gets a prefix, for example
        ' change_TecDocProductsAvailability.csv.
        If exportIbaZmeneneKarty Then
            kontext.ChangedSince = WebZaznam.KartyPoslednyExport
            katalogy = katalogy.Where(AddressOf kontext.IsChangedAfter).ToList()
            fileNameComplete = fileNameMaker.Invoke($"change_{fileName}")
        End If

        LogZapis($"spustený export {fileNameComplete}")

        ' Prices are recomputed only for the cards that remain after filtering.
        kontext.PriceCard = NastavCenyNaKarte(Uow, True, katalogy.Select(Function(kat) kat.Item1.Oid).Distinct.ToList())

        ' StockUpdater must be set before UpdateStock runs, because UpdateStock fills
        ' kontext.Availabilities through it.
        kontext.StockUpdater = AddressOf kontext.ExportAvailability

        katalogy.ForEach(AddressOf kontext.UpdateStock)

        Dim pohoda As Boolean = UploadFile(fileNameComplete, pChyba, kontext.Availabilities, "")

        Dim tkp = vbCrLf
        ' Cast(Of ProductAvailability) throws if the list holds any other type.
        Dim rr = String.Join(tkp, kontext.Availabilities.Cast(Of ProductAvailability).Select(Function(x) $"catalogue_code: {x.catalogue_code}; amount: {x.amount}; price: {x.price}"))
        LogZapis(rr)

        'notifikacia
        Dim noti As String = $"{IIf(pohoda, "úspešný", "neúspešný")} export stavov a cien {katalogy.Count} produktov"
        ' Adds the change cut-off time to the message, using a day.month.year format with the
        ' time.
        If exportIbaZmeneneKarty Then noti &= $" (zmenených po {kontext.ChangedSince.ToString("dd.MM.yyyy HH:mm:ss")})"

        If Not pohoda Then VytvorAUlozNotifikaciuExport(noti, True)


        ' The reported count is the number of tuples after the change filter.
        tWebObchodUdalost.Wrapper_NastavVysledok_ExportKariet(obchodUdalost, katalogy.Count, Not pohoda, noti)

        'Oznacime ze skoncil proces exportu
        tWebObchodUdalost.Wrapper_Koniec(obchodUdalost)

        Return pohoda
    End Function


    Private Function DajDphPercento(kat As tKatalog) As Decimal
        Return kat.DphSadzba.Percento
    End Function

    ''' <summary>
    ''' Vypocet ceny s DPH
    ''' </summary>
    Private Function DajCenuDph(kat As tKatalog, cenaNaKarte As CenyNaKarte2) As Decimal
        ' Takes the best price for the card from the computed price card. The card's VAT rate is
        ' not used here.
        Return cenaNaKarte.DajNajlepsiuCenuV2(kat.Oid, kat.Uow)
    End Function

    ''' <summary>
    ''' Vypocet ceny bez DPH
    ''' </summary>
    Private Function DajCenuBezDph(cenaDph As Decimal, dphPercento As Decimal) As Decimal
        ' Subtracts the VAT portion from the gross price, rounded with the same decimals setting
        ' as the sale prices. For example, if the VAT portion of 120 at 20 percent comes out as
        ' 20, the result is 100.
        Return cenaDph - (DatoveFunkcieEcosun.DajDphZCelku(cenaDph, dphPercento, UoW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien))
    End Function

#End Region

End Class
