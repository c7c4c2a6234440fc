' Computes web-shop prices per customer for one catalog item and, when present, its card. It
' returns rows holding net and gross prices for customers whose price differs from the base price.
' The constructor reads global pricing flags and the rounding mode, then PripravZoznamy loads,
' once, the customers with discounts, the customer-discount price lists valid today, their
' catalogs and organizations, and the per-item and per-group discounts. OdberateliaCeny sends each
' customer either through DajCenyPodlaTOZ (price levels and discounts) or through
' DajCenuPreOdberatelazIC (individual price list). Both write organization, branch and level onto
' the shared ParametrePreCeny, price through ProductHelperV2, and finish the other price with
' PrepoctyOasis.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.UnitOfWorkEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Public Class clsCenyStav2

    ''' <summary>
    ''' Web-shop record whose flags (KartyExpCenyOdberatel, KartyExpCenyOdberatelZlavy) and default
    ''' level KartyExpCena choose which pricing paths run.
    ''' </summary>
    Private ReadOnly WebZaznam As tWebObchod
    ''' <summary>
    ''' The three discount flags and the rounding mode are copied into Boolean and enum fields here,
    ''' so later changes to the settings object do not reach this instance. Lists are built at the
    ''' end from price lists valid on the day the instance is created.
    ''' </summary>
    Public Sub New(pProductHelper As ProductHelperV2, pUow As UnitOfWorkEcoSun)
        ph = pProductHelper
        WebZaznam = ph.dp.WebObchod
        Uow = pUow
        GlobalOasis = CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' If the reload throws, the exception is dropped and the settings are read as they are
        ' already loaded.
        Try
            GlobalOasis.DeepReload(False)
        Catch ex As Exception
        End Try
        GlobalOasisOdberatelskaZlavaNaDoklad = GlobalOasis.OdberatelskaZlavaNaDoklad
        GlobalOasisTovarovoOdberatelNaPolozku = GlobalOasis.TovarovoOdberatelNaPolozku
        GlobalOasisUplatDoklZlavuNaIndCennik = GlobalOasis.UplatDoklZlavuNaIndCennik
        Zaokruhlenie = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien

        ' Must run after WebZaznam and Uow are set, because every query in PripravZoznamy filters
        ' by this shop's Oid.
        PripravZoznamy()

    End Sub

    ''' <summary>
    ''' Supplies the data environment (dp) and the price lookups DajNajlepsiuCenu and
    ''' DajDefaultPriceType used by every pricing path.
    ''' </summary>
    Private ReadOnly ph As ProductHelperV2


    ''' <summary>
    ''' One row of the join between a price list's catalogs and its organizations: this organization
    ''' (or branch) has this catalog in a customer-discount price list.
    ''' </summary>
    Public Class clsOdberatelKatalog
        Public Cennik As Guid
        Public Katalog As Guid
        Public Organizacia As Guid
        Public Prevadzka As Guid
    End Class

    ''' <summary>
    ''' Result row handed back by OdberateliaCeny, one per customer whose computed price differs
    ''' from the base price.
    ''' </summary>
    Public Class clsOdberatelCena
        Public Oid As Guid
        Public OidPrevadzka As Guid
        Public ICO As String
        Public CenaDPH As Decimal
        Public CenaBezDPH As Decimal
        Public DruhCeny As eDruhCeny
        Public Hladina As Integer
    End Class

    ''' <summary>
    ''' Discount of one organization either on a goods group (Skupina set) or on a single catalog
    ''' item (Katalog set). PripravZoznamy fills only one of the two, leaving the other Guid.Empty.
    ''' </summary>
    Public Class clsTovarovoOdberatelskaZlava
        Public Oid As Guid
        Public Skupina As Guid
        Public Katalog As Guid
        Public Organizacia As Guid
        Public Zlava As Decimal
        Public Hladina As eCenovaHladina
    End Class

    ''' <summary>
    ''' Customer snapshot used in the pricing loops. Equality and hash depend on Oid only, which is
    ''' what Except in PripravZoznamy relies on to drop duplicates.
    ''' </summary>
    Public Class clsOrganizacia
        Implements IEquatable(Of clsOrganizacia)

        Public Oid As Guid
        Public OidPrevadzka As Guid
        Public ICO As String
        Public Hladina As eAkaCenaOP
        Public Zlava As Decimal

        Public Overrides Function Equals(obj As Object) As Boolean
            Return MyBase.Equals(obj) = True OrElse Oid = CType(obj, clsOrganizacia).Oid
        End Function

        ''' <summary>
        ''' XOR of zero with the Oid hash gives the Oid hash, so equal Oids always hash equally,
        ''' matching both Equals overloads.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim hashresult As Integer
            hashresult = hashresult Xor Oid.GetHashCode
            Return hashresult
        End Function

        Public Overloads Function Equals(other As clsOrganizacia) As Boolean Implements IEquatable(Of clsOrganizacia).Equals
            Return Oid = other.Oid

        End Function
    End Class

#Region "POLOZKY"


    Public Stav As Decimal
    Public Disponibilny As Decimal
    ''' <summary>
    ''' Net prices for the eight price levels, read by index through VratCenaBezDph; CenaDph1 to
    ''' CenaDph8 are the gross counterparts read through VratCenaDph.
    ''' </summary>
    Public CenaBezDph1 As Decimal
    Public CenaBezDph2 As Decimal
    Public CenaBezDph3 As Decimal
    Public CenaBezDph4 As Decimal
    Public CenaBezDph5 As Decimal
    Public CenaBezDph6 As Decimal
    Public CenaBezDph7 As Decimal
    Public CenaBezDph8 As Decimal
    Public CenaDph1 As Decimal
    Public CenaDph2 As Decimal
    Public CenaDph3 As Decimal
    Public CenaDph4 As Decimal
    Public CenaDph5 As Decimal
    Public CenaDph6 As Decimal
    Public CenaDph7 As Decimal
    Public CenaDph8 As Decimal
    Public KomponentyCisla As List(Of String)

#End Region


    Private ZoznamZakaznikov As List(Of clsOrganizacia)
    Private ZoznamKatalog As List(Of Guid)
    ''' <summary>
    ''' Organizations with a customer or group discount in this shop, minus any that also appear in
    ''' ZakazniciCenniky.
    ''' </summary>
    Private ZakazniciOZ As List(Of clsOrganizacia)
    ''' <summary>
    ''' Organizations linked to a customer-discount price list valid today. It stays Nothing when
    ''' the shop has KartyExpCenyOdberatel off, as do ZoznamKatalog, ZakazniciKatalogy and Cenniky.
    ''' </summary>
    Private ZakazniciCenniky As List(Of clsOrganizacia)
    ''' <summary>
    ''' Discounts for the catalog currently being priced, rebuilt at the start of every
    ''' DajCenyPodlaTOZ call and read by DajNajlepsiuCenuSoZlavou.
    ''' </summary>
    Private TovarovoOdbZlavy As List(Of clsTovarovoOdberatelskaZlava)
    Private ZoznamTovarovoOdbZlavy As List(Of clsTovarovoOdberatelskaZlava)
    Private ZakazniciKatalogy As List(Of clsOdberatelKatalog)
    Private Cenniky As List(Of tCennik)
    Private Uow As UnitOfWorkEcoSun
    Private Zaokruhlenie As eZaokruhlenie
    Private GlobalOasis As tNastaveniaOasisGlobal
    Private GlobalOasisOdberatelskaZlavaNaDoklad As Boolean
    Private GlobalOasisTovarovoOdberatelNaPolozku As Boolean
    Private GlobalOasisUplatDoklZlavuNaIndCennik As Boolean
    Private BlokovanaCena As Boolean

    ''' <summary>
    ''' BezDPH and SDPH are the base net and gross prices. The method writes price level and
    ''' organization onto Katalog and Karta parameters while pricing each customer, then resets the
    ''' level to its starting value and clears the organization before returning.
    ''' </summary>
    Public Function OdberateliaCeny(Katalog As tKatalog, Karta As tKarta, BezDPH As Decimal, SDPH As Decimal, CenaZCennika As Boolean, dp As DatoveProstredie) As List(Of clsOdberatelCena)

        ' Kept aside because BezDPH and SDPH are passed ByRef to the helpers and overwritten for
        ' each customer. The originals serve as the reference for the unchanged-price test.
        Dim CenaBezDphold As Decimal = BezDPH
        Dim CenaDphold As Decimal = SDPH
        Dim Vrat As New List(Of clsOdberatelCena)

        Dim HladinaPovodna As eCenoveHladiny = Katalog.ParametrePreCeny.CenovaHladina
        Dim HladinaPovodnaKarta As eCenoveHladiny = eCenoveHladiny.Cena_1
        ' Without a card, the card's starting level stays Cena_1 and is never written back.
        If Karta IsNot Nothing Then HladinaPovodnaKarta = Karta.ParametrePreCeny.CenovaHladina

        ' With dp.Telbevel, customers with discounts and customers with price lists go through
        ' DajCenyPodlaTOZ in one pass, with no individual-price-list check.
        If dp.Telbevel Then

            Dim osm As New List(Of clsOrganizacia)
            osm.AddRange(ZakazniciOZ)
            osm.AddRange(ZakazniciCenniky)
            DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, osm, CenaBezDphold, CenaDphold, CenaZCennika, dp)
        Else


            DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, ZakazniciOZ, CenaBezDphold, CenaDphold, CenaZCennika, dp)

            ' Customers with discounts are priced first. That call also builds TovarovoOdbZlavy
            ' for this catalog, which DajCenuPreOdberatelazIC later reads through
            ' DajNajlepsiuCenuSoZlavou.
            Dim katVic As Boolean = JeKatalogvIC(Katalog, Karta, HladinaPovodna, HladinaPovodnaKarta)
            If katVic = False Then

                ' The catalog is in no valid price list, so customers with price lists are priced
                ' by levels and discounts as well. The early return is allowed because
                ' JeKatalogvIC has already restored level and organization when the catalog is
                ' missing from ZoznamKatalog.
                DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, ZakazniciCenniky, CenaBezDphold, CenaDphold, CenaZCennika, dp)

                Return Vrat
            Else

                'DajCenyIndividualnychCennikov
                If ZakazniciCenniky Is Nothing Then Return Vrat
                Dim oddajcenuZICennika As Boolean

                Dim ZakazniciZICennikov As New List(Of clsOrganizacia)
                ' qkat holds organizations and qprev holds branches that reach this catalog
                ' through a price list. Example: a customer whose organization is not listed but
                ' whose branch P is listed still gets the individual price, because its
                ' OidPrevadzka is matched against qprev.
                Dim qkatZoznam = From k In ZakazniciKatalogy Where k.Katalog = Katalog.Oid
                Dim qkat As New HashSet(Of Guid)(qkatZoznam.Select(Function(p) p.Organizacia))
                Dim qprev As New HashSet(Of Guid)(qkatZoznam.Where(Function(p) p.Prevadzka <> Guid.Empty).Select(Function(p) p.Prevadzka))
                For Each zc In ZakazniciCenniky
                    If zc.OidPrevadzka <> Guid.Empty Then
                        oddajcenuZICennika = qkat.Contains(zc.Oid) OrElse qprev.Contains(zc.OidPrevadzka)
                    Else
                        oddajcenuZICennika = qkat.Contains(zc.Oid)
                    End If


                    If oddajcenuZICennika = True Then
                        DajCenuPreOdberatelazIC(Katalog, Karta, BezDPH, SDPH, Vrat, zc, CenaBezDphold, CenaDphold)
                    Else
                        ' One-element list reused, so DajCenyPodlaTOZ prices only this customer.
                        ZakazniciZICennikov.Clear()
                        ZakazniciZICennikov.Add(zc)

                        Katalog.ParametrePreCeny.CenaZIndivCennika = False
                        ' DajCenuPreOdberatelazIC leaves the previous customer's organization on
                        ' the parameters. Clearing it keeps the level-based lookup from pricing
                        ' this customer under that organization.
                        Katalog.ParametrePreCeny.OidOrganizacie = Nothing
                        If Karta IsNot Nothing Then Karta.ParametrePreCeny.OidOrganizacie = Nothing

                        DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, ZakazniciZICennikov, CenaBezDphold, CenaDphold, CenaZCennika, dp)
                    End If
                Next

            End If

        End If

        ' Final reset of level and organization on both objects, so the caller gets them back as
        ' they were at entry.
        Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
        Katalog.ParametrePreCeny.OidOrganizacie = Nothing

        If Karta IsNot Nothing Then
            Karta.ParametrePreCeny.CenovaHladina = HladinaPovodnaKarta
            Karta.ParametrePreCeny.OidOrganizacie = Nothing
        End If

        Return Vrat

    End Function

    ''' <summary>
    ''' Prices one customer from an individual price list. Organization, branch and the customer's
    ''' level are set on the card's parameters when the card exists and Karta.Sklad.Neviazany is
    ''' set, otherwise on the catalog's. The price is then computed through ProductHelperV2.
    ''' </summary>
    Private Sub DajCenuPreOdberatelazIC(ByRef Katalog As tKatalog, ByRef Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal, Vrat As List(Of clsOdberatelCena), org As clsOrganizacia, BezDPHold As Decimal, SDPHold As Decimal)

        Dim cpold As CenyNaKarte
        Dim druh As eDruhCeny = Nothing

        If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
            cpold = Karta.ParametrePreCeny

            Karta.ParametrePreCeny.OidOrganizacie = org.Oid
            Karta.ParametrePreCeny.OidPrevadzky = org.OidPrevadzka
            Karta.ParametrePreCeny.CenovaHladina = VratHladinu(org)
            Karta.ParametrePreCeny.OidMenyZaCenu = Nothing

            ' Zdola means the net price is looked up and the gross one derived (Veľkoobchodná).
            ' Otherwise gross is looked up and net derived (Maloobchodná). The optional discount
            ' is applied to whichever price was looked up, before the other is derived.
            If Karta.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                BezDPH = ph.DajNajlepsiuCenu(Karta)
                If WebZaznam.KartyExpCenyOdberatelZlavy Then
                    BezDPH = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog, False, False)
                End If
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Karta.Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
            Else
                SDPH = ph.DajNajlepsiuCenu(Karta)
                If WebZaznam.KartyExpCenyOdberatelZlavy Then
                    SDPH = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog, False, False)
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Karta.Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
            End If
        Else
            cpold = Katalog.ParametrePreCeny

            Katalog.ParametrePreCeny.OidOrganizacie = org.Oid
            Katalog.ParametrePreCeny.OidPrevadzky = org.OidPrevadzka
            Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(org)
            Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing

            If Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                BezDPH = ph.DajNajlepsiuCenu(Katalog)
                If WebZaznam.KartyExpCenyOdberatelZlavy Then
                    BezDPH = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog, False, False)
                End If
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
            Else
                SDPH = ph.DajNajlepsiuCenu(Katalog)
                If WebZaznam.KartyExpCenyOdberatelZlavy Then
                    SDPH = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog, False, False)
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
            End If
        End If


        ' A row is added only when both prices moved. Example: with originals 10.00 net and 12.00
        ' gross, a result of 9.50 and 11.40 is added, but 9.50 and 12.00 is skipped.
        If SDPH = SDPHold Then Exit Sub
        If BezDPH = BezDPHold Then Exit Sub

        ' The kind of price comes from the price list recorded in PouzitaCenaZCennika. If no
        ' loaded price list has that Oid, FirstOrDefault leaves the default eDruhCeny.
        druh = Cenniky.Where(Function(c) c.Oid = cpold.PouzitaCenaZCennika.Oid).Select(Function(c) c.DruhCeny).FirstOrDefault

        Vrat.Add(New clsOdberatelCena With
                                        {
                                            .Oid = org.Oid,
                                            .OidPrevadzka = org.OidPrevadzka,
                                            .ICO = org.ICO,
                                            .CenaDPH = SDPH,
                                            .CenaBezDPH = BezDPH,
                                            .DruhCeny = druh,
                                            .Hladina = cpold.CenovaHladina
                                        })

    End Sub

    ''' <summary>
    ''' Prices each customer in zoznam by price level and discounts, adding a row for each whose
    ''' prices differ from BezDPHold and SDPHold. It does nothing when the shop has
    ''' KartyExpCenyOdberatelZlavy off or the list is Nothing.
    ''' </summary>
    Private Sub DajCenyPodlaTOZ(Katalog As tKatalog, Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal, Vrat As List(Of clsOdberatelCena), HladinaPovodna As eCenoveHladiny, zoznam As List(Of clsOrganizacia), BezDPHold As Decimal, SDPHold As Decimal, CenaZCennika As Boolean, dp As DatoveProstredie)

        If Not WebZaznam.KartyExpCenyOdberatelZlavy Then Exit Sub
        If zoznam Is Nothing Then Exit Sub

        Dim b As Boolean
        Dim uplnatiodberatelskuzlavu As Boolean

        ' The catalog's calculation mode on entry, so every customer is computed in the same
        ' direction.
        Dim altevnej As eDphVypocet = Katalog.ParametrePreCeny.CenaVypocet

        ' Group discounts for the catalog's goods group come first, then the catalog's own item
        ' discounts are appended. Both are copied into the shared TovarovoOdbZlavy field.
        If Katalog.KartaSkupina IsNot Nothing Then
            TovarovoOdbZlavy = (From z In ZoznamTovarovoOdbZlavy Where z.Skupina = CType(Katalog.KartaSkupina, XPObjectObneDor).Oid).Select(Function(z) New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Skupina = z.Skupina, .Organizacia = z.Organizacia, .Zlava = z.Zlava, .Hladina = z.Hladina}).ToList
        Else
            TovarovoOdbZlavy = New List(Of clsTovarovoOdberatelskaZlava)
        End If

        Dim ZlTovEx = (From z In ZoznamTovarovoOdbZlavy Where z.Katalog = CType(Katalog, XPObjectObneDor).Oid).Select(Function(z) New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Katalog = z.Katalog, .Organizacia = z.Organizacia, .Zlava = z.Zlava, .Hladina = z.Hladina}).ToList
        TovarovoOdbZlavy.AddRange(ZlTovEx)


        For Each zak In zoznam
            b = False
            uplnatiodberatelskuzlavu = False

            ' Level, individual-price-list flag and gross price are reset per customer, so one
            ' customer's settings do not carry into the next.
            Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
            Katalog.ParametrePreCeny.CenaZIndivCennika = CenaZCennika
            SDPH = SDPHold

            ' Level of the first discount row for this customer in either group. FirstOrDefault
            ' gives the enum default when the customer has no such row.
            Dim cenovahladinakatalog As eCenovaHladina = (From z In TovarovoOdbZlavy Where z.Organizacia = zak.Oid).Select(Function(z) z.Hladina).FirstOrDefault

            ' The customer's discount level replaces the catalog level only when it is a real
            ' level different from the shop default. b records that the base price must be looked
            ' up again.
            If cenovahladinakatalog <> eCenovaHladina.CenaNeodstupnovana Then
                If cenovahladinakatalog <> WebZaznam.KartyExpCena Then
                    Katalog.ParametrePreCeny.CenovaHladina = cenovahladinakatalog
                    Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora
                    Katalog.ParametrePreCeny.CenaVypocet = altevnej
                    Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                    b = True
                End If
            End If

            ' With dp.Evmevia, a nonzero customer discount is written to the card (when Neviazany)
            ' or the catalog parameters, and the lookup is repeated so that the discount is
            ' applied there.
            If dp.Evmevia Then
                If zak.Zlava <> 0 Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        Karta.ParametrePreCeny.OdberatelskaZlava = zak.Zlava
                    Else
                        Katalog.ParametrePreCeny.OdberatelskaZlava = zak.Zlava
                    End If
                    b = True
                End If
            End If

            If Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                If b Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        BezDPH = ph.DajNajlepsiuCenu(Karta)
                        If dp.Evmevia Then
                            If Karta.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava = True Then
                                uplnatiodberatelskuzlavu = True
                            End If
                        End If
                    Else
                        BezDPH = ph.DajNajlepsiuCenu(Katalog)
                        If dp.Evmevia Then
                            If Katalog.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava = True Then
                                uplnatiodberatelskuzlavu = True
                            End If
                        End If
                    End If
                End If
                ' If the lookup already applied the customer discount, the percentage discounts
                ' are not added a second time.
                If Not uplnatiodberatelskuzlavu Then
                    BezDPH = DajNajlepsiuCenuSoZlavou(BezDPH, zak, Katalog, True, False)
                End If

                ' With dp.Telbevel, the lowest discounted price at the customer's level is
                ' compared with the direct customer price for organization and branch, and the
                ' lower one wins. Example: 90 from discounts against 88 direct gives 88.
                If dp.Telbevel Then
                    Katalog.ParametrePreCeny.CenovaHladina = zak.Hladina
                    BezDPH = Katalog.PlatnaCenaBezDPH
                    Dim blizprimavej As Decimal = DajNajlepsiuCenuSoZlavou(BezDPH, zak, Katalog, True, True)
                    Katalog.ParametrePreCeny.OidOrganizacie = zak.Oid
                    Katalog.ParametrePreCeny.OidPrevadzky = zak.OidPrevadzka
                    Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(zak)
                    Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                    Dim zpriamejAktualny As Decimal = ph.DajNajlepsiuCenu(Katalog)

                    BezDPH = If(Decimal.Compare(zpriamejAktualny, blizprimavej) < 0, zpriamejAktualny, blizprimavej)
                End If


                ' The other price is derived from the chosen net price with the shop rounding.
                ' Because BezDPH and SDPH are ByRef, both results also end up in the caller's
                ' variables.
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
            Else
                If b Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        SDPH = ph.DajNajlepsiuCenu(Katalog)
                        If dp.Evmevia Then
                            If Karta.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava = True Then
                                uplnatiodberatelskuzlavu = True
                            End If
                        End If
                    Else
                        SDPH = ph.DajNajlepsiuCenu(Katalog)
                        If dp.Evmevia Then
                            If Katalog.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava = True Then
                                uplnatiodberatelskuzlavu = True
                            End If
                        End If
                    End If
                End If
                If Not uplnatiodberatelskuzlavu Then
                    SDPH = DajNajlepsiuCenuSoZlavou(SDPH, zak, Katalog, True, False)
                End If

                If dp.Telbevel Then
                    Katalog.ParametrePreCeny.CenovaHladina = zak.Hladina
                    SDPH = Katalog.PlatnaCenaSDPH
                    Dim blizprimavej As Decimal = DajNajlepsiuCenuSoZlavou(SDPH, zak, Katalog, True, False)
                    Katalog.ParametrePreCeny.OidOrganizacie = zak.Oid
                    Katalog.ParametrePreCeny.OidPrevadzky = zak.OidPrevadzka
                    Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(zak)
                    Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                    Dim zpriamejAktualny As Decimal = ph.DajNajlepsiuCenu(Katalog)

                    SDPH = If(Decimal.Compare(zpriamejAktualny, blizprimavej) < 0, zpriamejAktualny, blizprimavej)
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
            End If

            ' Same rule as in DajCenuPreOdberatelazIC: a customer is skipped when either price
            ' equals its original.
            If SDPH = SDPHold Then Continue For
            If BezDPH = BezDPHold Then Continue For

            ' The price type is computed from the catalog parameters as they were left for this
            ' customer, using the card's overload when a card exists.
            Dim cenovySystem As ProductPriceType
            If Karta IsNot Nothing Then
                cenovySystem = ph.DajDefaultPriceType(Karta, CType(Katalog.ParametrePreCeny, CenyNaKarte2))
            Else
                cenovySystem = ph.DajDefaultPriceType(Katalog, CType(Katalog.ParametrePreCeny, CenyNaKarte2))
            End If
            Vrat.Add(New clsOdberatelCena With
                                            {
                                                .Oid = zak.Oid,
                                                .ICO = zak.ICO,
                                                .CenaDPH = SDPH,
                                                .CenaBezDPH = BezDPH,
                                                .DruhCeny = cenovySystem,
                                                .Hladina = Katalog.ParametrePreCeny.CenovaHladina
                                            })

        Next

    End Sub

    ''' <summary>
    ''' True when the catalog appears in a customer-discount price list valid today. When it does
    ''' not, level and organization on catalog and card are restored before False is returned. If
    ''' the lists were never loaded, it returns False and changes nothing.
    ''' </summary>
    Private Function JeKatalogvIC(Katalog As tKatalog, Karta As tKarta, HladinaPovodna As eCenoveHladiny, HladinaPovodnaKarta As eCenoveHladiny) As Boolean

        If ZoznamKatalog Is Nothing Then Return False
        Dim oK = (From o In ZoznamKatalog Where o = CType(Katalog, XPObjectObneDor).Oid).Any

        If oK = False Then
            Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
            Katalog.ParametrePreCeny.OidOrganizacie = Nothing
            If Karta IsNot Nothing Then
                Karta.ParametrePreCeny.CenovaHladina = HladinaPovodnaKarta
                Karta.ParametrePreCeny.OidOrganizacie = Nothing
            End If
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns the lowest of pCena and its discounted variants for one organization. In the
    ''' dp.Telbevel branch it reads prices again from the catalog at other levels and leaves
    ''' CenovaHladina changed. Callers set the level again afterwards.
    ''' </summary>
    Private Function DajNajlepsiuCenuSoZlavou(pCena As Decimal, pOrganizacia As clsOrganizacia, Katalog As tKatalog, Optional toz As Boolean = False, Optional cenaJeBezDPH As Boolean = False) As Decimal

        Dim aktualnaCena As Decimal = pCena
        Dim spoluVsetcci As Boolean = ph.dp.Telbevel

        ' Telbevel branch: each discount is applied separately to the catalog price at its own
        ' level, and every result is kept as a candidate.
        If spoluVsetcci Then

            'Spoločné zľavy
            Dim cislovackaZaokruhlenia As Integer = 6
            Dim VsetkyCenyNaKatalogu As New List(Of Decimal)
            aktualnaCena = pCena
            VsetkyCenyNaKatalogu.Add(pCena)
            If GlobalOasisTovarovoOdberatelNaPolozku Then
                ' Item discount and goods-group discount are both looked up, and either, neither
                ' or both may apply.
                Dim totuplnite = (From t In TovarovoOdbZlavy Where t.Katalog = Katalog.Oid AndAlso t.Organizacia = pOrganizacia.Oid).FirstOrDefault
                Dim totuplnitevsetkopredvalujuc = (From t In TovarovoOdbZlavy Where Katalog.KartaSkupina IsNot Nothing AndAlso t.Skupina = CType(Katalog.KartaSkupina, XPObjectObneDor).Oid AndAlso t.Organizacia = pOrganizacia.Oid).FirstOrDefault
                Dim percentozliavy As Decimal = If(totuplnite Is Nothing, 0, totuplnite.Zlava)
                Dim vsetkoinepercentoZlavy As Decimal = If(totuplnitevsetkopredvalujuc Is Nothing, 0, totuplnitevsetkopredvalujuc.Zlava)
                Dim poradiezlavTXHTOVY As eCenovaHladina = If(totuplnite Is Nothing, 0, totuplnite.Hladina)
                Dim poradiezlavTXHTOVYAXKatalogu As eCenovaHladina = If(totuplnitevsetkopredvalujuc Is Nothing, 0, totuplnitevsetkopredvalujuc.Hladina)

                ' The level used is the discount's own level. When that is 0, the organization's
                ' level is used, and when that is also 0, the shop default.
                If percentozliavy <> 0 Then
                    Katalog.ParametrePreCeny.CenovaHladina = poradiezlavTXHTOVY
                    If poradiezlavTXHTOVY = 0 Then
                        Katalog.ParametrePreCeny.CenovaHladina = pOrganizacia.Hladina
                        If pOrganizacia.Hladina = 0 Then Katalog.ParametrePreCeny.CenovaHladina = WebZaznam.KartyExpCena
                    End If
                    If cenaJeBezDPH Then
                        aktualnaCena = Katalog.PlatnaCenaBezDPH
                    Else
                        aktualnaCena = Katalog.PlatnaCenaSDPH
                    End If
                    ' Discounted prices are computed to six decimal places, and shop rounding
                    ' comes only later through the VypocitajCeny calls.
                    aktualnaCena = PrepoctyOasis.VypocitajZlavuNaCene(aktualnaCena, percentozliavy, cislovackaZaokruhlenia)
                    VsetkyCenyNaKatalogu.Add(aktualnaCena)
                End If

                If vsetkoinepercentoZlavy <> 0 Then
                    Katalog.ParametrePreCeny.CenovaHladina = poradiezlavTXHTOVYAXKatalogu
                    If poradiezlavTXHTOVYAXKatalogu = 0 Then
                        Katalog.ParametrePreCeny.CenovaHladina = pOrganizacia.Hladina
                        If pOrganizacia.Hladina = 0 Then Katalog.ParametrePreCeny.CenovaHladina = WebZaznam.KartyExpCena
                    End If
                    If cenaJeBezDPH Then
                        aktualnaCena = Katalog.PlatnaCenaBezDPH
                    Else
                        aktualnaCena = Katalog.PlatnaCenaSDPH
                    End If
                    aktualnaCena = PrepoctyOasis.VypocitajZlavuNaCene(aktualnaCena, vsetkoinepercentoZlavy, cislovackaZaokruhlenia)
                    VsetkyCenyNaKatalogu.Add(aktualnaCena)
                End If
            End If

            ' The document discount is applied to the price at the organization's level even when
            ' Zlava is zero, in which case the candidate is that undiscounted level price.
            If GlobalOasisOdberatelskaZlavaNaDoklad Then
                Katalog.ParametrePreCeny.CenovaHladina = pOrganizacia.Hladina
                If cenaJeBezDPH Then
                    aktualnaCena = Katalog.PlatnaCenaBezDPH
                Else
                    aktualnaCena = Katalog.PlatnaCenaSDPH
                End If
                aktualnaCena = PrepoctyOasis.VypocitajZlavuNaCene(aktualnaCena, pOrganizacia.Zlava, cislovackaZaokruhlenia)
                VsetkyCenyNaKatalogu.Add(aktualnaCena)
            End If

            ' Example: candidates 100, 90 and 95 return 90. Since pCena is always a candidate, the
            ' result is never above it.
            Return VsetkyCenyNaKatalogu.Min

        Else

            ' When the price came from an individual price list and the global option
            ' UplatDoklZlavuNaIndCennik is off, discounts are skipped and pCena is returned as is.
            Dim uplatnitOdberatelZlavuNaIndividualnyCennik As Boolean = If(GlobalOasisUplatDoklZlavuNaIndCennik, False, Katalog.ParametrePreCeny.CenaZIndivCennika)
            If uplatnitOdberatelZlavuNaIndividualnyCennik Then
                Return pCena
            Else

                Dim cislovackaZaokruhlenia As Integer = 6
                aktualnaCena = pCena
                Dim najlepsiaCena As Decimal = pCena

                'Individualne zľavy
                If GlobalOasisTovarovoOdberatelNaPolozku Then

                    Dim totuplnite As clsTovarovoOdberatelskaZlava
                    Dim percentozliavy As Decimal
                    Dim cennaPolozka As Boolean

                    percentozliavy = 0
                    ' The item discount takes priority. The goods-group discount is consulted only
                    ' when no item discount was found or its percentage is zero.
                    totuplnite = TovarovoOdbZlavy.Find(Function(z) z.Katalog = CType(Katalog, XPObjectObneDor).Oid AndAlso z.Organizacia = pOrganizacia.Oid)
                    cennaPolozka = totuplnite IsNot Nothing
                    If cennaPolozka Then percentozliavy = totuplnite.Zlava

                    If percentozliavy = 0 AndAlso CType(Katalog.KartaSkupina, XPObjectObneDor) IsNot Nothing Then
                        totuplnite = TovarovoOdbZlavy.Find(Function(z) z.Skupina = CType(Katalog.KartaSkupina, XPObjectObneDor).Oid AndAlso z.Organizacia = pOrganizacia.Oid)
                        cennaPolozka = totuplnite IsNot Nothing
                        If cennaPolozka Then percentozliavy = totuplnite.Zlava
                    End If

                    If percentozliavy <> 0 Then
                        aktualnaCena = PrepoctyOasis.VypocitajZlavuNaCene(aktualnaCena, percentozliavy, cislovackaZaokruhlenia)
                        If aktualnaCena < najlepsiaCena Then najlepsiaCena = aktualnaCena
                    End If

                End If

                ' Applied to aktualnaCena, which may already carry the item discount, so with both
                ' present the returned price contains both discounts one after the other.
                If GlobalOasisOdberatelskaZlavaNaDoklad Then
                    aktualnaCena = PrepoctyOasis.VypocitajZlavuNaCene(aktualnaCena, pOrganizacia.Zlava, cislovackaZaokruhlenia)
                    If aktualnaCena < najlepsiaCena Then
                        najlepsiaCena = aktualnaCena
                    End If
                End If

                Return najlepsiaCena
            End If
        End If

    End Function

    ''' <summary>
    ''' Maps the organization's AkaCena onto a catalog level. A value outside Cena_1 to Cena_8 falls
    ''' back to the shop's default KartyExpCena.
    ''' </summary>
    Private Function VratHladinu(pOrganizacia As clsOrganizacia) As eCenoveHladiny

        If pOrganizacia.Hladina < eAkaCenaOP.Cena_1 OrElse pOrganizacia.Hladina > eAkaCenaOP.Cena_8 Then
            Return WebZaznam.KartyExpCena
        Else
            Return pOrganizacia.Hladina
        End If

    End Function

    ''' <summary>
    ''' Loads every list the pricing methods use. Customers with discounts are loaded always. The
    ''' rest load only when the shop has KartyExpCenyOdberatel on, so with it off those fields stay
    ''' Nothing.
    ''' </summary>
    Public Sub PripravZoznamy()

        ' Only organizations flagged for the web shop whose WebObchody text contains this shop's
        ' Oid, and that have a customer discount or at least one goods-group discount.
        ZakazniciOZ = (From o In Uow.Query(Of tOrganizacia)() Where (o.OdberatelskaZlava <> 0 OrElse o.ZlavyNaTovaroveSkupiny.Count > 0) AndAlso o.WebObchod AndAlso o.WebObchody.Contains(WebZaznam.Oid.ToString)).
                        Select(Function(o) New clsOrganizacia With {.Oid = o.Oid, .ICO = o.ICO, .Zlava = o.OdberatelskaZlava, .Hladina = o.AkaCena}).ToList

        If ph.dp.WebObchod.KartyExpCenyOdberatel = False Then Exit Sub
        ' A price list counts when it is permanent or when today's date falls between DatumOd and
        ' DatumDo, both ends included. Only dates are compared, so time of day does not matter.
        Dim KatalogySCennikmi As IQueryable(Of tCennikPolozka) = (From o In Uow.Query(Of tCennikPolozka)() Where o.Katalog.WebObchod AndAlso o.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString) AndAlso
                                                                                                            o.Cennik.Typ = eTypCennika.CennikOdbZlavy AndAlso
                                                                                                            (o.Cennik.Platnost = eCennikPlatnost.Trvalo OrElse
                                                                                                            (o.Cennik.Platnost = eCennikPlatnost.OdDo AndAlso
                                                                                                            o.Cennik.DatumOd.Date <= Today AndAlso o.Cennik.DatumDo.Date >= Today)))
        Dim OrganizacieSCennikmi As IQueryable(Of tCennikOrganizacia) = (From o In Uow.Query(Of tCennikOrganizacia)() Where o.Cennik.Typ = eTypCennika.CennikOdbZlavy AndAlso
                                                                                                                            (o.Cennik.Platnost = eCennikPlatnost.Trvalo OrElse
                                                                                                                            (o.Cennik.Platnost = eCennikPlatnost.OdDo AndAlso
                                                                                                                             o.Cennik.DatumOd.Date <= Today AndAlso o.Cennik.DatumDo.Date >= Today)))
        ' Catalogs and price lists are collected from the same filtered items, so each listed
        ' catalog has at least one valid price list.
        ZoznamKatalog = (From o In KatalogySCennikmi Select o.Katalog.Oid).Distinct.ToList
        Cenniky = (From o In KatalogySCennikmi Select o.Cennik).Distinct.ToList

        Dim KatalogyCenniky = (From p In KatalogySCennikmi Select cennik = p.Cennik.Oid, katalog = p.Katalog.Oid).ToList
        Dim OrganizacieCenniky = (From p In OrganizacieSCennikmi Select cennik = p.Cennik.Oid, org = p.Organizacia.Oid, prevadzka = p.Prevadzka.Oid).ToList
        ' Joins on the price list Oid. Example: a price list with catalogs A and B and
        ' organizations X and Y yields the four pairs AX, AY, BX and BY.
        ZakazniciKatalogy = (From k In KatalogyCenniky Join o In OrganizacieCenniky On k.cennik Equals o.cennik
                             Select New clsOdberatelKatalog With {.Cennik = o.cennik, .Katalog = k.katalog, .Organizacia = o.org, .Prevadzka = o.prevadzka}).ToList

        ZakazniciCenniky = (From ceo In Uow.Query(Of tCennikOrganizacia)() Where Cenniky.Contains(ceo.Cennik) Select New clsOrganizacia With {.Oid = ceo.Organizacia.Oid, .OidPrevadzka = ceo.Prevadzka.Oid, .ICO = ceo.Organizacia.ICO, .Zlava = ceo.Organizacia.OdberatelskaZlava, .Hladina = ceo.Organizacia.AkaCena}).Distinct.ToList
        ' Except compares by Oid through clsOrganizacia equality, so an organization with a valid
        ' price list is removed from the discount-only list and priced only through
        ' ZakazniciCenniky.
        ZakazniciOZ = ZakazniciOZ.Except(ZakazniciCenniky).ToList

        ' Goods-group discounts fill Skupina, and the next query's item discounts fill Katalog.
        ' Both are limited to organizations of this shop.
        Dim tovarovozlavykartaskupina As List(Of clsTovarovoOdberatelskaZlava) = (From t In Uow.Query(Of tTovarOdberatelZlava) Where t.KartaSkupina IsNot Nothing AndAlso t.Organizacia.WebObchod AndAlso t.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString) Select New clsTovarovoOdberatelskaZlava With {.Oid = t.Oid, .Skupina = t.KartaSkupina.Oid, .Organizacia = t.Organizacia.Oid, .Zlava = t.Zlava, .Hladina = t.CenovaHladina}).ToList

        Dim tovarovozlavykatalog As List(Of clsTovarovoOdberatelskaZlava) = (From t In Uow.Query(Of tTovarOdberatelZlava) Where t.Katalog IsNot Nothing AndAlso t.Organizacia.WebObchod AndAlso t.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString) Select New clsTovarovoOdberatelskaZlava With {.Oid = t.Oid, .Katalog = t.Katalog.Oid, .Organizacia = t.Organizacia.Oid, .Zlava = t.Zlava, .Hladina = t.CenovaHladina}).ToList

        ZoznamTovarovoOdbZlavy = New List(Of clsTovarovoOdberatelskaZlava)
        ZoznamTovarovoOdbZlavy.AddRange(tovarovozlavykartaskupina)
        ZoznamTovarovoOdbZlavy.AddRange(tovarovozlavykatalog)
        ZoznamTovarovoOdbZlavy = ZoznamTovarovoOdbZlavy.Where(Function(x) x IsNot Nothing).ToList

    End Sub

    ''' <summary>
    ''' Returns the gross price for levels 1 to 8. Any other index returns Nothing, which for
    ''' Decimal is 0, so VratCenaDph(9) gives 0.
    ''' </summary>
    Public Function VratCenaDph(pIndex As Integer) As Decimal

        Select Case pIndex

            Case 1
                Return CenaDph1
            Case 2
                Return CenaDph2
            Case 3
                Return CenaDph3
            Case 4
                Return CenaDph4
            Case 5
                Return CenaDph5
            Case 6
                Return CenaDph6
            Case 7
                Return CenaDph7
            Case 8
                Return CenaDph8
            Case Else
                Return Nothing

        End Select

    End Function

    ''' <summary>
    ''' Net counterpart of VratCenaDph: levels 1 to 8 map to CenaBezDph1 to CenaBezDph8, and any
    ''' other index gives 0.
    ''' </summary>
    Public Function VratCenaBezDph(pIndex As Integer) As Decimal

        Select Case pIndex

            Case 1
                Return CenaBezDph1
            Case 2
                Return CenaBezDph2
            Case 3
                Return CenaBezDph3
            Case 4
                Return CenaBezDph4
            Case 5
                Return CenaBezDph5
            Case 6
                Return CenaBezDph6
            Case 7
                Return CenaBezDph7
            Case 8
                Return CenaBezDph8
            Case Else
                Return Nothing

        End Select

    End Function


End Class
