' Turns one catalog entry (tKatalog) and its linked records into an export Product, covering
' identity, tags, units, categories, stock, images, variants and several price lists. DajProdukt
' drives the work and hands all pricing to NaplnCeny. NaplnCeny gets the main price from
' NaplnCenu, other price levels from NaplnOstatneCeny, optional fixed-percent discount prices, and
' per-customer prices. NaplnCenu picks its source in a fixed order: a set card priced from its
' components, then an unbound stock card, then the catalog entry itself. The calls share the
' active CenyNaKarte through katalog.Uow.PomocnyObjekt, so NaplnCeny and NaplnOstatneCeny set or
' restore it around their calls; rounding follows Zaokruhlenie.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.PrepoctyOasis


Partial Public Class ProductHelper
    Inherits ProductHelperBase

#Region "Cez Uow"

    ''' <summary>
    ''' Builds one Product from a catalog entry. neviazana tells NaplnCeny to look for an unbound
    ''' stock card for this entry and price from it instead of from the entry.
    ''' </summary>
    Private Function DajProdukt(katalog As tKatalog, uow As UnitOfWorkEcoSun, Optional neviazana As Boolean = False) As Product
        Dim o As Product
        Dim m As ProductManufacturer = Nothing
        ' Manufacturer stays Nothing when the entry has no producer, so consumers of Product must
        ' accept a missing manufacturer.
        If (katalog.Vyrobca IsNot Nothing) Then
            m = New ProductManufacturer With {
                .ManufacturerId = katalog.Vyrobca.Oid,
                .Name = katalog.Vyrobca.Nazov
            }
        End If

        ' When dp.Baz is set, a non-empty Nazov2 replaces Nazov as the main name. IsCommodity
        ' falls back to False when no customs tariff is linked.
        o = New Product With {
            .ProductId = katalog.Oid,
            .ProductCode = katalog.Cislo,
            .Name = If(dp.Baz AndAlso katalog.Nazov2.IsNotEmpty, katalog.Nazov2, katalog.Nazov),
            .Name2 = katalog.Nazov2,
            .Name3 = katalog.Nazov3,
            .EAN = katalog.EAN,
            .CatalogNumber = katalog.KatalogoveCislo,
            .JKPOV = katalog.JKPOV,
            .Manufacturer = m,
            .Unit = katalog?.MJ?.Kod,
            .Weight = katalog.Hmotnost,
            .IsGroupProduct = katalog.Skupinova,
            .ApplyNoDiscounts = katalog.NieZlavy,
            .IsCommodity = If(katalog.ColnySadzobnik IsNot Nothing, katalog.ColnySadzobnik.Komodita, False)
        }

        ' An empty Guid means the entry has no group parent, so GroupParentId keeps its default.
        If katalog.SkupinovaOid <> Guid.Empty Then
            o.GroupParentId = katalog.SkupinovaOid
        End If
        PriradNetBizADalsiePolia(o, katalog)

        o.HtmlDescription = katalog.PoznamkaHtml
        o.StavProduktuNaEshope = katalog.EshopStavProduktu

        If katalog.KartaSkupina IsNot Nothing Then
            o.ProductGroup = New ProductGroup With {
                .ProductGroupId = katalog.KartaSkupina?.Oid,
                .Code = katalog.KartaSkupina?.Skupina,
                .Name = katalog.KartaSkupina?.Nazov
            }
        End If

        o.Category1 = katalog.Kategoria1?.Nazov
        o.Category2 = katalog.Kategoria2?.Nazov
        o.Category3 = katalog.Kategoria3?.Nazov
        o.Category4 = katalog.Kategoria4?.Nazov
        o.Category5 = katalog.Kategoria5?.Nazov

        ' A missing VAT rate is exported as 0 percent.
        o.VATRate = If(katalog.DphSadzba Is Nothing, 0D, katalog.DphSadzba.Percento)

        NaplnZoznamSklKariet(o.Stock, katalog.Oid, uow)

        ' Every price list on the product comes from this call. neviazana only decides whether an
        ' unbound stock card may replace the entry as the price source.
        NaplnCeny(o, katalog, neviazana)

        ' Drarolin also fills FilterCategories.
        If dp.Drarolin Then
            NaplnZoznamFilterKategorii(o.Categories, o.FilterCategories, katalog)
        Else
            NaplnZoznamKategorii(o.Categories, katalog)
        End If

        ' The issue unit becomes the single SecondaryUnit, while the extra units flagged for the
        ' shop are appended to Units.
        NaplnVydajovuMJ(o, katalog)
        NaplnVedlajsieMJ(o, katalog)

        NaplnZoznamObrazkov(o.Images, katalog)

        NaplnZoznamVariantov(o.Variants, katalog)

        Return o
    End Function

    ''' <summary>
    ''' Leaves SecondaryUnit unset when the entry has no issue unit. The operator is "*" only for
    ''' Krát; every other function is written as "/".
    ''' </summary>
    Private Sub NaplnVydajovuMJ(p As Product, katalog As tKatalog)
        If katalog.VydajovaMJ IsNot Nothing Then
            p.SecondaryUnit = New SecondaryUnit With {
                .Unit = katalog.VydajovaMJ.MJ.Kod,
                .ReferenceUnit = katalog.VydajovaMJ.ReferencnaMJ.Kod,
                .Constant = katalog.VydajovaMJ.Konstanta,
                .Operator = If(katalog.VydajovaMJ.Funkcia = eFunkciaMJ.Krát, "*", "/"),
                .Type = katalog.VydajovaMJ.Typ
            }
        End If
    End Sub

    Private Sub NaplnVedlajsieMJ(p As Product, katalog As tKatalog)
        ' Only units marked ExportNaEshop are taken. Each one is appended, so filling the same
        ' product twice would duplicate the list.
        For Each MjPv As tMjPV In katalog.VsetkyMJ.Where(Function(x) x.ExportNaEshop)
            Dim SeMJ As New SecondaryUnit With {
                .Unit = MjPv.MJ.Kod,
                .ReferenceUnit = MjPv.ReferencnaMJ.Kod,
                .Constant = MjPv.Konstanta,
                .Operator = If(MjPv.Funkcia = eFunkciaMJ.Krát, "*", "/"),
                .Type = MjPv.Typ
            }
            p.Units.Add(SeMJ)

        Next
    End Sub

    ''' <summary>
    ''' Copies the free tag fields, the four language-version names and DataNo1 one to one, without
    ''' any checks or conversion.
    ''' </summary>
    Private Sub PriradNetBizADalsiePolia(p As Product, katalog As tKatalog)
        p.TagMS = katalog.NBZviacMS
        p.Tag02 = katalog.NBZ_pole02
        p.Tag03 = katalog.NBZ_Pole03
        p.Tag04 = katalog.NBZ_Pole04
        p.Tag05 = katalog.NBZ_Pole05
        p.Tag06 = katalog.NBZ_Pole06
        p.Tag07 = katalog.NBZ_Pole07
        p.Tag08 = katalog.NBZ_Pole08
        p.Tag09 = katalog.NBZ_Pole09
        p.Tag10 = katalog.NBZ_Pole10

        'Nastavenie nazvov z jazykovych mutacii
        p.NameLng1 = katalog.JazykNazov1
        p.NameLng2 = katalog.JazykNazov2
        p.NameLng3 = katalog.JazykNazov3
        p.NameLng4 = katalog.JazykNazov4

        p.DataNo1 = katalog.Dopln_No1

    End Sub

    ''' <summary>
    ''' Fills the main price, last purchase price, other price levels, optional discount prices and
    ''' customer prices. The order matters because the discount prices read p.Price, and the
    ''' customer prices need the main price values and the base CenyNaKarte in PomocnyObjekt.
    ''' </summary>
    Private Sub NaplnCeny(p As Product, katalog As tKatalog, Optional neviazana As Boolean = False)
        'Linq na najdenie skladovej karty
        Dim skladovaKartaNeviazana As tKarta = Nothing
        Dim skladovaKartaSada As tKarta = Nothing
        ' The unbound card is searched only on request. Otherwise it stays Nothing, and NaplnCenu
        ' falls back to the catalog entry.
        If neviazana Then
            'Najdenie skladovej karty
            If dp.Tormero Then
                skladovaKartaNeviazana = zoznamNeviazanychSklKariet.Find(Function(sk) sk.Katalog Is katalog)
            Else
                skladovaKartaNeviazana = zoznamNeviazanychSklKariet.Find(Function(sk) sk.Katalog Is katalog)
            End If
        End If
        ' The set card is always searched. Find returns the first card whose Katalog is this very
        ' object (reference equality), or Nothing.
        If dp.Tormero Then
            skladovaKartaSada = zoznamKarietSady.Find(Function(sk) sk.Katalog Is katalog)
        Else
            skladovaKartaSada = zoznamKarietSady.Find(Function(sk) sk.Katalog Is katalog)
        End If

        ' zakCena holds the base-level price setup and is put back into PomocnyObjekt before the
        ' customer prices are built.
        Dim zakCena As CenyNaKarte = NastavCenyNaKarte(katalog.Uow, dp.ZakladnaHladina, False)

        Dim BezDPH As Decimal
        Dim SDPH As Decimal
        ' NaplnCenu's third ByRef parameter receives the price with VAT, so BezDPH ends up holding
        ' the VAT price and SDPH the net price.
        p.Price = NaplnCenu(katalog, skladovaKartaNeviazana, BezDPH, SDPH, skladovaKartaSada)
        ' The purchase price comes from the unbound card when one was found, otherwise from the
        ' catalog entry.
        If skladovaKartaNeviazana IsNot Nothing Then
            p.LastPurchasePrice = skladovaKartaNeviazana.CenaNakupBezDph
        Else
            p.LastPurchasePrice = katalog.CenaNakupBezDph
        End If
        NaplnOstatneCeny(p, katalog, skladovaKartaNeviazana)

        ' Adds three extra prices at 15, 20 and 25 percent off, each derived from p.Price, which
        ' must already be filled.
        If dp.Belrelin Then
            PridajCenuSoZlavou(p, katalog, 15)
            PridajCenuSoZlavou(p, katalog, 20)
            PridajCenuSoZlavou(p, katalog, 25)
        End If

        katalog.Uow.PomocnyObjekt = zakCena
        ' SDPH and BezDPH are passed in swapped order, which puts the net price back into the
        ' parameter named BezDPH and the VAT price into SDPH.
        NaplnZoznamZakaznickychCien(p, katalog, skladovaKartaNeviazana, SDPH, BezDPH, katalog.ParametrePreCeny.CenaZIndivCennika)


    End Sub

    ''' <summary>
    ''' Adds one discounted price to OtherPrices and uses the discount percent itself as PriceLevel.
    ''' The discount is applied to the unrounded price, which only NaplnCenu's catalog-entry branch
    ''' fills.
    ''' </summary>
    Private Sub PridajCenuSoZlavou(p As Product, katalog As tKatalog, zlava As Decimal)
        Dim CenasDph As Decimal
        Dim CenaBezDph As Decimal

        ' Follows the entry's own CenaVypocet: bottom-up discounts the net price and derives the
        ' VAT price, otherwise the VAT price is discounted and the net price derived.
        If katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
            CenaBezDph = VypocitajZlavuNaCene(p.Price.PriceNezaok, zlava, Zaokruhlenie)
            VypocitajCenyZdola(CenaBezDph, CenasDph, katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
        Else
            CenasDph = VypocitajZlavuNaCene(p.Price.PriceVATNezaok, zlava, Zaokruhlenie)
            VypocitajCenyZhora(CenaBezDph, CenasDph, katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
        End If

        Dim procPrice As New ProductPrice With {
            .PriceType = p.Price.PriceType,
            .Price = CenaBezDph,
            .PriceVAT = CenasDph,
            .BasePrice = p.Price.Price,
            .BasePriceVAT = p.Price.PriceVAT,
            .PriceLevel = CInt(zlava),
            .Currency = p.Price.Currency
            }

        p.OtherPrices.Add(procPrice)
    End Sub

    ''' <summary>
    ''' Returns the price for the level currently in PomocnyObjekt and passes the unrounded VAT and
    ''' net values back through CenasDph and CenaBezDph. A set card wins only when its price comes
    ''' from components, then an unbound card, then the catalog entry.
    ''' </summary>
    Private Function NaplnCenu(katalog As tKatalog, karta As tKarta, ByRef CenasDph As Decimal, ByRef CenaBezDph As Decimal, Optional kartaSada As tKarta = Nothing) As ProductPrice
        Dim zakCena As CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)
        Dim nasiel As Boolean = False
        'teraz ideme pozerat kartu
        NaplnCenu = Nothing
        If kartaSada IsNot Nothing Then
            If (kartaSada.Typ = eTypKarty.Sada Or kartaSada.Typ = eTypKarty.Sada) And (kartaSada.VypocetCenySady = eVypocetCenySady.CenaZKomponent Or kartaSada.VypocetCenySady = eVypocetCenySady.CenaZKomponent) Then
                CenaBezDph = kartaSada.CenaKomponentov
                ' Here VAT is added directly from the rate: a 100 net component price at 20
                ' percent gives 120.
                CenasDph = (1 + katalog.DphSadzba.Percento / 100) * CenaBezDph
                NaplnCenu = New ProductPrice With {
                    .PriceType = DajDefaultPriceType(kartaSada, zakCena),
                    .Price = Zaokruhli(CenaBezDph),
                    .PriceVAT = Zaokruhli(CenasDph),
                    .BasePrice = Zaokruhli(DajDefaultCenuBezDPH(kartaSada)),
                    .BasePriceVAT = Zaokruhli(DajDefaultCenuSDPH(kartaSada)),
                    .PriceLevel = kartaSada.ParametrePreCeny.CenovaHladina,
                    .Currency = kartaSada.ParametrePreCeny.KodMenyZaCenu,
                    .Markup = DajPrirazku(kartaSada)
                    }
                nasiel = True
                'skladova karta skoncila, nasleduje neviazana
            End If
        End If
        ' The set branch did not apply, so the price comes from the unbound card if one was
        ' passed, otherwise from the entry.
        If nasiel = False Then
            If karta IsNot Nothing Then
                ' Records on the shared CenyNaKarte which source was used for this price.
                zakCena.SkladNeviazany = True
                ' With top-down calculation the best price is taken as the VAT price and the net
                ' price is derived; otherwise it is taken as net and VAT is added.
                If dp.CenaVypocet = eDphVypocet.Zhora Then
                    CenasDph = DajNajlepsiuCenu(karta)
                    CenaBezDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenasDph)
                Else
                    CenaBezDph = DajNajlepsiuCenu(karta)
                    CenasDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenaBezDph)
                End If
                NaplnCenu = New ProductPrice With {
                    .PriceType = DajDefaultPriceType(karta, zakCena),
                    .Price = Zaokruhli(CenaBezDph),
                    .PriceVAT = Zaokruhli(CenasDph),
                    .BasePrice = Zaokruhli(DajDefaultCenuBezDPH(karta)),
                    .BasePriceVAT = Zaokruhli(DajDefaultCenuSDPH(karta)),
                    .PriceLevel = karta.ParametrePreCeny.CenovaHladina,
                    .Currency = karta.ParametrePreCeny.KodMenyZaCenu,
                    .Markup = DajPrirazku(karta)
                    }
            Else
                zakCena.SkladNeviazany = False
                If dp.CenaVypocet = eDphVypocet.Zhora Then
                    CenasDph = DajNajlepsiuCenu(katalog)
                    CenaBezDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenasDph)
                Else
                    CenaBezDph = DajNajlepsiuCenu(katalog)
                    CenasDph = DajNajlepsiuCenu2(katalog.DphSadzba, CenaBezDph)
                End If
                ' Only this branch fills PriceNezaok and PriceVATNezaok, the unrounded values
                ' PridajCenuSoZlavou discounts.
                NaplnCenu = New ProductPrice With {
                    .PriceType = DajDefaultPriceType(katalog, zakCena),
                    .Price = Zaokruhli(CenaBezDph),
                    .PriceNezaok = CenaBezDph,
                    .PriceVAT = Zaokruhli(CenasDph),
                    .PriceVATNezaok = CenasDph,
                    .BasePrice = Zaokruhli(DajDefaultCenuBezDPH(katalog)),
                    .BasePriceVAT = Zaokruhli(DajDefaultCenuSDPH(katalog)),
                    .PriceLevel = katalog.ParametrePreCeny.CenovaHladina,
                    .Currency = katalog.ParametrePreCeny.KodMenyZaCenu,
                    .Markup = DajPrirazku(katalog)
                }
            End If
        End If
    End Function

    ''' <summary>
    ''' Picks the markup that matches the card's price level 1 to 8. Any other level gives 0.
    ''' </summary>
    Private Function DajPrirazku(karta As tKarta) As Decimal
        Dim prir = 0.00D
        Select Case karta.ParametrePreCeny.CenovaHladina
            Case eCenoveHladiny.Cena_1
                prir = karta.HodnotaPrirazky1
            Case eCenoveHladiny.Cena_2
                prir = karta.HodnotaPrirazky2
            Case eCenoveHladiny.Cena_3
                prir = karta.HodnotaPrirazky3
            Case eCenoveHladiny.Cena_4
                prir = karta.HodnotaPrirazky4
            Case eCenoveHladiny.Cena_5
                prir = karta.HodnotaPrirazky5
            Case eCenoveHladiny.Cena_6
                prir = karta.HodnotaPrirazky6
            Case eCenoveHladiny.Cena_7
                prir = karta.HodnotaPrirazky7
            Case eCenoveHladiny.Cena_8
                prir = karta.HodnotaPrirazky8
        End Select

        ' Rounds to three decimals, half away from zero, so 12.3455 becomes 12.346.
        Return Math.Round(prir, 3, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Same selection as the card overload, but reads the catalog entry's markups.
    ''' </summary>
    Private Function DajPrirazku(karta As tKatalog) As Decimal
        Dim prir = 0.00D
        Select Case karta.ParametrePreCeny.CenovaHladina
            Case eCenoveHladiny.Cena_1
                prir = karta.HodnotaPrirazky1
            Case eCenoveHladiny.Cena_2
                prir = karta.HodnotaPrirazky2
            Case eCenoveHladiny.Cena_3
                prir = karta.HodnotaPrirazky3
            Case eCenoveHladiny.Cena_4
                prir = karta.HodnotaPrirazky4
            Case eCenoveHladiny.Cena_5
                prir = karta.HodnotaPrirazky5
            Case eCenoveHladiny.Cena_6
                prir = karta.HodnotaPrirazky6
            Case eCenoveHladiny.Cena_7
                prir = karta.HodnotaPrirazky7
            Case eCenoveHladiny.Cena_8
                prir = karta.HodnotaPrirazky8
        End Select

        Return Math.Round(prir, 3, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' The special setting leaves the value untouched. Any other setting uses the enum's numeric
    ''' value as the number of decimals.
    ''' </summary>
    Private Function Zaokruhli(cena As Decimal) As Decimal
        If Zaokruhlenie = eZaokruhlenie.Zaokruhligeneralizuj_bez_desatin Then
            Return cena
        Else
            ' With a setting whose value is 2, 12.345 becomes 12.35, and -12.345 becomes -12.35.
            Return Math.Round(cena, Zaokruhlenie, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary>
    ''' Adds one price per level in HladinyCien, using the same unbound card as the main price.
    ''' </summary>
    Private Sub NaplnOstatneCeny(p As Product, katalog As tKatalog, karta As tKarta)

        ' No extra levels means nothing is added and PomocnyObjekt is left untouched.
        If HladinyCien.Count = 0 Then Return

        Dim cenaBezDPH As Decimal
        Dim cenaDPH As Decimal

        Dim zakCena As CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)

        For Each item As eCenoveHladiny In HladinyCien
            ' Switches the price setup to this level before NaplnCenu reads it.
            NastavCenyNaKarte(katalog.Uow, item, True)
            ' No set card is passed, so set pricing from components applies only to the main
            ' price. The ByRef outputs are discarded.
            Dim cena As ProductPrice = NaplnCenu(katalog, karta, cenaBezDPH, cenaDPH)
            p.OtherPrices.Add(cena)
        Next

        ' Restores the setup that was active before the loop, so later callers see the base level
        ' again.
        katalog.Uow.PomocnyObjekt = zakCena
    End Sub

    ''' <summary>
    ''' Adds one customer price for each customer price that CenyStav reports for this entry and
    ''' card, rounding both values and keeping the customer, establishment and registration number.
    ''' </summary>
    Private Sub NaplnZoznamZakaznickychCien(p As Product, katalog As tKatalog, karta As tKarta, BezDPH As Decimal, SDPH As Decimal, CenaZCennika As Boolean)

        Dim cenyNaKarte As CenyNaKarte = DirectCast(katalog.Uow.PomocnyObjekt, CenyNaKarte)

        If dp.WebObchod.KartyExpCenyOdberatel = False Then
        End If

        For Each ocs As clsCenyStav1.clsOdberatelCena In CenyStav.OdberateliaCeny(katalog, karta, BezDPH, SDPH, CenaZCennika, dp)
            p.CustomerPrices.Add(New ProductCustomerPrice With {
                                 .PriceType =
                                     ocs.DruhCeny,
                                 .Price =
                                     Zaokruhli(ocs.CenaBezDPH),
                                 .PriceVAT =
                                     Zaokruhli(ocs.CenaDPH),
                                 .CustomerId =
                                     ocs.Oid,
                                 .PrevadzkaId =
                                 ocs.OidPrevadzka,
                                 .CustomerRegistrationNumber = ocs.ICO})
        Next
    End Sub

    Private Function DajNajlepsiuCenu(katalog As tKatalog) As Decimal
        Return katalog.NajlepsiaCena

    End Function

    ''' <summary>
    ''' Returns the counterpart of cena: the net price when calculating top-down, otherwise the
    ''' price with VAT. SDph receives whichever price is derived.
    ''' </summary>
    Private Function DajNajlepsiuCenu2(DphSadzba As tDphSadzba, cena As Decimal) As Decimal
        Dim SDph As Decimal = 0D
        If dp.CenaVypocet = eDphVypocet.Zhora Then
            VypocitajCenyZhora(SDph, cena, DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
        Else
            VypocitajCenyZdola(cena, SDph, DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
        End If
        Return SDph
    End Function

    Private Function DajNajlepsiuCenu(karta As tKarta) As Decimal
        Return karta.NajlepsiaCena

    End Function

    ''' <summary>
    ''' Card default prices are returned unrounded; the callers round them with Zaokruhli.
    ''' </summary>
    Private Function DajDefaultCenuBezDPH(karta As tKarta) As Decimal
        Return karta.PlatnaCenaBezDPH
    End Function

    Private Function DajDefaultCenuSDPH(karta As tKarta) As Decimal
        Return karta.PlatnaCenaSDPH
    End Function

    ''' <summary>
    ''' Applies the same rounding as Zaokruhli already here, so the caller's second rounding changes
    ''' nothing.
    ''' </summary>
    Private Function DajDefaultCenuBezDPH(katalog As tKatalog) As Decimal
        Dim cena = katalog.PlatnaCenaBezDPH
        If Zaokruhlenie <> eZaokruhlenie.Zaokruhligeneralizuj_bez_desatin Then
            cena = Math.Round(cena, Zaokruhlenie, MidpointRounding.AwayFromZero)
        End If
        Return cena
    End Function

    Private Function DajDefaultCenuSDPH(katalog As tKatalog) As Decimal
        Return katalog.PlatnaCenaSDPH
    End Function

    ''' <summary>
    ''' Reads the price kind stored on the entry or card for the active level. For an unbound card,
    ''' a level with numeric value 3 reads "DruhCeny3Neviazana".
    ''' </summary>
    Friend Function DajDefaultPriceType(KatOrKarta As XPObjectObneDor, CenyNaKarte As CenyNaKarte) As ProductPriceType
        Dim neviazana = ""
        If TypeOf KatOrKarta Is tKarta Then
            neviazana = "Neviazana"
        End If
        Dim DruhCeny As eDruhCeny = CInt(KatOrKarta.GetMemberValue("DruhCeny" + CInt(CenyNaKarte.CenovaHladina).ToString + neviazana))

        ' When no price list was used, the ?. yields Nothing, the condition counts as False, and
        ' the kind from the record is kept.
        If CenyNaKarte.PouzitaCenaZCennika?.Typ <> tCennik.eTypCennika.CenaZKarty Then
            ' Takes the kind of the first price list whose level matches. If none matches, Nothing
            ' converts to the enum's default value.
            DruhCeny = (From d In zoznamCennikov Where d.Hladina = CenyNaKarte.PouzitaCenaZCennika.PlatiPreCenu).FirstOrDefault?.DruhCeny
        End If
        Return DajProductPriceType(DruhCeny)

    End Function

    ''' <summary>
    ''' Maps the four known kinds; any other value is exported as Standard.
    ''' </summary>
    Private Function DajProductPriceType(DruhCeny As eDruhCeny) As ProductPriceType
        Select Case DruhCeny
            Case eDruhCeny.Bezna
                Return ProductPriceType.Standard
            Case eDruhCeny.Novinka
                Return ProductPriceType.Introduction
            Case eDruhCeny.Vypredaj
                Return ProductPriceType.Sale
            Case eDruhCeny.Zlava
                Return ProductPriceType.Discount
        End Select
        Return ProductPriceType.Standard
    End Function

    ''' <summary>
    ''' Lists the price levels to export in addition to the base level, in order 1 to 8.
    ''' </summary>
    Private Function DajOstatneHladiny(uow As UnitOfWorkEcoSun) As List(Of eCenoveHladiny)
        Dim zoznam = New List(Of eCenoveHladiny)

        Dim zakladna = dp.ZakladnaHladina
        Dim expCeny As String = dp.WebObchod.KartyExpCeny
        ' Normalises an empty setting to "" so every Contains check below simply fails.
        If expCeny.IsEmpty Then expCeny = ""

        With uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis

            ' A level is kept only if it is in use, its digit appears in the export setting, and
            ' it is not the base level. For example, "13" with base Cena_1 yields just Cena_3.
            If .CharakterCeny1 <> eCharakterCeny.Nepoužívať And expCeny.Contains("1") And zakladna <> eCenoveHladiny.Cena_1 Then
                zoznam.Add(eCenoveHladiny.Cena_1)
            End If
            If .CharakterCeny2 <> eCharakterCeny.Nepoužívať And expCeny.Contains("2") And zakladna <> eCenoveHladiny.Cena_2 Then
                zoznam.Add(eCenoveHladiny.Cena_2)
            End If
            If .CharakterCeny3 <> eCharakterCeny.Nepoužívať And expCeny.Contains("3") And zakladna <> eCenoveHladiny.Cena_3 Then
                zoznam.Add(eCenoveHladiny.Cena_3)
            End If
            If .CharakterCeny4 <> eCharakterCeny.Nepoužívať And expCeny.Contains("4") And zakladna <> eCenoveHladiny.Cena_4 Then
                zoznam.Add(eCenoveHladiny.Cena_4)
            End If
            If .CharakterCeny5 <> eCharakterCeny.Nepoužívať And expCeny.Contains("5") And zakladna <> eCenoveHladiny.Cena_5 Then
                zoznam.Add(eCenoveHladiny.Cena_5)
            End If
            If .CharakterCeny6 <> eCharakterCeny.Nepoužívať And expCeny.Contains("6") And zakladna <> eCenoveHladiny.Cena_6 Then
                zoznam.Add(eCenoveHladiny.Cena_6)
            End If
            If .CharakterCeny7 <> eCharakterCeny.Nepoužívať And expCeny.Contains("7") And zakladna <> eCenoveHladiny.Cena_7 Then
                zoznam.Add(eCenoveHladiny.Cena_7)
            End If
            If .CharakterCeny8 <> eCharakterCeny.Nepoužívať And expCeny.Contains("8") And zakladna <> eCenoveHladiny.Cena_8 Then
                zoznam.Add(eCenoveHladiny.Cena_8)
            End If
        End With

        Return zoznam
    End Function

#End Region

End Class
