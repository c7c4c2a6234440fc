' Builds Shoptet export items from catalogue cards (tKarta), their catalogue records (tKatalog)
' and the web shop settings in WebZaznam. DajShopItem maps the fields of one item.
' DajShopItemSVariantami calls it once for a parent item and once more for each variant card,
' collecting the results in VARIANTS. Almost every write goes through NastavItemProperty or is
' guarded by ExportovatItemProperty, so a tag is filled only when its exportovaneTagy entry has
' Exportovat set, and values are assigned by property name through reflection. DajMenuExportu
' decides the currency, and NAME, CODE and purchase-price conversion all depend on that choice.
Imports ObneDor.EcoSun.Data.Eshopy
Imports ObneDor.EcoSun.Data.Shoptet
Imports ObneDor.Fw.Data
Imports System.Reflection
Imports ObneDor.EcoSun.Data.Vykazy
Imports ObneDor.Fw.Data.XPUtils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.Windows.Forms

Partial Public Class WebObchodShoptet
    Inherits WebObchodBase

#Region "Vyhladanie UControls"

    ''' <summary>
    ''' Depth-first, pre-order search. Each child's name is checked before its own children are
    ''' searched, so the first match in that order wins. The parent passed in is never compared
    ''' itself, and Nothing is returned when no descendant has the name.
    ''' </summary>
    Private Function NajdiUPanelPomocoulControls(parent As Control, name As String) As Control

        For Each c As Control In parent.Controls
            If c.Name = name Then
                Return c
            End If

            Dim control = NajdiUPanelPomocoulControls(c, name)
            If control IsNot Nothing Then
                Return control
            End If
        Next

        Return Nothing

    End Function

#End Region

#Region "Generovanie Item so vsetkymi hodnotami"

    ''' <summary>
    ''' The outer item is built as a variant wrapper, so only NAME and WARRANTY are filled. Each
    ''' entry in VARIANTS is a full item built with jeVariant set, and each carries one "Názov"
    ''' parameter. Under Beltarel that parameter is Jazyk4Nazov2. Otherwise the parent row uses
    ''' DajNAME and each variant uses CisloVariantKod.
    ''' </summary>
    Private Function DajShopItemSVariantami(karty As List(Of tKarta), VariantRodic As tKarta,
                                            varianty As IQueryable(Of tKarta)) As tWebObchodExportovanyTag.ShoptetKarty.ShopItem

        Dim item = DajShopItem(karty, False, True)

        ' When VARIANTS is not an exported tag, the wrapper is returned without any variant rows.
        If ExportovatItemProperty(item, "VARIANTS") Then

            item.VARIANTS = New List(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem)

            ' Unless grouped cards are exported as variants, the parent card itself becomes the
            ' first variant row. Its CODE stays Katalog.Cislo, because NastavCODE runs here
            ' without the variant flag.
            If Not WebZaznam.KartyExportovatSkupinoveKartyAkoVarianty Then

                Dim variantyRodic = DajShopItem(New List(Of tKarta) From {VariantRodic}, True)
                variantyRodic.PARAMETERS = New List(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem.PARAMETER)

                Dim parameterNAME As New tWebObchodExportovanyTag.ShoptetKarty.ShopItem.PARAMETER
                parameterNAME.NAME = "Názov"
                If ADE.SpolocneAppDataEcoSun.Beltarel Then
                    parameterNAME.VALUE = VariantRodic.Katalog.Jazyk4Nazov2
                Else
                    parameterNAME.VALUE = DajNAME(VariantRodic.Katalog)
                End If

                variantyRodic.PARAMETERS.Add(parameterNAME)

                item.VARIANTS.Add(variantyRodic)

            End If

            ' varianty is an IQueryable, so the query runs when this loop starts enumerating it.
            For Each var In varianty

                Dim [variant] = DajShopItem(New List(Of tKarta) From {var}, True)

                ' Overwrites the CODE set inside DajShopItem with VariantKod. Under Evmevia,
                ' VariantKod goes to PRODUCT_NUMBER instead.
                NastavCODE([variant], var, True)

                [variant].PARAMETERS = New List(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem.PARAMETER)

                Dim parameter As New tWebObchodExportovanyTag.ShoptetKarty.ShopItem.PARAMETER
                parameter.NAME = "Názov"
                If ADE.SpolocneAppDataEcoSun.Beltarel Then
                    parameter.VALUE = var.Katalog.Jazyk4Nazov2
                Else
                    parameter.VALUE = var.Katalog.CisloVariantKod
                End If

                [variant].PARAMETERS.Add(parameter)

                item.VARIANTS.Add([variant])

            Next

        End If


        Return item

    End Function

    ''' <summary>
    ''' Only karty.First supplies the data, and the rest of the list is used only to split stock by
    ''' warehouse. An empty list makes First throw. jeVariant skips NAME and WARRANTY, and
    ''' jeVariantWrapper skips everything else.
    ''' </summary>
    Private Function DajShopItem(karty As List(Of tKarta), Optional jeVariant As Boolean = False, Optional jeVariantWrapper As Boolean = False) As tWebObchodExportovanyTag.ShoptetKarty.ShopItem

        Dim karta As tKarta = karty.First
        Dim kat As tKatalog = karta.Katalog


        Dim shopItem As New tWebObchodExportovanyTag.ShoptetKarty.ShopItem

        If Not jeVariant Then
            NastavItemProperty(shopItem, "NAME", DajNAME(kat))
            ' A Reklamacia value of 24, for example, gives "24 mesiacov".
            NastavItemProperty(shopItem, "WARRANTY", $"{NastaveniaGlobalFenrevel.Reklamacia} mesiacov")
        End If

        If Not jeVariantWrapper Then

            NastavCODE(shopItem, karta)

            ' A missing Mj yields Nothing, which NastavItemProperty ignores, so UNIT stays unset.
            NastavItemProperty(shopItem, "UNIT", kat.Mj?.Kod)


            NastavItemProperty(shopItem, "SHORT_DESCRIPTION", kat.Popis)

            If kat.EshopPopisRtf IsNot Nothing Then
                If ExportovatItemProperty(shopItem, "DESCRIPTION") Then
                    ' The hidden RichTextBox only converts the RTF description to plain text.
                    Dim tmp As New RichTextBox
                    tmp.Rtf = kat.EshopPopisRtf
                    shopItem.DESCRIPTION = tmp.Text
                    tmp.Dispose()
                End If
            End If


            If ExportovatItemProperty(shopItem, "ITEM_TYPE") Then

                ' Credit amount cards become gift certificates, debit amount cards become
                ' services, and every other card type becomes a product.
                Select Case karta.Typ
                    Case eTypKarty.CastkaKreditovaYYY
                        shopItem.ITEM_TYPE = tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetItemType.gift_certificate
                    Case eTypKarty.CastkaDebetovaXXX
                        shopItem.ITEM_TYPE = tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetItemType.service
                    Case Else
                        shopItem.ITEM_TYPE = tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetItemType.product
                End Select

            End If

            NastavItemProperty(shopItem, "MANUFACTURER", kat.Vyrobca?.Nazov)
            NastavItemProperty(shopItem, "SUPPLIER", kat.HlavnyDodavatel?.Organizacia?.Nazov)
            NastavItemProperty(shopItem, "EXTERNAL_CODE", kat.KatalogoveCislo)

            NastavItemProperty(shopItem, "EAN", kat.EAN)

            If ExportovatItemProperty(shopItem, "CATEGORIES") Then

                ' The category source depends on the shop setting. If the chosen source has no
                ' usable names, CATEGORIES stays Nothing instead of becoming an empty list.
                Select Case WebZaznam.ObjExportovanieKategorie
                    Case tWebObchod.eExportovanieKategorie.StromMultikategorii

                        ' The multi-category tree is consulted only when the catalogue's
                        ' CheckedOid is not empty.
                        If kat.CheckedOid.IsNotEmpty Then

                            Dim categories = (New tKategorieStromHelper).DajMultikategorieKataloguVEshopovomFormate(kat)

                            If categories.Any Then
                                shopItem.CATEGORIES = New List(Of String)

                                For Each category In categories
                                    shopItem.CATEGORIES.Add(category)
                                Next
                            End If
                        End If

                    Case tWebObchod.eExportovanieKategorie.SkupinaNazov

                        If Not String.IsNullOrEmpty(kat.KartaSkupina?.Nazov) Then
                            shopItem.CATEGORIES = New List(Of String)
                            Dim gg = kat.KartaSkupina.Nazov

                            shopItem.CATEGORIES.Add(gg)
                        End If


                    Case tWebObchod.eExportovanieKategorie.Kategorie1az5
                        Dim kategorie = {kat.Kategoria1?.Nazov, kat.Kategoria2?.Nazov, kat.Kategoria3?.Nazov, kat.Kategoria4?.Nazov, kat.Kategoria5?.Nazov}
                        ' Null and blank names are dropped, order is kept, and values are not
                        ' trimmed. For example, {"A", Nothing, " ", "B", Nothing} becomes {"A",
                        ' "B"}.
                        kategorie = kategorie.Where(Function(f) f IsNot Nothing AndAlso f.Trim.IsNotEmpty).ToArray
                        If kategorie.Length > 0 Then
                            shopItem.CATEGORIES = New List(Of String)

                            For Each kategoria In kategorie
                                shopItem.CATEGORIES.Add(kategoria)
                            Next
                        End If


                End Select

            End If


            ' If Parametre is Nothing, the lifted comparison yields Nothing, and If treats that as
            ' False.
            If kat.Parametre?.Count > 0 Then
                If ExportovatItemProperty(shopItem, "INFORMATION_PARAMETERS") Then

                    shopItem.INFORMATION_PARAMETERS = New List(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem.INFORMATION_PARAMETER)

                    For Each param In kat.Parametre
                        Dim hodnota As New tWebObchodExportovanyTag.ShoptetKarty.ShopItem.INFORMATION_PARAMETER

                        hodnota.NAME = param.Parameter.Parameter
                        hodnota.VALUE = param.Hodnota

                        shopItem.INFORMATION_PARAMETERS.Add(hodnota)
                    Next

                End If

            End If


            ' LOGISTIC is created only for a non-zero weight, so a weight of zero leaves it
            ' absent.
            If kat.Hmotnost <> 0D Then
                If ExportovatItemProperty(shopItem, "LOGISTIC") Then
                    shopItem.LOGISTIC = New tWebObchodExportovanyTag.ShoptetKarty.ShopItem.LogisticClass
                    shopItem.LOGISTIC.WEIGHT = DajCDec(kat.Hmotnost)
                End If
            End If


            Dim stockExporter = Sub(alebo_karta As tKarta, alebo_sklad As tWebObchodExportovanyTag.ShoptetKarty.ShopItem.StockClass.WAREHOUSE, alebo_karty As List(Of tKarta))
                                End Sub

            If ExportovatItemProperty(shopItem, "STOCK") Then
                shopItem.STOCK = New tWebObchodExportovanyTag.ShoptetKarty.ShopItem.StockClass
                If karty.Count > 1 Then

                    If WebZaznam.KartyExportStavyNerozpisovatPoSkladoch Then

                        stockExporter.Invoke(Nothing, Nothing, karty)

                    Else

                        ' With several cards and per-warehouse output, each card adds one
                        ' WAREHOUSE named after its Sklad.
                        shopItem.STOCK.WAREHOUSES = New List(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem.StockClass.WAREHOUSE)

                        For Each k In karty

                            Dim sklad As New tWebObchodExportovanyTag.ShoptetKarty.ShopItem.StockClass.WAREHOUSE
                            sklad.NAME = k.Sklad.Nazov

                            stockExporter.Invoke(k, sklad, Nothing)

                            shopItem.STOCK.WAREHOUSES.Add(sklad)

                        Next

                    End If

                Else
                    stockExporter.Invoke(karta, Nothing, Nothing)
                End If

            End If

            NastavItemProperty(shopItem, "CURRENCY", DajMenuExportu(kat))

            ' The price level is a number. Level 3, for example, reads member "CenaBezDph3", or
            ' "CenaBezDph3Neviazana" when the card's warehouse is unbound.
            Dim exportovatCenu = CInt(WebZaznam.KartyExpCena)
            Dim ExpJednotka = String.Empty
            Dim parent As XpoEcoSunStav
            ' For an unbound warehouse, prices are read from the card itself with the "Neviazana"
            ' suffix. Otherwise they are read from the catalogue record.
            If karta.Sklad.Neviazany Then
                ExpJednotka = "Neviazana"
                parent = karta
            Else
                parent = kat
            End If


            Dim sadzba As Decimal

            ' The shop's own base or reduced VAT rate replaces the catalogue rate of the same
            ' type. Any other type uses the catalogue percent. Without a DphSadzba, sadzba stays 0
            ' and the gross price equals the net price.
            If kat.DphSadzba IsNot Nothing Then

                If WebZaznam.SadzbaDphZakladna IsNot Nothing AndAlso kat.DphSadzba.TypDph = VatType.Základná Then
                    sadzba = WebZaznam.SadzbaDphZakladna.Percento
                ElseIf WebZaznam.SadzbaDphZnizena IsNot Nothing AndAlso kat.DphSadzba.TypDph = VatType.Znížená Then
                    sadzba = WebZaznam.SadzbaDphZnizena.Percento
                Else
                    sadzba = kat.DphSadzba.Percento
                End If

            End If

            Dim cena As Decimal
            Dim cenaDph As Decimal

            cena = (parent.GetMemberValue($"CenaBezDph{exportovatCenu}{ExpJednotka}").ToString).ToDecimal

            ' Derives cenaDph from the net cena and sadzba. BezDph marks cena as the input, and no
            ' rounding is applied.
            PrepoctyOasis.VypocitajCenyZdola(cena, cenaDph, sadzba, eCharakterCeny.BezDph, RoundingMode.Ziadne, False)

            NastavItemProperty(shopItem, "PRICE_VAT", DajCDec(cenaDph))

            ' Copies the already formatted PRICE_VAT string. If PRICE_VAT is not exported it is
            ' Nothing, so STANDARD_PRICE is skipped as well.
            NastavItemProperty(shopItem, "STANDARD_PRICE", shopItem.PRICE_VAT)

            ' Under Alderio the VAT percent comes from the catalogue rate, not from the
            ' shop-adjusted sadzba.
            If ADE.SpolocneAppDataEcoSun.Alderio Then

                NastavItemProperty(shopItem, "PRICE", DajCDec(cena))

                NastavItemProperty(shopItem, "VAT", DajCDec(kat.DphSadzba?.Percento))

            End If


            ' Price levels 1 to 8 are copied from stored gross prices without using sadzba. For i
            ' = 3, "PRICE_VAT1" becomes "PRICE_VAT3" and "STANDARD_PRICE1" becomes
            ' "STANDARD_PRICE3". Both tags get the same value.
            For i = 1 To 8

                Dim cena1 As String = DajCDec((parent.GetMemberValue($"CenaDph{i}{ExpJednotka}").ToString).ToDecimal)

                Dim param As String = "PRICE_VAT1".ReplaceLast("1", i.ToString)

                Dim param2 As String = "STANDARD_PRICE1".ReplaceLast("1", i.ToString)


                NastavItemProperty(shopItem, param, cena1)
                NastavItemProperty(shopItem, param2, cena1)

            Next

            ' The purchase price is the first non-zero value in this order: parent "On", parent
            ' plain, catalogue "On", catalogue plain. If all four are zero, it stays 0. When
            ' parent is the catalogue, the last two repeat the first two.
            Dim cenaNakup1 As Decimal = (parent.GetMemberValue($"CenaNakupBezDph{ExpJednotka}").ToString).ToDecimal

            Dim cenaNakup2 As Decimal = (parent.GetMemberValue($"CenaNakupBezDphOn{ExpJednotka}").ToString).ToDecimal

            Dim cenaNakupKat As Decimal = (kat.GetMemberValue("CenaNakupBezDph").ToString).ToDecimal

            Dim cenaNakupKat2 As Decimal = (kat.GetMemberValue("CenaNakupBezDphOn").ToString).ToDecimal

            Dim cenaNakupPokus As Decimal

            If cenaNakup2 <> 0 Then
                cenaNakupPokus = cenaNakup2
            ElseIf cenaNakup1 <> 0 Then
                cenaNakupPokus = cenaNakup1
            ElseIf cenaNakupKat2 <> 0 Then
                cenaNakupPokus = cenaNakupKat2
            ElseIf cenaNakupKat <> 0 Then
                cenaNakupPokus = cenaNakupKat
            End If

            Dim cenaNakupDph As Decimal

            ' The same VAT rate as the sale price turns the net purchase price into a gross one.
            PrepoctyOasis.VypocitajCenyZdola(cenaNakupPokus, cenaNakupDph, sadzba, eCharakterCeny.BezDph, RoundingMode.Ziadne, False)


            NastavItemProperty(shopItem, "PURCHASE_PRICE", DajCDec(cenaNakupDph))

            ' Only for CZK output with a non-zero middle rate, the exported purchase price is
            ' multiplied by that rate. For example, 10 with Stred 25 becomes 250 before DajCDec
            ' formats it.
            If Not String.IsNullOrEmpty(shopItem.PURCHASE_PRICE) AndAlso shopItem.PURCHASE_PRICE.ToDecimal <> 0 Then
                If shopItem.CURRENCY = tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency.CZK Then
                    Dim kurz = GetExchangeRate(kat.Uow, shopItem.CURRENCY)
                    If kurz IsNot Nothing AndAlso kurz.Stred <> 0D Then
                        NastavItemProperty(shopItem, "PURCHASE_PRICE", DajCDec(shopItem.PURCHASE_PRICE.ToDecimal * kurz.Stred))
                    End If
                End If
            End If

        End If

        Return shopItem

    End Function

    ''' <summary>
    ''' Nothing and empty strings are ignored, so a tag that was set earlier keeps its value.
    ''' Non-string values are passed to SetValue unchanged. A name with no exportovaneTagy entry
    ''' gives False from FirstOrDefault, so it is never set.
    ''' </summary>
    Private Sub NastavItemProperty(item As tWebObchodExportovanyTag.ShoptetKarty.ShopItem, propertyName As String, hodnota As Object)

        If hodnota IsNot Nothing AndAlso (Not TypeOf hodnota Is String OrElse hodnota.ToString.IsNotEmpty) Then
            Dim property1 = shopItemType.GetProperty(propertyName)
            'nastav hodnotu iba pri exportovanych tagoch
            Dim exportovane = exportovaneTagy.Where(Function(t) t.Nazov = propertyName).Select(Function(t) t.Exportovat).FirstOrDefault
            If exportovane Then
                property1.SetValue(item, hodnota, Nothing)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Used before building nested values such as lists, LOGISTIC and STOCK, which are assigned
    ''' directly instead of through NastavItemProperty.
    ''' </summary>
    Private Function ExportovatItemProperty(item As tWebObchodExportovanyTag.ShoptetKarty.ShopItem, propertyName As String) As Boolean

        Dim property1 = shopItemType.GetProperty(propertyName)

        Dim exportovane = exportovaneTagy.Where(Function(t) t.Nazov = propertyName).Select(Function(t) t.Exportovat).FirstOrDefault

        Return exportovane

    End Function

    ''' <summary>
    ''' Same rule as the ShopItem overload, but the property is resolved on the runtime type of
    ''' objekt. Calls with a typed ShopItem bind to the other overload.
    ''' </summary>
    Private Sub NastavItemProperty(objekt As Object, propertyName As String, hodnota As Object)

        If hodnota IsNot Nothing AndAlso (Not TypeOf hodnota Is String OrElse hodnota.ToString.IsNotEmpty) Then
            Dim itemType As Type = objekt.GetType
            Dim property1 = itemType.GetProperty(propertyName)
            Dim exportovane = exportovaneTagy.Where(Function(t) t.Nazov = propertyName).Select(Function(t) t.Exportovat).FirstOrDefault
            If exportovane Then
                property1.SetValue(objekt, hodnota, Nothing)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Variant rows use VariantKod and other rows use Katalog.Cislo. Evmevia then changes which tag
    ''' receives that number.
    ''' </summary>
    Private Sub NastavCODE(ByRef shopItem As tWebObchodExportovanyTag.ShoptetKarty.ShopItem, k As tKarta, Optional jeVariant As Boolean = False)

        Dim cislo As String

        If jeVariant Then
            cislo = k.Katalog.VariantKod
        Else
            cislo = k.Katalog.Cislo
        End If


        ' Under Evmevia, CODE holds the catalogue Oid and the number moves to PRODUCT_NUMBER.
        If k.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evmevia Then

            NastavItemProperty(shopItem, "PRODUCT_NUMBER", cislo)
            NastavItemProperty(shopItem, "CODE", k.Katalog.Oid.ToString)

        Else

            NastavItemProperty(shopItem, "CODE", cislo)

        End If

    End Sub

    ''' <summary>
    ''' Supplies NAME for ordinary items and the "Názov" parameter of the parent variant row outside
    ''' Beltarel.
    ''' </summary>
    Private Function DajNAME(kat As tKatalog) As String

        Dim nazov As String = kat.Nazov

        ' Nazov2 is used only for CZK exports under Evmevia, and Nazov is used when Nazov2 is
        ' empty.
        If kat.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evmevia AndAlso DajMenuExportu(kat) = tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency.CZK Then
            nazov = kat.Nazov2
        End If

        If nazov.IsEmpty Then
            nazov = kat.Nazov
        End If

        Return nazov

    End Function

    ''' <summary>
    ''' Under Evmevia, a shop name containing "CZ" in any letter case forces CZK. Otherwise the
    ''' currency code of the shop's Mena is parsed into the enum, with letter case significant. No
    ''' Mena, or a code the enum does not know, falls back to EUR.
    ''' </summary>
    Private Function DajMenuExportu(kat As tKatalog) As tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency

        If kat.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evmevia AndAlso WebZaznam.Nazov.ToUpper.Contains("CZ") Then
            Return tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency.CZK
        Else

            Dim mena As tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency

            If WebZaznam.Mena IsNot Nothing Then

                If System.Enum.TryParse(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency)(WebZaznam.Mena.KodMeny, mena) Then
                    Return mena
                End If

            End If

        End If
        Return tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency.EUR

    End Function

#End Region

#Region "Funkcie pre vedomosti importovania vysledkov po exporte"



#End Region


End Class
