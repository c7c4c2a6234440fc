' Reads products from an EcoSun data environment and maps them into Product objects for one web
' shop, with prices, stock, categories, images and variants. The constructor stores only the
' environment id, and dp and AplikaciaData resolve it lazily on first use. Each public method
' opens its own UnitOfWorkEcoSun and queries warehouse cards (tKarta) in the web shop's export
' warehouses, keeping only catalog items flagged for the web shop, assigned to this shop and not
' variants of another item. GetProducts must first place a CenyNaKarte pricing object on the unit
' of work, because DajProdukt reads it back for every product.
Imports System.IO
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.WebObchodVFP
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary>
''' Pomocna trieda, ktora sprostredkuje produkty z Ekosunu.
''' </summary>
Public Class ProductHelperV1
    ''' <summary>
    ''' Id of the data environment; it is only read when dp is first accessed.
    ''' </summary>
    Dim DpId As String
    ''' <summary>
    '''Vytvori nove volanie pre datove prostredie ekosunu.
    ''' </summary>
    ''' <param name="id">Id datoveho prostredia.</param>
    Public Sub New(id As String)
        DpId = id
    End Sub
    Dim _dp As DatoveProstredie
    ''' <summary>
    ''' Resolved on first access and then cached, so every later call on this instance uses the same
    ''' environment object.
    ''' </summary>
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If
            Return _dp
        End Get
    End Property

    Dim _aplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Also cached after first access; the first read triggers resolution of dp as well.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData()
            End If
            Return _aplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Vrati Oid produktov z ekosunu, aktualizovanych od urciteho datumu.
    ''' V pripade, ze nie je zadany datum, vracia sa vsetko.
    ''' </summary>
    Public Function GetProductOids(Optional datum As DateTime = Nothing) As List(Of Guid)
        Dim retval As New List(Of Guid)
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' An omitted date arrives as Nothing, which is DateTime.MinValue, and DajKatalogOid
            ' then applies no date filter.
            retval = DajKatalogOid(uow, datum)
        End Using
        Return retval
    End Function

    ''' <summary>
    ''' Vrati produkty z ekosunu.
    ''' Metoda vrati produkty s kartami na skladoch urcenych pre export, aktualizovane od urciteho datumu.
    ''' V pripade, ze nie je zadany zaciatocny datum, vracia sa vsetko.
    ''' Zahrnuju sa len produkty, pri ktorych je nastaveny priznak WebObchod v katalogu a ktore su priradene k WebObchodu pre web DP.
    ''' </summary>
    Public Function GetProducts(Oid As Guid, Optional ChangedAfterDate As DateTime = Nothing, Optional Oids As List(Of Guid) = Nothing) As List(Of Product)
        Dim retval As New List(Of Product)
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' Must run before DajProdukt, which casts uow.PomocnyObjekt to CenyNaKarte and writes
            ' to it.
            NastavCenyNaKarte(uow)
            ' Keyed by catalog Oid, so a catalog item with cards in several export warehouses
            ' still yields one product.
            Dim kk = DajKatalog(Oid, uow, ChangedAfterDate, Oids)
            Dim sw As New Stopwatch()
            For Each katalog In kk
                Dim product As Product = DajProdukt(katalog.Value, uow)
                If product IsNot Nothing Then retval.Add(product)
            Next
        End Using
        Return retval
    End Function

    ''' <summary>
    ''' Selects the export warehouses whose Oid text is contained in the web shop's KartyExpSklady,
    ''' then delegates the card search to DajKarty.
    ''' </summary>
    Private Function DajKatalog(Oid As Guid, uow As UnitOfWorkEcoSun, datum As DateTime, Oids As List(Of Guid)) As Dictionary(Of Guid, KatalogKarta)
        Dim retval As New Dictionary(Of Guid, KatalogKarta)
        Dim Sklady = (
            From skl In uow.Query(Of tSklad)
            Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString)
            Select skl
            ).ToList

        ' With no single Oid, the optional Oids list restricts the result (Nothing means no
        ' restriction); with a single Oid, any Oids list is ignored.
        If Oid.IsEmpty() Then
            retval = DajKarty(uow, Sklady, datum, Guid.Empty, Oids)
        Else
            retval = DajKarty(uow, Sklady, datum, Oid, Nothing)
        End If
        Return retval
    End Function

    ''' <summary>
    ''' Runs one query per warehouse and merges the results by catalog Oid, so the first card found
    ''' wins. Example: item A has cards in warehouses 1 and 2, and SkladyOK is ordered [1, 2]; the
    ''' card from warehouse 1 is kept and the one from warehouse 2 is skipped.
    ''' </summary>
    Private Function DajKarty(uow As UnitOfWorkEcoSun, SkladyOK As List(Of tSklad), datum As DateTime, oid As Guid, Oids As List(Of Guid)) As Dictionary(Of Guid, KatalogKarta)
        Dim retval As Dictionary(Of Guid, KatalogKarta)

        Dim kk As New Dictionary(Of Guid, KatalogKarta)
        For Each sklad In SkladyOK
            Dim vysledkyQuery As IQueryable(Of tKarta) =
                From o In uow.Query(Of tKarta)
                Where o.Sklad.Oid = sklad.Oid _
                    And o.Katalog.WebObchod = True _
                    And (o.Katalog.VariantRodic Is Nothing) _
                    And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString)
                Select o


            ' Narrows the result to one catalog item when an Oid is given.
            If oid.IsNotEmpty() Then
                vysledkyQuery = From x In vysledkyQuery Where x.Katalog.Oid = oid
            End If

            ' An empty list, as opposed to Nothing, matches no rows, so the result is empty.
            If Oids IsNot Nothing Then
                vysledkyQuery = From x In vysledkyQuery Where Oids.Contains(x.Katalog.Oid)
            End If

            ' The comparison is strict, so an item counts only if a timestamp is later than datum.
            ' Example: with datum 10:00, a card last changed at 10:00 is excluded, while a catalog
            ' change at 10:01 includes it even if the card itself is older.
            If datum <> Nothing Then
                vysledkyQuery = From x In vysledkyQuery
                                Where x.LogDatumVytvorenia > datum _
                        Or x.LogDatumZmeny > datum _
                        Or x.Katalog.LogDatumVytvorenia > datum _
                        Or x.Katalog.LogDatumZmeny > datum
            End If

            ' The query is executed against the database here, once per warehouse.
            Dim l As List(Of tKarta) = vysledkyQuery.ToList
            For Each karta In l
                ' A second card for an already collected catalog item is ignored.
                If Not kk.ContainsKey(karta.Katalog.Oid) Then
                    kk.Add(karta.Katalog.Oid, New KatalogKarta With {.Karta = karta})
                Else
                End If
            Next
        Next
        retval = kk
        Return retval
    End Function

    ''' <summary>
    ''' Applies the same warehouse, web shop and date filters as DajKarty, without the Oid filters,
    ''' but fetches only catalog Oids. Distinct removes items found in several warehouses and keeps
    ''' the order of first appearance.
    ''' </summary>
    Private Function DajKatalogOid(uow As UnitOfWorkEcoSun, datum As DateTime) As List(Of Guid)
        Dim retval As New List(Of Guid)
        Dim Sklady = (
            From skl In uow.Query(Of tSklad)
            Where dp.WebObchod.KartyExpSklady.Contains(skl.Oid.ToString)
            Select skl
            ).ToList
        For Each sklad In Sklady
            Dim vysledkyQuery As IQueryable(Of tKarta) =
                From o In uow.Query(Of tKarta)
                Where o.Sklad.Oid = sklad.Oid _
                    And o.Katalog.WebObchod = True _
                    And (o.Katalog.VariantRodic Is Nothing) _
                    And o.Katalog.WebObchody.Contains(dp.WebObchod.Oid.ToString)
                Select o


            If datum <> Nothing Then
                vysledkyQuery = From x In vysledkyQuery
                                Where x.LogDatumVytvorenia > datum _
                        Or x.LogDatumZmeny > datum _
                        Or x.Katalog.LogDatumVytvorenia > datum _
                        Or x.Katalog.LogDatumZmeny > datum
            End If

            ' Projecting to the Oid avoids loading whole card objects.
            Dim l As List(Of Guid) = (From x In vysledkyQuery Select x.Katalog.Oid).ToList
            retval.AddRange(l)
        Next
        retval = retval.Distinct.ToList
        Return retval
    End Function

    ''' <summary>
    ''' Builds the pricing context for today's date, the web shop's export price level and the
    ''' environment's calculation method. It is stored on the unit of work, so it applies to all
    ''' products priced within that unit.
    ''' </summary>
    Private Sub NastavCenyNaKarte(uow As UnitOfWorkEcoSun)
        Dim obj As New CenyNaKarte(False)
        obj.ZaDatum = Now.Date
        obj.CenovaHladina = dp.WebObchod.KartyExpCena
        obj.CenaVypocet = dp.CenaVypocet
        uow.PomocnyObjekt = obj
    End Sub

    Private Function DajProdukt(kk As KatalogKarta, uow As UnitOfWorkEcoSun) As Product

        ' Throws if PomocnyObjekt holds another type; if NastavCenyNaKarte was not called, this is
        ' Nothing and the SkladNeviazany assignment below fails.
        Dim CenyOpt2 As CenyNaKarte = DirectCast(uow.PomocnyObjekt, CenyNaKarte)

        Dim karta As tKarta = kk.Karta
        Dim katalog = karta.Katalog

        Dim manufacturer As ProductManufacturer = Nothing
        ' Manufacturer stays Nothing when the catalog item has no manufacturer.
        If katalog.Vyrobca IsNot Nothing Then manufacturer = New ProductManufacturer With {.ManufacturerId = katalog.Vyrobca.Oid, .Name = katalog.Vyrobca.Nazov}

        Dim product = New Product With {
            .ProductId = katalog.Oid,
            .ProductCode = katalog.Cislo,
            .Name = katalog.Nazov,
            .Name2 = katalog.Nazov2,
            .Name3 = katalog.Nazov3,
            .EAN = katalog.EAN,
            .CatalogNumber = katalog.KatalogoveCislo,
            .Manufacturer = manufacturer,
            .Unit = katalog?.MJ?.Kod,
            .Weight = katalog.Hmotnost,
            .StavProduktuNaEshope = katalog.EshopStavProduktu
        }

        ' A product group is attached only when the catalog item has one; otherwise ProductGroup
        ' keeps its default.
        If katalog.KartaSkupina IsNot Nothing Then
            product.ProductGroup = New ProductGroup With {
                .ProductGroupId = katalog.KartaSkupina?.Oid,
                .Code = katalog.KartaSkupina?.Skupina,
                .Name = katalog.KartaSkupina?.Nazov
            }
        End If

        ' nacenovanie produktu
        Dim cenabezdph As Decimal
        Dim cenasdph As Decimal

        ' For an unbound warehouse (Neviazany), prices come from the card; otherwise they come
        ' from the catalog item. CenyOpt2 is one object shared by all products in the unit of
        ' work, so the flag is reset for each product before any price is read.
        If kk.Karta.Sklad.Neviazany Then
            CenyOpt2.SkladNeviazany = True
            cenasdph = DajNajlepsiuCenuSDPH(karta)
            ' The price without VAT is derived from the best price with VAT using the item's VAT
            ' rate, not read separately.
            cenabezdph = DajNajlepsiuCenuBezDPH(katalog.DphSadzba, cenasdph)
            product.Price = New ProductPrice With {
                .PriceType = DajDefaultPriceType(karta),
                .Price = cenabezdph,
                .PriceVAT = cenasdph,
                .BasePrice = DajDefaultCenuBezDPH(karta),
                .BasePriceVAT = DajDefaultCenuSDPH(karta)
                }
        Else
            CenyOpt2.SkladNeviazany = False
            cenasdph = DajNajlepsiuCenuSDPH(katalog)
            cenabezdph = DajNajlepsiuCenuBezDPH(katalog.DphSadzba, cenasdph)
            product.Price = New ProductPrice With {
                .PriceType = DajDefaultPriceType(katalog),
                .Price = cenabezdph,
                .PriceVAT = cenasdph,
                .BasePrice = DajDefaultCenuBezDPH(katalog),
                .BasePriceVAT = DajDefaultCenuSDPH(katalog)
                }
        End If

        ' The lists are filled after the price, from the same card and catalog item.
        NaplnZoznamCien(product.CustomerPrices, kk)
        NaplnZoznamSklKariet(product.Stock, katalog)
        NaplnZoznamKategorii(product.Categories, katalog)
        NaplnZoznamObrazkov(product.Images, katalog)
        NaplnZoznamVariantov(product.Variants, katalog)

        Return product
    End Function

    ''' <summary>
    ''' Pre zadane parametre najde obrazok produktu a vrati ho ako buffer.
    ''' Ak je produkt variantom, obrazok sa hlada pri rodicovi.
    ''' </summary>
    ''' <param name="OidKatalog">Oid produktu.</param>
    ''' <param name="OidObrazok">Oid obrazka.</param>
    ''' <returns>Tuple, kde prva polozka je buffer a druha polozka je typ suboru obrazka.</returns>
    Public Function GetImageStream(OidKatalog As Guid, OidObrazok As Guid) As Tuple(Of MemoryStream, String)
        ' Returns Nothing when the catalog item does not exist; if the item exists but the image
        ' id does not match, the tuple holds Nothing in both items.
        Dim retval As Tuple(Of MemoryStream, String) = Nothing
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim produkt As tKatalog = (From o In uow.Query(Of tKatalog)
                                       Where o.Oid = OidKatalog
                                       Select o
                                           ).FirstOrDefault()

            If produkt IsNot Nothing Then
                ' A variant has no images of its own here, so the parent item's images are
                ' searched.
                If produkt.VariantRodic IsNot Nothing Then
                    produkt = produkt.VariantRodic
                End If
                Dim obrazok As tKatalog.KatalogKartaObrazok = (From i In produkt.Obrazky(dp.CestaPreObrazky)
                                                               Where i.ID = OidObrazok
                                                               Select i).FirstOrDefault()

                retval = New Tuple(Of MemoryStream, String)(obrazok?.VratStream(), obrazok?.TypSuboru)
            End If
        End Using

        Return retval
    End Function

    Private Sub NaplnZoznamObrazkov(zoznamObrazkov As ICollection(Of ProductImage), katalog As tKatalog)
        ' Images are listed from the environment's image path, not from the database.
        For Each x In katalog.Obrazky(dp.CestaPreObrazky)
            Dim productImage As New ProductImage
            productImage.ImageId = Retazce.StringToGUID(x.Nazov)
            productImage.Name = x.Nazov
            productImage.Size = x.Velkost
            productImage.Width = x.Sirka
            productImage.Height = x.Vyska
            productImage.DateChanged = x.DatumZmeny

            zoznamObrazkov.Add(productImage)
        Next
    End Sub

    Private Sub NaplnZoznamSklKariet(zoznamSkladov As ICollection(Of ProductStock), katalog As tKatalog)

        ' Queries through the catalog item's own unit of work and, unlike DajKarty, includes cards
        ' from all warehouses, not only the export ones.
        Dim skladKartyQ As IQueryable(Of tKarta) = From k In CType(katalog, XpoEcoSun).Uow.Query(Of tKarta)
                                                   Where k.Katalog.Oid = katalog.Oid
                                                   Select k

        ' The projection is built in the query, so only the listed columns are materialized.
        Dim skladKarty As List(Of ProductStock) = (From k In skladKartyQ
                                                   Select New ProductStock With {
                                                        .WarehouseCode = k.Sklad.Cislo,
                                                        .Disposable = k.DisponibilnyStav,
                                                        .StockLevel = k.Stav,
                                                        .KartaOid = k.Oid,
                                                        .Typ = k.Typ,
                                                        .Contracted = k.Kontrahovane
                                                       }
            ).ToList()

        For Each kx In skladKarty
            zoznamSkladov.Add(kx)
        Next

    End Sub

    ''' <summary>
    ''' Adds the Slovak texts first, then four entries with an empty language code, each carrying
    ''' one of JazykNazov1 to JazykNazov4 and no descriptions.
    ''' </summary>
    Private Sub NaplnZoznamPrekladov(zoznamPrekladov As ICollection(Of ProductTranslation), katalog As tKatalog)
        zoznamPrekladov.Add(New ProductTranslation With {
                .Language = "sk",
                .DisplayName = katalog.Nazov,
                .Description = katalog.Nazov2,
                .DescriptionShort = katalog.Nazov3
                })

        zoznamPrekladov.Add(New ProductTranslation With {
                .Language = "",
                .DisplayName = katalog.JazykNazov1,
                .Description = "",
                .DescriptionShort = ""
                })


        zoznamPrekladov.Add(New ProductTranslation With {
                .Language = "",
                .DisplayName = katalog.JazykNazov2,
                .Description = "",
                .DescriptionShort = ""
                })


        zoznamPrekladov.Add(New ProductTranslation With {
                .Language = "",
                .DisplayName = katalog.JazykNazov3,
                .Description = "",
                .DescriptionShort = ""
                })


        zoznamPrekladov.Add(New ProductTranslation With {
                .Language = "",
                .DisplayName = katalog.JazykNazov4,
                .Description = "",
                .DescriptionShort = ""
                })
    End Sub

    Private Sub NaplnZoznamCien(zoznamCien As ICollection(Of ProductCustomerPrice), kk As KatalogKarta)
        ' clsCenyStav works out per-customer prices for this card and catalog item within the web
        ' shop; each becomes a Standard-type customer price.
        Dim cs As New clsCenyStav(kk.Karta.Katalog, kk.Karta, dp.WebObchod)
        For Each oc As clsCenyStav.clsOdberatelCena In cs.OdberateliaCeny
            Dim zc As New ProductCustomerPrice With {
                .PriceType = ProductPriceType.Standard,
                .Price = oc.CenaBezDPH,
                .PriceVAT = oc.CenaDPH,
                .CustomerId = oc.Oid,
                .CustomerRegistrationNumber = oc.ICO
                }
            zoznamCien.Add(zc)
        Next
    End Sub

    Private Sub NaplnZoznamKategorii(zoznamKategorii As ICollection(Of Guid), katalog As tKatalog)
        ' CheckedOid holds category GUIDs separated by semicolons; an empty value yields no
        ' categories.
        If String.IsNullOrEmpty(katalog.CheckedOid) Then Exit Sub
        Dim l() As String = katalog.CheckedOid.Split(";"c)
        ' Guid.Parse throws on any malformed segment. Example: "a1…;b2…;" splits into three parts,
        ' and the empty third part makes the parse fail.
        For Each k As String In l
            zoznamKategorii.Add(Guid.Parse(k))
        Next
    End Sub

    Private Sub NaplnZoznamVariantov(variants As List(Of ProductVariant), katalog As tKatalog)
        ' Only identifying fields of each variant are copied; prices and stock are not.
        For Each var As tKatalog In katalog.Varianty
            Dim productvar As New ProductVariant With {
                .Code = var.Cislo,
                .Name = var.Nazov,
                .VariantId = var.Oid,
                .EAN = var.EAN,
                .CatalogCode = var.KatalogoveCislo
            }
            variants.Add(productvar)
        Next
    End Sub

    ''' <summary>
    ''' Holds the card chosen for a catalog item in DajKarty.
    ''' </summary>
    Private Class KatalogKarta
        Public Karta As tKarta
    End Class

#Region " Pomocne pre nacenovanie tovarov "
    ''' <summary>
    ''' The catalog and card overloads let DajProdukt pick the price source by warehouse type.
    ''' </summary>
    Private Function DajNajlepsiuCenuSDPH(katalog As tKatalog) As Decimal
        Dim retval As Decimal = katalog.NajlepsiaCena
        Return retval
    End Function
    Private Function DajNajlepsiuCenuSDPH(karta As tKarta) As Decimal
        Dim retval As Decimal = karta.NajlepsiaCena
        Return retval
    End Function

    ''' <summary>
    ''' The VAT-free price is calculated top-down from the VAT price as a retail price with normal
    ''' rounding, and the result is read from bdph after the call.
    ''' </summary>
    Private Function DajNajlepsiuCenuBezDPH(DphSadzba As tDphSadzba, sdph As Decimal) As Decimal
        Dim bdph As Decimal = 0
        PrepoctyOasis.VypocitajCenyZhora(bdph, sdph, DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.Normalne, False)
        Return bdph
    End Function

    Private Function DajDefaultCenuBezDPH(katalog As tKatalog) As Decimal
        Dim retval As Decimal
        retval = katalog.PlatnaCenaBezDPH
        Return retval
    End Function
    Private Function DajDefaultCenuSDPH(katalog As tKatalog) As Decimal
        Dim retval As Decimal
        retval = katalog.PlatnaCenaSDPH
        Return retval
    End Function

    Private Function DajDefaultCenuBezDPH(karta As tKarta) As Decimal
        Dim retval As Decimal
        retval = karta.PlatnaCenaBezDPH
        Return retval
    End Function
    Private Function DajDefaultCenuSDPH(karta As tKarta) As Decimal
        Dim retval As Decimal
        retval = karta.PlatnaCenaSDPH
        Return retval
    End Function

    Private Function DajDefaultPriceType(katalog As tKatalog) As ProductPriceType
        ' The member name is built from the price level. Example: HladinaCeny "1" reads DruhCeny1.
        ' AHP maps to Introduction, VO to Sale and Zlava to Discount; any other value falls back
        ' to Standard.
        Select Case CType(katalog.GetMemberValue("DruhCeny" & dp.HladinaCeny), eDruhCeny)
            Case eDruhCeny.Standard
                Return ProductPriceType.Standard
            Case eDruhCeny.AHP
                Return ProductPriceType.Introduction
            Case eDruhCeny.VO
                Return ProductPriceType.Sale
            Case eDruhCeny.Zlava
                Return ProductPriceType.Discount
        End Select
        Return ProductPriceType.Standard
    End Function

    Private Function DajDefaultPriceType(karta As tKarta) As ProductPriceType
        ' Same mapping as the catalog overload, but it reads the card member with the suffix
        ' Neviazana, for example DruhCeny1Neviazana.
        Select Case CType(karta.GetMemberValue("DruhCeny" & dp.HladinaCeny & "Neviazana"), eDruhCeny)
            Case eDruhCeny.Standard
                Return ProductPriceType.Standard
            Case eDruhCeny.AHP
                Return ProductPriceType.Introduction
            Case eDruhCeny.VO
                Return ProductPriceType.Sale
            Case eDruhCeny.Zlava
                Return ProductPriceType.Discount
        End Select
        Return ProductPriceType.Standard
    End Function
#End Region
End Class
