' Works out customer-specific web-shop prices for one catalog item, or for its stock card, and
' returns one row per customer whose net and gross prices both differ from the base prices. The
' constructor loads global settings and calls PripravZoznamy, which reads organizations, customer
' price lists and goods-group discounts from the unit of work into in-memory lists.
' OdberateliaCeny is the entry point. It first prices customers who have discounts or their own
' price level, then prices customers with customer price lists, using either their individual
' price list or the discount path. The helpers change the catalog's or card's ParametrePreCeny
' (price level, organization, currency) for each customer, and OdberateliaCeny puts the level and
' organization back at the end. The TovarovoOdbZlavy field is rebuilt per catalog by
' DajCenyPodlaTOZ, and DajNajlepsiuCenuSoZlavou reads it later.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class clsCenyStav2

    ''' <summary>
    ''' Web-shop record taken from the product helper; its export price level and discount flags
    ''' decide which levels and discounts apply.
    ''' </summary>
    ReadOnly WebZaznam As tWebObchod
    ReadOnly ph As ProductHelperV2
    ''' <summary>
    ''' Stav, Disponibilny and the sixteen price fields below are public and are not written
    ''' anywhere in this class; callers fill them, and VratCenaDph and VratCenaBezDph read them back
    ''' by index.
    ''' </summary>
    Public Stav As Decimal
    Public Disponibilny As Decimal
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
    ''' <summary>
    ''' Organizations built by PripravZoznamy; Except removes every customer who has a customer
    ''' price list, so the two lists share no Oid.
    ''' </summary>
    Private ZoznamZakaznikov As List(Of clsOrganizacia)
    ''' <summary>
    ''' Distinct Oids of catalogs that appear in a valid customer price list for this web shop;
    ''' stays Nothing when customer price-list export is off.
    ''' </summary>
    Private ZoznamKatalog As List(Of Guid)
    Private ZakazniciOZ As List(Of clsOrganizacia)

    ''' <summary>
    ''' One result row, with the customer's gross and net price, the price level used, the currency
    ''' code and whether a discount lowered the price.
    ''' </summary>
    Public Class clsOdberatelCena
        Public Oid As Guid
        Public ICO As String
        Public CenaDPH As Decimal
        Public CenaBezDPH As Decimal
        Public DruhCeny As eDruhCeny
        Public Mena As String
        Public Hladina As Integer
        Public TOZ As Boolean
        Public JeZIndividCennika As Boolean
    End Class

    ''' <summary>
    ''' Organizations assigned to the valid customer price lists; Nothing when customer price-list
    ''' export is off, and OdberateliaCeny then skips them.
    ''' </summary>
    Private ZakazniciCenniky As List(Of clsOrganizacia)
    ''' <summary>
    ''' Discount records for the catalog currently being priced, rebuilt by DajCenyPodlaTOZ;
    ''' goods-group records come first, then catalog-specific ones.
    ''' </summary>
    Private TovarovoOdbZlavy As List(Of clsTovarovoOdberatelskaZlava)
    ''' <summary>
    ''' Links each organization to each catalog through a shared customer price list;
    ''' OdberateliaCeny uses it to choose the individual-price-list path.
    ''' </summary>
    Private ZakazniciKatalogy As List(Of clsOdberatelKatalog)
    ''' <summary>
    ''' All goods-group and catalog discounts for customers of this web shop; a record is added once
    ''' with its group and once with its catalog.
    ''' </summary>
    Private ZoznamTovarovoOdbZlavy As List(Of clsTovarovoOdberatelskaZlava)
    Private Cenniky As List(Of tCennik)

    ''' <summary>
    ''' Pairs a customer price list with a catalog it prices and an organization it is assigned to;
    ''' the pairs come from a join on the price list.
    ''' </summary>
    Public Class clsOdberatelKatalog
        Public Cennik As Guid
        Public Katalog As Guid
        Public Organizacia As Guid
    End Class

    ''' <summary>
    ''' Discount record for a customer; each record carries either a goods group (Skupina) or a
    ''' catalog, never both, plus a discount value and a price level.
    ''' </summary>
    Public Class clsTovarovoOdberatelskaZlava
        Public Oid As Guid
        Public Skupina As Guid
        Public Katalog As Guid
        Public Organizacia As Guid
        Public Zlava As Decimal
        Public Hladina As eCenovaHladina
        Public TOZ As Boolean
    End Class

    ''' <summary>
    ''' Customer snapshot whose equality and hash use only Oid; Except and Distinct depend on this
    ''' to treat two snapshots of one organization as duplicates.
    ''' </summary>
    Public Class clsOrganizacia
        Implements IEquatable(Of clsOrganizacia)
        Public Oid As Guid
        Public ICO As String
        Public Hladina As eAkaCenaOP
        Public Zlava As Decimal

        Public Overrides Function Equals(obj As Object) As Boolean
            Return MyBase.Equals(obj) OrElse Oid = CType(obj, clsOrganizacia).Oid
        End Function

        ''' <summary>
        ''' Hash matches the Oid-based equality, so hashed set operations agree with Equals.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Return Oid.GetHashCode()
        End Function

        Public Overloads Function Equals(other As clsOrganizacia) As Boolean Implements IEquatable(Of clsOrganizacia).Equals
            Return Me.Oid = other.Oid
        End Function
    End Class

    Private Uow As UnitOfWorkEcoSun
    Private Zaokruhlenie As eZaokruhlenie
    Private GlobalOasis As tNastaveniaOasisGlobal

    ''' <summary>
    ''' The unit of work must stay open while the object is used, because OdberateliaCeny reads
    ''' related data through the catalog and card objects.
    ''' </summary>
    Public Sub New(pProductHelper As ProductHelperV2, pUow As UnitOfWorkEcoSun)
        ph = pProductHelper
        WebZaznam = ph.dp.WebObchod
        Uow = pUow
        GlobalOasis = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' A failed reload is ignored, so construction carries on with the settings as they were
        ' loaded.
        Try
            GlobalOasis.DeepReload(False)
        Catch ex As Exception

        End Try
        Zaokruhlenie = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
        ' Every list is filled here, so a fresh instance reflects price-list validity as of
        ' today's date.
        PripravZoznamy()
    End Sub

    ''' <summary>
    ''' The base prices BezDPH and SDPH are copied to BezDPHold and SDPHold. The helpers take BezDPH
    ''' and SDPH ByRef and overwrite them per customer, then compare against the copies to decide
    ''' whether a row is added.
    ''' </summary>
    Public Function OdberateliaCeny(Katalog As tKatalog, Karta As tKarta, BezDPH As Decimal, SDPH As Decimal, CenaZCennika As Boolean) As List(Of clsOdberatelCena)
        Dim oKatalog As tKatalog = Katalog
        Dim BezDPHold As Decimal = BezDPH
        Dim SDPHold As Decimal = SDPH
        Dim Vrat As New List(Of clsOdberatelCena)
        Dim HladinaPovodna As eCenoveHladiny = oKatalog.ParametrePreCeny.CenovaHladina
        ' With no card, level 1 is kept as the card's original level; it is only written back when
        ' a card exists.
        Dim HladinaPovodnaKarta As eCenoveHladiny = 1
        If Karta IsNot Nothing Then
            HladinaPovodnaKarta = Karta.ParametrePreCeny.CenovaHladina
        End If
        ' This runs first for every call, so TovarovoOdbZlavy is rebuilt for this catalog before
        ' the price-list path below reads it.
        DajCenyPodlaTOZ(Katalog:=oKatalog, Karta:=Karta, BezDPH:=BezDPH, SDPH:=SDPH, Vrat:=Vrat, HladinaPovodna:=HladinaPovodna,
                        zoznam:=ZakazniciOZ, BezDPHold:=BezDPHold, SDPHold:=SDPHold, CenaZCennika:=CenaZCennika)

        ' JeKatalogvIC returns False when no valid customer price list holds this catalog; the
        ' price-list customers are then priced only through levels and discounts.
        If Not JeKatalogvIC(Katalog:=oKatalog, Karta:=Karta, HladinaPovodna:=HladinaPovodna, HladinaPovodnaKarta:=HladinaPovodnaKarta) Then
            DajCenyPodlaTOZ(Katalog:=oKatalog, Karta:=Karta, BezDPH:=BezDPH, SDPH:=SDPH, Vrat:=Vrat, HladinaPovodna:=HladinaPovodna,
                        zoznam:=ZakazniciCenniky, BezDPHold:=BezDPHold, SDPHold:=SDPHold, CenaZCennika:=CenaZCennika)
            Return Vrat
        Else
            If ZakazniciCenniky Is Nothing Then Return Vrat
            Dim zoznam As New List(Of clsOrganizacia)
            For Each pOrganizacia In ZakazniciCenniky
                ' True when one of this customer's price lists covers this catalog; other
                ' customers fall back to the level and discount path one at a time.
                Dim IndividCennik As Boolean = ZakazniciKatalogy.Where(Function(p) p.Organizacia = pOrganizacia.Oid And p.Katalog = oKatalog.Oid).Any()
                If IndividCennik Then
                    DajCenuPreOdberatelazIC(oKatalog, Karta, BezDPH, SDPH, Vrat, pOrganizacia, BezDPHold, SDPHold)
                Else
                    'not in individual price list
                    zoznam.Clear()
                    zoznam.Add(pOrganizacia)
                    oKatalog.ParametrePreCeny.CenaZIndivCennika = False
                    DajCenyPodlaTOZ(Katalog:=oKatalog, Karta:=Karta, BezDPH:=BezDPH, SDPH:=SDPH, Vrat:=Vrat, HladinaPovodna:=HladinaPovodna,
                        zoznam:=zoznam, BezDPHold:=BezDPHold, SDPHold:=SDPHold, CenaZCennika:=CenaZCennika)
                End If
            Next
            ' Both helpers leave the last customer's level and organization on the shared
            ' parameters, so they are put back to the original state here.
            oKatalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
            oKatalog.ParametrePreCeny.OidOrganizacie = Nothing
            If Karta IsNot Nothing Then
                Karta.ParametrePreCeny.CenovaHladina = HladinaPovodnaKarta
                Karta.ParametrePreCeny.OidOrganizacie = Nothing
            End If
            Return Vrat
        End If
    End Function

    ''' <summary>
    ''' Prices one customer from its individual price list. The organization, its level (from
    ''' VratHladinu) and an empty currency are set on the parameters. The best price is fetched and
    ''' the customer's discounts applied. The row is built from the price list that supplied the
    ''' price.
    ''' </summary>
    Private Sub DajCenuPreOdberatelazIC(ByRef Katalog As tKatalog, ByRef Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal,
                                        Vrat As List(Of clsOdberatelCena), org As clsOrganizacia,
                                        BezDPHold As Decimal, SDPHold As Decimal)
        Dim params As CenyNaKarte2
        Dim BezDphToz As Decimal = BezDPH
        Dim SdphToz As Decimal = SDPH
        Dim ziskalJaZlavu As Boolean = False
        Dim DruhCeny As eDruhCeny = 0
        ' The card's parameters are used only when a card exists and its warehouse is Neviazany;
        ' otherwise the catalog's are used.
        If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
            params = Karta.ParametrePreCeny
            Karta.ParametrePreCeny.OidOrganizacie = org.Oid
            Karta.ParametrePreCeny.CenovaHladina = VratHladinu(org)
            Karta.ParametrePreCeny.OidMenyZaCenu = Guid.Empty
            If Karta.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                ' In Zdola mode the net price is the starting value: it is fetched and discounted,
                ' then passed with SDPH and the VAT rate to VypocitajCenyZdola. The Else branch
                ' does the same for the gross price with VypocitajCenyZhora.
                BezDPH = ph.DajNajlepsiuCenu(Karta, True, False)
                BezDphToz = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog)
                If BezDPH <> BezDphToz Then
                    ziskalJaZlavu = True
                    BezDPH = BezDphToz
                End If
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Karta.Katalog.DphSadzba, CType(0, eCharakterCeny), Zaokruhlenie, True)
            Else
                SDPH = ph.DajNajlepsiuCenu(Karta, True, False)
                SdphToz = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog)
                If SdphToz <> SDPH Then
                    ziskalJaZlavu = True
                    SDPH = SdphToz
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Karta.Katalog.DphSadzba, CType(10, eCharakterCeny), Zaokruhlenie, True)
            End If
        Else
            params = Katalog.ParametrePreCeny
            Katalog.ParametrePreCeny.OidOrganizacie = org.Oid
            Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(org)
            Katalog.ParametrePreCeny.OidMenyZaCenu = Guid.Empty
            If Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                BezDPH = ph.DajNajlepsiuCenu(Katalog, True, False)
                BezDphToz = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog)
                If BezDPH <> BezDphToz Then
                    ziskalJaZlavu = True
                    BezDPH = BezDphToz
                End If
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, CType(0, eCharakterCeny), Zaokruhlenie, True)
            Else
                SDPH = ph.DajNajlepsiuCenu(Katalog, True, False)
                SdphToz = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog)
                If SdphToz <> SDPH Then
                    ziskalJaZlavu = True
                    SDPH = SdphToz
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, CType(10, eCharakterCeny), Zaokruhlenie, True)
            End If
        End If
        ' A row is added only if both prices moved. For example, base 10.00/12.00 with a result of
        ' 9.00/10.80 gives a row; if rounding leaves the gross at 12.00, no row is added.
        If Not (SDPH = SDPHold Or BezDPH = BezDPHold) Then
            ' DruhCeny comes from the price list that supplied the price; if that price list is
            ' not in Cenniky, FirstOrDefault yields 0.
            Dim cennik = Cenniky.Where(Function(c) c.Oid = params.PouzitaCenaZCennika.Oid)
            DruhCeny = cennik.Select(Function(c) c.DruhCeny).FirstOrDefault
            Vrat.Add(New clsOdberatelCena() With {
                              .Oid = org.Oid,
                              .ICO = org.ICO,
                              .CenaDPH = SDPH,
                              .CenaBezDPH = BezDPH,
                              .TOZ = ziskalJaZlavu,
                              .DruhCeny = DruhCeny,
                              .Hladina = params.CenovaHladina,
                              .Mena = Katalog.ParametrePreCeny.KodMenyZaCenu,
                              .JeZIndividCennika = True
                              })
        End If
    End Sub

    ''' <summary>
    ''' Prices each customer in zoznam from its own price level or its goods-discount level, then
    ''' applies discounts. The prices are reset to the base values before each customer, so one
    ''' customer's result never feeds the next.
    ''' </summary>
    Private Sub DajCenyPodlaTOZ(Katalog As tKatalog, Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal,
                                Vrat As List(Of clsOdberatelCena), HladinaPovodna As eCenoveHladiny, zoznam As List(Of clsOrganizacia),
                                BezDPHold As Decimal, SDPHold As Decimal, CenaZCennika As Boolean)
        Dim oKatalog As tKatalog = Katalog
        ' A Nothing list means there are no customers of that kind, so nothing is added.
        If zoznam Is Nothing Then Exit Sub
        ' The catalog's calculation mode is saved so it can be written back after each level
        ' change below.
        Dim vypocet As eDphVypocet = oKatalog.ParametrePreCeny.CenaVypocet
        If WebZaznam.KartyExpCenyOdberatelZlavy Then
            If oKatalog.KartaSkupina IsNot Nothing Then
                ' Keeps only the discounts for this catalog's goods group; a catalog without a
                ' group starts from an empty list.
                TovarovoOdbZlavy = ZoznamTovarovoOdbZlavy.Where(Function(z) z.Skupina = oKatalog.KartaSkupina.Oid).Select(Function(z) New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Skupina = z.Skupina, .Organizacia = z.Organizacia, .Zlava = z.Zlava, .Hladina = z.Hladina}).ToList
            Else
                TovarovoOdbZlavy = New List(Of clsTovarovoOdberatelskaZlava)
            End If
            ' Catalog-specific discounts are appended after the group ones; the level lookup below
            ' therefore sees a customer's group record before its catalog record.
            Dim TovarovoOdberatelskeZlavyKatalog = ZoznamTovarovoOdbZlavy.Where(Function(z) z.Katalog = oKatalog.Oid).Select(Function(z) New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Katalog = z.Katalog, .Organizacia = z.Organizacia, .Zlava = z.Zlava, .Hladina = z.Hladina}).ToList
            TovarovoOdbZlavy.AddRange(TovarovoOdberatelskeZlavyKatalog)
        End If
        For Each org As clsOrganizacia In zoznam
            Dim ziskalJaZlavu As Boolean = False
            Dim BezDphToz As Decimal = BezDPH
            Dim SdphToz As Decimal = SDPH
            Dim zihnalCenuPodlaZlavyTOZ As Boolean = False
            ' The level and the individual-price-list flag are reset for each customer, because
            ' the previous customer may have changed them.
            oKatalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
            oKatalog.ParametrePreCeny.CenaZIndivCennika = CenaZCennika
            SDPH = SDPHold
            BezDPH = BezDPHold

            ' A customer level strictly between Žiadna_cena and Nákupná_cena, other than the web
            ' shop's default export level, replaces the catalog level and marks that the price
            ' must be fetched again.
            If org.Hladina > eCenoveHladiny.Žiadna_cena And org.Hladina < eCenoveHladiny.Nákupná_cena And org.Hladina <> WebZaznam.KartyExpCena Then
                oKatalog.ParametrePreCeny.CenovaHladina = org.Hladina
                oKatalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora
                oKatalog.ParametrePreCeny.CenaVypocet = vypocet
                oKatalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                zihnalCenuPodlaZlavyTOZ = True
            End If

            ' A goods-discount level overrides the customer level; FirstOrDefault returns 0 when
            ' this customer has no record, and 0 leaves the level unchanged.
            If WebZaznam.KartyExpCenyOdberatelZlavy AndAlso TovarovoOdbZlavy?.Count > 0 Then
                'najdi zlavu na tovarova skupina
                Dim zlavaTOZ As eCenovaHladina = TovarovoOdbZlavy.Where(Function(z) z.Organizacia = org.Oid).Select(Function(z) z.Hladina).FirstOrDefault
                If zlavaTOZ <> 0 And zlavaTOZ <> WebZaznam.KartyExpCena Then
                    oKatalog.ParametrePreCeny.CenovaHladina = zlavaTOZ
                    oKatalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora
                    oKatalog.ParametrePreCeny.CenaVypocet = vypocet
                    oKatalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                    zihnalCenuPodlaZlavyTOZ = True
                End If
            End If

            If oKatalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                ' The base price was fetched at the original level, so it is fetched again only
                ' after a level change.
                If zihnalCenuPodlaZlavyTOZ Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        BezDPH = ph.DajNajlepsiuCenu(Karta, True, True)
                    Else
                        BezDPH = ph.DajNajlepsiuCenu(Katalog, True, True)
                    End If

                End If

                BezDphToz = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog, True)
                If BezDphToz <> BezDPH Then
                    ziskalJaZlavu = True
                    BezDPH = BezDphToz
                End If
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, CType(0, eCharakterCeny), Zaokruhlenie, True)
            Else

                If zihnalCenuPodlaZlavyTOZ Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        SDPH = ph.DajNajlepsiuCenu(Karta, True, True)
                    Else
                        SDPH = ph.DajNajlepsiuCenu(Katalog, True, True)
                    End If

                End If

                SdphToz = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog, True)
                If SdphToz <> SDPH Then
                    ziskalJaZlavu = True
                    SDPH = SdphToz
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, CType(10, eCharakterCeny), Zaokruhlenie, True)
            End If

            ' Same rule as in DajCenuPreOdberatelazIC: both prices must differ from the base
            ' prices passed in.
            If Not (SDPH = SDPHold Or BezDPH = BezDPHold) Then
                Dim DruhCeny As ProductPriceType
                ' If a card is given, its default price type is used even when its warehouse is
                ' not Neviazany.
                If Karta IsNot Nothing Then
                    DruhCeny = ph.DajDefaultPriceType(Karta, oKatalog.ParametrePreCeny)
                Else
                    DruhCeny = ph.DajDefaultPriceType(oKatalog, oKatalog.ParametrePreCeny)
                End If
                Dim cena As New clsOdberatelCena() With {
                                .Oid = org.Oid,
                                .ICO = org.ICO,
                                .CenaDPH = SDPH,
                                .CenaBezDPH = BezDPH,
                                .DruhCeny = DruhCeny,
                                .Hladina = oKatalog.ParametrePreCeny.CenovaHladina,
                                .TOZ = ziskalJaZlavu,
                                .Mena = oKatalog.ParametrePreCeny.KodMenyZaCenu,
                                .JeZIndividCennika = True
                              }
                Vrat.Add(cena)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reports whether any valid customer price list contains the catalog. When it does not, it
    ''' puts the original levels back and clears the organization. If customer price-list export is
    ''' off (ZoznamKatalog is Nothing), it returns False without changing anything.
    ''' </summary>
    Private Function JeKatalogvIC(Katalog As tKatalog, Karta As tKarta,
                                  HladinaPovodna As eCenoveHladiny, HladinaPovodnaKarta As eCenoveHladiny) As Boolean
        Dim oKatalog As tKatalog = Katalog
        If ZoznamKatalog Is Nothing Then Return False
        If ZoznamKatalog.Where(Function(o) o = oKatalog.Oid).Any = False Then
            oKatalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
            oKatalog.ParametrePreCeny.OidOrganizacie = Nothing
            If Karta IsNot Nothing Then
                Karta.ParametrePreCeny.CenovaHladina = HladinaPovodnaKarta
                Karta.ParametrePreCeny.OidOrganizacie = Nothing
            End If
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the lowest of a set of candidate prices: the input price, the price after a goods
    ''' discount, and the price after the customer discount applied on top of that. Because pCena is
    ''' always a candidate, the result is never above pCena.
    ''' </summary>
    Private Function DajNajlepsiuCenuSoZlavou(pCena As Decimal, pOrganizacia As clsOrganizacia, Katalog As tKatalog, Optional toz As Boolean = False) As Decimal
        Dim oKatalog As tKatalog = Katalog
        If WebZaznam.KartyExpCenyOdberatelZlavy = False Then Return pCena
        ' Prices from an individual price list are left undiscounted unless the global setting
        ' allows applying document discounts to them.
        If GlobalOasis.UplatDoklZlavuNaIndCennik = False And oKatalog.ParametrePreCeny.CenaZIndivCennika Then Return pCena
        Dim pocetDesatinnychMiest As Integer = 6
        Dim poleCien As New List(Of Decimal)
        Dim pPrechodnaCena As Decimal = pCena
        poleCien.Add(pCena)

        If GlobalOasis.TovarovoOdberatelNaPolozku Then

            If oKatalog.KartaSkupina IsNot Nothing Then

                ' A discount set for this exact catalog is tried first; the goods-group discount
                ' is used only when the catalog one is zero or missing.
                Dim Zlava = TovarovoOdbZlavy.Where(Function(z) z.Katalog = oKatalog.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Zlava).FirstOrDefault
                If Zlava = 0 Then
                    Zlava = TovarovoOdbZlavy.Where(Function(z) z.Skupina = oKatalog.KartaSkupina.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Zlava).FirstOrDefault
                End If
                If Zlava <> 0 Then
                    ' Six decimals keep precision here; rounding to selling-price precision
                    ' happens later in the PrepoctyOasis price calculation.
                    pPrechodnaCena = PrepoctyOasis.VypocitajZlavuNaCene(pPrechodnaCena, Zlava, pocetDesatinnychMiest)
                    poleCien.Add(pPrechodnaCena)
                End If
            End If
        End If

        If GlobalOasis.OdberatelskaZlavaNaDoklad Then
            ' The customer discount is applied to the running price, so it stacks on top of any
            ' goods discount already applied.
            pPrechodnaCena = PrepoctyOasis.VypocitajZlavuNaCene(pPrechodnaCena, pOrganizacia.Zlava, pocetDesatinnychMiest)
            poleCien.Add(pPrechodnaCena)
        End If

        Return poleCien.Min
    End Function

    ''' <summary>
    ''' Returns the customer's level when it is from 1 to 8. Any other value, including 0, gives the
    ''' web shop's default export level; for example 3 stays 3, and 0 becomes KartyExpCena.
    ''' </summary>
    Private Function VratHladinu(pOrganizacia As clsOrganizacia) As eCenoveHladiny
        If pOrganizacia.Hladina < 1 Or pOrganizacia.Hladina > 8 Then Return WebZaznam.KartyExpCena
        Return pOrganizacia.Hladina
    End Function

    ''' <summary>
    ''' Fills all the in-memory lists from the unit of work. The query for discount customers always
    ''' runs. Everything after it runs only when customer price-list export is on; otherwise those
    ''' lists stay Nothing and the callers check for that.
    ''' </summary>
    Public Sub PripravZoznamy()
        ' A customer qualifies through a customer discount, any goods-group discounts, or its own
        ' price level, and must also be linked to this web shop by Oid.
        Dim Data = From o In Uow.Query(Of tOrganizacia)() Where (o.OdberatelskaZlava <> 0D Or o.ZlavyNaTovaroveSkupiny.Count > 0 Or
                   (o.AkaCena > eAkaCenaOP.Podľa_typu_dokladu And o.AkaCena < eAkaCenaOP.Nákupná And o.AkaCena <> WebZaznam.KartyExpCena)) And
                   o.WebObchod And o.WebObchody.Contains(WebZaznam.Oid.ToString())
        ZakazniciOZ = Data.Select(Function(o) New clsOrganizacia With {.Oid = o.Oid, .ICO = o.ICO, .Zlava = o.OdberatelskaZlava, .Hladina = o.AkaCena}).ToList
        If ph.dp.WebObchod.KartyExpCenyOdberatel = False Then Exit Sub

        ' Valid means Platnost 2, or Platnost 3 with today falling between DatumOd and DatumDo
        ' inclusive; the same test is used in the two queries below.
        Dim DataKat = From cei As tCennikPolozka In Uow.Query(Of tCennikPolozka)() Where cei.Katalog.WebObchod And cei.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString()) And
                      cei.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka And
                      (cei.Cennik.Platnost = 2 Or (cei.Cennik.Platnost = 3 And cei.Cennik.DatumOd.Date <= Today And cei.Cennik.DatumDo.Date >= Today))

        Dim DataCen = From cei As tCennikOrganizacia In Uow.Query(Of tCennikOrganizacia)() Where
                      (cei.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka) And
                      (cei.Cennik.Platnost = 2 Or (cei.Cennik.Platnost = 3 And cei.Cennik.DatumOd.Date <= Today And cei.Cennik.DatumDo.Date >= Today))
        Dim DataCen2 = From cei As tCennikPolozka In Uow.Query(Of tCennikPolozka)() Where cei.Katalog.WebObchod And cei.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString()) And
                       (cei.Cennik.Typ = tCennik.eTypCennika.Nakupny) And
                       (cei.Cennik.Platnost = 2 Or (cei.Cennik.Platnost = 3 And cei.Cennik.DatumOd.Date <= Today And cei.Cennik.DatumDo.Date >= Today))

        Dim DataKatOrg = (From p As tCennikPolozka In DataKat
                          Select cennik = p.Cennik.Oid, katalog = p.Katalog.Oid).ToList()
        Dim DataCenOrg = (From p As tCennikOrganizacia In DataCen
                          Select cennik = p.Cennik.Oid, org = p.Organizacia.Oid).ToList()
        ' The join on price list gives one entry for every pair of a catalog and an organization
        ' that share a valid customer price list.
        ZakazniciKatalogy = DataKatOrg.
                    Join(DataCenOrg,
                         Function(k) k.cennik,
                         Function(o) o.cennik,
                         Function(k, o) New clsOdberatelKatalog() With {
                                                                        .Cennik = o.cennik,
                                                                        .Katalog = k.katalog,
                                                                        .Organizacia = o.org
                                                                        }).
                    ToList

        ZoznamKatalog = (From p As tCennikPolozka In DataKat Select p.Katalog.Oid).Distinct.ToList

        Cenniky = (From p As tCennikPolozka In DataKat Select p.Cennik).Distinct.ToList
        ' Organizations linked to any price list in Cenniky, with the same snapshot fields as the
        ' discount customers.
        ZakazniciCenniky = (From ceo In Uow.Query(Of tCennikOrganizacia)() Where Cenniky.Contains(ceo.Cennik) Select New clsOrganizacia With {.Oid = ceo.Organizacia.Oid, .ICO = ceo.Organizacia.ICO, .Zlava = ceo.Organizacia.OdberatelskaZlava, .Hladina = ceo.Organizacia.AkaCena}).Distinct.ToList
        ' Customers with a price list leave the discount list, so OdberateliaCeny never prices one
        ' customer in both passes.
        ZakazniciOZ = ZakazniciOZ.Except(ZakazniciCenniky).ToList
        'najdi moznost zlavy z tovarovej skupiny
        Dim TOZ = From z In Uow.Query(Of tTovarOdberatelZlava)() Where z.KartaSkupina IsNot Nothing And z.Organizacia.WebObchod And z.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString())
        ' Group-based records fill Skupina only; catalog-based records below fill Katalog only,
        ' which DajCenyPodlaTOZ and DajNajlepsiuCenuSoZlavou rely on to tell them apart.
        Dim TOZ1 = TOZ.Select(Function(z) New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Skupina = z.KartaSkupina.Oid, .Organizacia = z.Organizacia.Oid, .Zlava = z.Zlava, .Hladina = z.CenovaHladina}).ToList

        Dim TOZKat = From z In Uow.Query(Of tTovarOdberatelZlava)() Where z.Katalog IsNot Nothing And z.Organizacia.WebObchod And z.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString())
        Dim TOZ2 = TOZKat.Select(Function(z) New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Katalog = z.Katalog.Oid, .Organizacia = z.Organizacia.Oid, .Zlava = z.Zlava, .Hladina = z.CenovaHladina}).ToList

        ZoznamTovarovoOdbZlavy = New List(Of clsTovarovoOdberatelskaZlava)
        ZoznamTovarovoOdbZlavy.AddRange(TOZ1)
        ZoznamTovarovoOdbZlavy.AddRange(TOZ2)
    End Sub

    ''' <summary>
    ''' Indices 1 to 8 map to the matching public field; any other index returns Nothing, which in a
    ''' Decimal function is 0.
    ''' </summary>
    Public Function VratCenaDph(pIndex As Integer) As Decimal
        Select Case pIndex
            Case 1 : Return CenaDph1
            Case 2 : Return CenaDph2
            Case 3 : Return CenaDph3
            Case 4 : Return CenaDph4
            Case 5 : Return CenaDph5
            Case 6 : Return CenaDph6
            Case 7 : Return CenaDph7
            Case 8 : Return CenaDph8
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Same mapping as VratCenaDph for the net prices; an index outside 1 to 8 gives 0.
    ''' </summary>
    Public Function VratCenaBezDph(pIndex As Integer) As Decimal
        Select Case pIndex
            Case 1 : Return CenaBezDph1
            Case 2 : Return CenaBezDph2
            Case 3 : Return CenaBezDph3
            Case 4 : Return CenaBezDph4
            Case 5 : Return CenaBezDph5
            Case 6 : Return CenaBezDph6
            Case 7 : Return CenaBezDph7
            Case 8 : Return CenaBezDph8
            Case Else : Return Nothing
        End Select
    End Function


End Class
