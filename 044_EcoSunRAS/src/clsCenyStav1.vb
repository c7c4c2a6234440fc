' Computes per-customer prices of one catalog item, and optionally its stock card, for a single
' web shop record. The constructor reloads the global settings and calls PripravZoznamy, which
' fills the customer, price-list and discount lists kept in fields. OdberateliaCeny then sends
' each customer group through DajCenyPodlaTOZ (discount path) or DajCenuPreOdberatelazIC (customer
' price-list path). Both paths write customer, level and currency into the shared ParametrePreCeny
' objects of Katalog and Karta, read back a price, let DajNajlepsiuCenuSoZlavou pick the lowest
' discounted candidate, and append a clsOdberatelCena. OdberateliaCeny restores the original level
' and organization on the normal exit.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Public Class clsCenyStav1
    ''' <summary>
    ''' Shop record taken from ph.dp; its Oid filters every query here, and its flags
    ''' KartyExpCenyOdberatel, KartyExpCenyOdberatelZlavy and KartyExpCena decide which paths run
    ''' and which level is the fallback.
    ''' </summary>
    Private ReadOnly WebZaznam As tWebObchod
    Private ReadOnly ph As ProductHelper
#Region "Vlastnosti"
    Public Stav As Decimal

    Public Disponibilny As Decimal

    ''' <summary>
    ''' Eight net price slots, read by index through VratCenaBezDph; the CenaDph fields below pair
    ''' with them through VratCenaDph.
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

    ''' <summary>
    ''' Distinct catalog Oids found on active customer price lists; JeKatalogvIC tests membership
    ''' against it, and it stays Nothing while KartyExpCenyOdberatel is off.
    ''' </summary>
    Private ZoznamKatalog As List(Of Guid)

    ''' <summary>
    ''' Customers with a customer discount or group discounts in this shop; after PripravZoznamy,
    ''' those that also sit on a customer price list are removed by Oid.
    ''' </summary>
    Private ZakazniciOZ As List(Of clsOrganizacia)
    Private ZakazniciCenniky As List(Of clsOrganizacia)
    ''' <summary>
    ''' Rebuilt on every DajCenyPodlaTOZ call for the current catalog, so DajNajlepsiuCenuSoZlavou
    ''' always sees the discounts of the catalog last passed to that method.
    ''' </summary>
    Private TovarovoOdbZlavy As List(Of clsTovarovoOdberatelskaZlava)
    Private ZakazniciKatalogy As List(Of clsOdberatelKatalog)
    ''' <summary>
    ''' Active customer price lists that contain shop catalogs; DajCenuPreOdberatelazIC looks up
    ''' DruhCeny here by the price list actually used.
    ''' </summary>
    Private Cenniky As List(Of tCennik)
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Rounding mode captured once in the constructor and passed to every price recomputation.
    ''' </summary>
    Private Zaokruhlenie As eZaokruhlenie
    Private GlobalOasis As tNastaveniaOasisGlobal
    Private BlokovanaCena As Boolean
    ''' <summary>
    ''' Order matters: settings are reloaded before the rounding mode is read, and PripravZoznamy
    ''' runs last because it needs WebZaznam and Uow.
    ''' </summary>
    Public Sub New(pProductHelper As ProductHelper, pUow As UnitOfWorkEcoSun)
        ph = pProductHelper
        WebZaznam = ph.dp.WebObchod
        Uow = pUow
        GlobalOasis = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' Any exception from DeepReload is swallowed, so construction continues with the settings
        ' already in memory.
        Try
            GlobalOasis.DeepReload(False)
        Catch ex As Exception

        End Try

        Zaokruhlenie = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
        PripravZoznamy()
    End Sub
    ''' <summary>
    ''' One row per pairing of a price-list item with a price-list customer assignment, joined on
    ''' the price list; Prevadzka identifies the branch the assignment names.
    ''' </summary>
    Public Class clsOdberatelKatalog
        Public Cennik As Guid
        Public Katalog As Guid
        Public Organizacia As Guid
        Public Prevadzka As Guid
    End Class
    ''' <summary>
    ''' Result row; Hladina stores the CenovaHladina that was active when the price was read.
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
    ''' Rows from the group query fill Skupina and rows from the item query fill Katalog, so the
    ''' other Guid stays Guid.Empty and the lookups in DajNajlepsiuCenuSoZlavou tell them apart.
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
    ''' Equality and hashing use Oid only, so the Except in PripravZoznamy removes a customer by
    ''' Oid, whatever its OidPrevadzka.
    ''' </summary>
    Public Class clsOrganizacia
        Implements IEquatable(Of clsOrganizacia)
        Public Oid As Guid
        Public OidPrevadzka As Guid
        Public ICO As String
        Public Hladina As eAkaCenaOP
        Public Zlava As Decimal

#Region "Equals and Hashcode"
        Public Overrides Function Equals(obj As Object) As Boolean

            ' Reference equality first, then an Oid comparison after casting obj.
            Return MyBase.Equals(obj) OrElse Oid = CType(obj, clsOrganizacia).Oid
        End Function

        ''' <summary>
        ''' Hash from Oid alone keeps it consistent with both Equals overloads.
        ''' </summary>
        Public Overrides Function GetHashCode() As Integer
            Dim hashOid As Integer = Oid.GetHashCode()
            Return hashOid
        End Function

        Public Overloads Function Equals(other As clsOrganizacia) As Boolean Implements IEquatable(Of clsOrganizacia).Equals
            Return Oid = other.Oid
        End Function
#End Region
    End Class
    ''' <summary>
    ''' Entry point: saves the incoming prices as the comparison baseline and the original levels so
    ''' they can be put back after the parameter objects have been mutated.
    ''' </summary>
    Public Function OdberateliaCeny(Katalog As tKatalog, Karta As tKarta, BezDPH As Decimal, SDPH As Decimal, CenaZCennika As Boolean, dp As DatoveProstredie) As List(Of clsOdberatelCena)
        Dim BezDPHold As Decimal = BezDPH
        Dim SDPHold As Decimal = SDPH
        Dim Vrat As New List(Of clsOdberatelCena)
        Dim HladinaPovodna As eCenoveHladiny = Katalog.ParametrePreCeny.CenovaHladina
        ' Without a card the saved card level defaults to Cena_1; it is only used for restoring
        ' when Karta exists.
        Dim HladinaPovodnaKarta As eCenoveHladiny = eCenoveHladiny.Cena_1
        If Karta IsNot Nothing Then
            HladinaPovodnaKarta = Karta.ParametrePreCeny.CenovaHladina
        End If

        ' In the dp.Toth case both customer groups go through the discount path only, and the
        ' customer price-list path is never used.
        If dp.Toth Then
            Dim allodb As New List(Of clsOrganizacia)

            If ZakazniciOZ IsNot Nothing Then
                allodb.AddRange(ZakazniciOZ)
            End If
            If ZakazniciCenniky IsNot Nothing Then
                allodb.AddRange(ZakazniciCenniky)
            End If
            DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, allodb, BezDPHold, SDPHold, CenaZCennika, dp)
        Else
            ' Discount customers first; price-list customers are then handled by one of the
            ' branches below, depending on whether the catalog is on any customer price list.
            DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, ZakazniciOZ, BezDPHold, SDPHold, CenaZCennika, dp)

            ' Catalog not on any customer price list: price-list customers fall back to the
            ' discount path and the method returns here, skipping the restore block at the end.
            If Not JeKatalogvIC(Katalog, Karta, HladinaPovodna, HladinaPovodnaKarta) Then
                DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, ZakazniciCenniky, BezDPHold, SDPHold, CenaZCennika, dp)
                Return Vrat
            End If
            ' Stays Nothing while KartyExpCenyOdberatel is off, because PripravZoznamy returns
            ' before filling it.
            If ZakazniciCenniky Is Nothing Then
                Return Vrat
            End If
            Dim ZakazniciOZVrat As New List(Of clsOrganizacia)
            For Each org As clsOrganizacia In ZakazniciCenniky
                ' A link matches when it names this customer, or this customer's branch when a
                ' branch is set, and also names this catalog.
                Dim ToObsahujeKatalog As Boolean = ZakazniciKatalogy.Where(Function(p) (p.Organizacia = org.Oid OrElse (org.OidPrevadzka <> Guid.Empty AndAlso p.Prevadzka = org.OidPrevadzka)) And p.Katalog = Katalog.Oid).Any
                If ToObsahujeKatalog Then
                    DajCenuPreOdberatelazIC(Katalog, Karta, BezDPH, SDPH, Vrat, org, BezDPHold, SDPHold)
                Else
                    'ak je polozka z IC v YoY ale nie je v IC zakaznika
                    ZakazniciOZVrat.Clear()
                    ' The customer's own price lists lack this catalog, so the customer and flags
                    ' are cleared and a one-item list is sent through the discount path.
                    ZakazniciOZVrat.Add(org)
                    Katalog.ParametrePreCeny.CenaZIndivCennika = False
                    Katalog.ParametrePreCeny.OidOrganizacie = Nothing
                    If Karta IsNot Nothing Then
                        Karta.ParametrePreCeny.OidOrganizacie = Nothing
                    End If
                    DajCenyPodlaTOZ(Katalog, Karta, BezDPH, SDPH, Vrat, HladinaPovodna, ZakazniciOZVrat, BezDPHold, SDPHold, CenaZCennika, dp)
                End If
            Next
        End If

        ' Put back the starting level and clear the customer so later readers of the parameter
        ' objects do not see the last customer processed.
        Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
        Katalog.ParametrePreCeny.OidOrganizacie = Nothing
        If Karta IsNot Nothing Then
            Karta.ParametrePreCeny.CenovaHladina = HladinaPovodnaKarta
            Karta.ParametrePreCeny.OidOrganizacie = Nothing
        End If


        Return Vrat
    End Function

    ''' <summary>
    ''' Prices one customer from its price list: the card is used when its Sklad is Neviazany, else
    ''' the catalog. Customer, branch and level from VratHladinu are written first and the currency
    ''' is cleared, then NajlepsiaCena is read.
    ''' </summary>
    Private Sub DajCenuPreOdberatelazIC(ByRef Katalog As tKatalog, ByRef Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal, Vrat As List(Of clsOdberatelCena), org As clsOrganizacia, BezDPHold As Decimal, SDPHold As Decimal)
        Dim Parametre As CenyNaKarte
        Dim DruhCeny As eDruhCeny = 0
        If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
            Parametre = Karta.ParametrePreCeny
            Karta.ParametrePreCeny.OidOrganizacie = org.Oid
            Karta.ParametrePreCeny.OidPrevadzky = org.OidPrevadzka
            Karta.ParametrePreCeny.CenovaHladina = VratHladinu(org)

            Karta.ParametrePreCeny.OidMenyZaCenu = Nothing
            ' Zdola mode takes the net price as the base and derives the other, while any other
            ' mode takes the gross price as the base.
            If Karta.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                BezDPH = Karta.NajlepsiaCena
                If WebZaznam.KartyExpCenyOdberatelZlavy Then BezDPH = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog)
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Karta.Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
            Else
                SDPH = Karta.NajlepsiaCena
                If WebZaznam.KartyExpCenyOdberatelZlavy Then SDPH = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog)
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Karta.Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)

            End If
        Else
            Parametre = Katalog.ParametrePreCeny
            Katalog.ParametrePreCeny.OidOrganizacie = org.Oid
            Katalog.ParametrePreCeny.OidPrevadzky = org.OidPrevadzka
            Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(org)

            Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
            If Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                BezDPH = Katalog.NajlepsiaCena
                If WebZaznam.KartyExpCenyOdberatelZlavy Then BezDPH = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog)
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
            Else
                SDPH = Katalog.NajlepsiaCena
                If WebZaznam.KartyExpCenyOdberatelZlavy Then SDPH = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog)
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
            End If
        End If
        ' Added only when neither price equals its baseline. Example: baseline 10 / 12, result 9 /
        ' 10.8, so the row is added; result 10 / 11, so it is skipped because the net price is
        ' unchanged.
        If Not (SDPH = SDPHold Or BezDPH = BezDPHold) Then
            ' Price type of the list that produced the price; FirstOrDefault gives 0 when that
            ' list is not in Cenniky.
            DruhCeny = Cenniky.Where(Function(c) c.Oid = Parametre.PouzitaCenaZCennika.Oid).Select(Function(c) c.DruhCeny).FirstOrDefault
            Vrat.Add(New clsOdberatelCena With {.Oid = org.Oid, .OidPrevadzka = org.OidPrevadzka, .ICO = org.ICO, .CenaDPH = SDPH, .CenaBezDPH = BezDPH, .DruhCeny = DruhCeny, .Hladina = Parametre.CenovaHladina})
        End If
    End Sub
    ''' <summary>
    ''' Discount path for a list of customers; it does nothing when KartyExpCenyOdberatelZlavy is
    ''' off or the list is Nothing. The calculation mode is saved first because the loop rewrites
    ''' it.
    ''' </summary>
    Private Sub DajCenyPodlaTOZ(Katalog As tKatalog, Karta As tKarta, ByRef BezDPH As Decimal, ByRef SDPH As Decimal, Vrat As List(Of clsOdberatelCena), HladinaPovodna As eCenoveHladiny, zoznam As List(Of clsOrganizacia), BezDPHold As Decimal, SDPHold As Decimal, CenaZCennika As Boolean, dp As DatoveProstredie)
        If Not WebZaznam.KartyExpCenyOdberatelZlavy Then Return

        If zoznam Is Nothing Then Return
        Dim vypocet As eDphVypocet = Katalog.ParametrePreCeny.CenaVypocet
        If Katalog.KartaSkupina IsNot Nothing Then
            ' Group discounts for the catalog's card group, limited to organizations enabled for
            ' this shop; without a group, the list starts empty.
            TovarovoOdbZlavy = (From z In Uow.Query(Of tTovarOdberatelZlava)() Where z.KartaSkupina.Oid = Katalog.KartaSkupina.Oid And z.Organizacia.WebObchod And z.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString)
                                Select New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Skupina = z.KartaSkupina.Oid, .Organizacia = z.Organizacia.Oid, .Zlava = z.Zlava, .Hladina = z.CenovaHladina}).ToList
        Else
            TovarovoOdbZlavy = New List(Of clsTovarovoOdberatelskaZlava)
        End If

        ' Item discounts for this exact catalog are appended, so TovarovoOdbZlavy holds both kinds
        ' for the current catalog.
        Dim vsetkyZlavy As List(Of clsTovarovoOdberatelskaZlava) = (From z In Uow.Query(Of tTovarOdberatelZlava)() Where z.Katalog.Oid = Katalog.Oid And z.Organizacia.WebObchod And z.Organizacia.WebObchody.Contains(WebZaznam.Oid.ToString)
                                                                   Select New clsTovarovoOdberatelskaZlava With {.Oid = z.Oid, .Katalog = z.Katalog.Oid, .Organizacia = z.Organizacia.Oid, .Zlava = z.Zlava, .Hladina = z.CenovaHladina}).ToList
        TovarovoOdbZlavy.AddRange(vsetkyZlavy)

        'Pre kazdeho Odberatela vypocitaj cenu !OdberatelaObsahuje cenu
        For Each org As clsOrganizacia In zoznam
            ' Marks a discount already applied inside the parameter object (dp.Abse case), so
            ' DajNajlepsiuCenuSoZlavou is not applied on top of it.
            Dim BolaLokalnaUplatnena As Boolean = False
            Dim BolaIcUplatnena As Boolean = False

            'nastav povodne parametre katalogu
            Katalog.ParametrePreCeny.CenovaHladina = HladinaPovodna
            ' Reset per customer so the level and gross baseline left by the previous customer do
            ' not carry over.
            Katalog.ParametrePreCeny.CenaZIndivCennika = CenaZCennika
            SDPH = SDPHold

            ' Level of this customer's first discount row, group or item; it is 0 when the
            ' customer has none.
            Dim Hladina As eCenovaHladina = TovarovoOdbZlavy.Where(Function(z) z.Organizacia = org.Oid).Select(Function(z) z.Hladina).FirstOrDefault
            ' The level is switched only when it is set and differs from the shop's default export
            ' level, and only then is the base price re-read below.
            If Hladina <> 0 And Hladina <> WebZaznam.KartyExpCena Then
                Katalog.ParametrePreCeny.CenovaHladina = Hladina
                Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora
                Katalog.ParametrePreCeny.CenaVypocet = vypocet
                Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                BolaIcUplatnena = True
            End If

            'osetrenie ak sa odberatel prihlasil cez kartu produktu ktora nema priradenu kartu skupinu k ic
            If dp.Abse AndAlso org.Zlava <> 0 Then
                If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                    Karta.ParametrePreCeny.OdberatelskaZlava = org.Zlava
                Else
                    Katalog.ParametrePreCeny.OdberatelskaZlava = org.Zlava
                End If

                BolaIcUplatnena = True
            End If

            If Katalog.ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola Then
                ' Without a level change or discount, the net price passed in is kept as the base.
                If BolaIcUplatnena Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        BezDPH = Karta.NajlepsiaCena

                        If dp.Abse AndAlso Karta.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava Then BolaLokalnaUplatnena = True
                    Else
                        BezDPH = Katalog.NajlepsiaCena

                        If dp.Abse AndAlso Katalog.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava Then BolaLokalnaUplatnena = True
                    End If
                End If

                If Not BolaLokalnaUplatnena Then
                    BezDPH = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog, True)
                End If

                ' dp.Toth case: the discounted price at the customer's level is compared with
                ' NajlepsiaCena read with the customer set, and the lower one wins. Example: 9.50
                ' vs 9.80 gives 9.50; on a tie cenapreOZ is taken.
                If dp.Toth Then
                    Katalog.ParametrePreCeny.CenovaHladina = org.Hladina
                    BezDPH = Katalog.PlatnaCenaBezDPH
                    Dim cenapreOZ As Decimal = DajNajlepsiuCenuSoZlavou(BezDPH, org, Katalog, True, True)
                    Katalog.ParametrePreCeny.OidOrganizacie = org.Oid
                    Katalog.ParametrePreCeny.OidPrevadzky = org.OidPrevadzka
                    Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(org)

                    Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                    Dim cenaMOZ As Decimal = Katalog.NajlepsiaCena

                    BezDPH = If(cenaMOZ >= cenapreOZ, cenapreOZ, cenaMOZ)
                End If
                PrepoctyOasis.VypocitajCenyZdola(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Veľkoobchodná, Zaokruhlenie, True)
            Else
                If BolaIcUplatnena Then
                    If Karta IsNot Nothing AndAlso Karta.Sklad.Neviazany Then
                        SDPH = Karta.NajlepsiaCena

                        If dp.Abse AndAlso Karta.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava Then BolaLokalnaUplatnena = True
                    Else
                        SDPH = Katalog.NajlepsiaCena

                        If dp.Abse AndAlso Katalog.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava Then BolaLokalnaUplatnena = True
                    End If
                End If

                If Not BolaLokalnaUplatnena Then
                    SDPH = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog, True)
                End If

                If dp.Toth Then
                    Katalog.ParametrePreCeny.CenovaHladina = org.Hladina
                    SDPH = Katalog.PlatnaCenaSDPH
                    ' CenaJeBezDPH is left at False here, so DajNajlepsiuCenuSoZlavou re-reads
                    ' gross prices, matching this branch.
                    Dim cenapreOZ As Decimal = DajNajlepsiuCenuSoZlavou(SDPH, org, Katalog, True)
                    Katalog.ParametrePreCeny.OidOrganizacie = org.Oid
                    Katalog.ParametrePreCeny.OidPrevadzky = org.OidPrevadzka
                    Katalog.ParametrePreCeny.CenovaHladina = VratHladinu(org)
                    Katalog.ParametrePreCeny.OidMenyZaCenu = Nothing
                    Dim cenapreMOZ As Decimal = Katalog.NajlepsiaCena

                    SDPH = If(cenapreMOZ >= cenapreOZ, cenapreOZ, cenapreMOZ)
                End If
                PrepoctyOasis.VypocitajCenyZhora(BezDPH, SDPH, Katalog.DphSadzba, eCharakterCeny.Maloobchodná, Zaokruhlenie, True)
            End If

            ' Same rule as in DajCenuPreOdberatelazIC: a row is added only if both prices differ
            ' from the baselines.
            If Not (SDPH = SDPHold Or BezDPH = BezDPHold) Then
                Dim DruhCeny As ProductPriceType
                If Karta IsNot Nothing Then
                    ' The price type comes from the card when one is given, else from the catalog,
                    ' each with the current catalog parameters.
                    DruhCeny = ph.DajDefaultPriceType(Karta, Katalog.ParametrePreCeny)
                Else
                    DruhCeny = ph.DajDefaultPriceType(Katalog, Katalog.ParametrePreCeny)
                End If
                ' Hladina is read after the loop body changed it, so it reflects the level used
                ' for this customer.
                Vrat.Add(New clsOdberatelCena With {.Oid = org.Oid, .ICO = org.ICO, .CenaDPH = SDPH, .CenaBezDPH = BezDPH, .DruhCeny = DruhCeny, .Hladina = Katalog.ParametrePreCeny.CenovaHladina})
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True only when the catalog Oid is in ZoznamKatalog. When the list exists but lacks
    ''' it, the original levels and customer are restored before False; a Nothing list returns False
    ''' without a restore.
    ''' </summary>
    Private Function JeKatalogvIC(Katalog As tKatalog, Karta As tKarta, HladinaPovodna As eCenoveHladiny, HladinaPovodnaKarta As eCenoveHladiny) As Boolean
        If ZoznamKatalog Is Nothing Then Return False

        Dim existuje As Boolean = ZoznamKatalog.Where(Function(o) Katalog.Oid = o).Any

        If Not existuje Then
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
    ''' Collects candidate prices starting with pCena and returns their minimum, so the result is
    ''' never above pCena. It may leave CenovaHladina changed, and callers reset or overwrite it.
    ''' </summary>
    Private Function DajNajlepsiuCenuSoZlavou(pCena As Decimal, pOrganizacia As clsOrganizacia, Katalog As tKatalog, Optional toz As Boolean = False, Optional CenaJeBezDPH As Boolean = False) As Decimal
        Dim cenaZoz As Decimal
        ' dp.Toth case: each discount is priced independently from the catalog price re-read at
        ' that discount's level, so item, group and document discounts compete rather than stack.
        If ph.dp.Toth Then
            Dim tx As Integer = 6

            Dim cenyS0Zlavami As New List(Of Decimal)
            cenaZoz = pCena
            cenyS0Zlavami.Add(pCena)
            If GlobalOasis.TovarovoOdberatelNaPolozku Then
                Dim ZlavaPreKatalog As Decimal = TovarovoOdbZlavy.Where(Function(z) z.Katalog = Katalog.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Zlava).FirstOrDefault
                Dim ZlavaPreSkupinu As Decimal = TovarovoOdbZlavy.Where(Function(z) z.Skupina = Katalog.KartaSkupina.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Zlava).FirstOrDefault
                Dim HladinaKatalog As eCenovaHladina = TovarovoOdbZlavy.Where(Function(z) z.Katalog = Katalog.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Hladina).FirstOrDefault
                Dim HladinaSkupina As eCenovaHladina = TovarovoOdbZlavy.Where(Function(z) z.Skupina = Katalog.KartaSkupina.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Hladina).FirstOrDefault
                If ZlavaPreKatalog <> 0 Then
                    Katalog.ParametrePreCeny.CenovaHladina = HladinaKatalog
                    ' The level falls back from the discount row, to the customer level, to the
                    ' shop default when each is 0.
                    If HladinaKatalog = 0 Then
                        Katalog.ParametrePreCeny.CenovaHladina = pOrganizacia.Hladina
                        If pOrganizacia.Hladina = 0 Then
                            Katalog.ParametrePreCeny.CenovaHladina = WebZaznam.KartyExpCena
                        End If
                    End If
                    If CenaJeBezDPH Then
                        pCena = Katalog.PlatnaCenaBezDPH
                    Else
                        pCena = Katalog.PlatnaCenaSDPH
                    End If

                    cenaZoz = PrepoctyOasis.VypocitajZlavuNaCene(pCena, ZlavaPreKatalog, tx)
                    cenyS0Zlavami.Add(cenaZoz)
                End If
                If ZlavaPreSkupinu <> 0 Then
                    Katalog.ParametrePreCeny.CenovaHladina = HladinaSkupina
                    If HladinaSkupina = 0 Then
                        Katalog.ParametrePreCeny.CenovaHladina = pOrganizacia.Hladina
                        If pOrganizacia.Hladina = 0 Then
                            Katalog.ParametrePreCeny.CenovaHladina = WebZaznam.KartyExpCena
                        End If
                    End If
                    If CenaJeBezDPH Then
                        pCena = Katalog.PlatnaCenaBezDPH
                    Else
                        pCena = Katalog.PlatnaCenaSDPH
                    End If

                    cenaZoz = PrepoctyOasis.VypocitajZlavuNaCene(pCena, ZlavaPreSkupinu, tx)
                    cenyS0Zlavami.Add(cenaZoz)
                End If
            End If


            ' Document discount applied to the price at the customer's own level.
            If GlobalOasis.OdberatelskaZlavaNaDoklad Then
                Katalog.ParametrePreCeny.CenovaHladina = pOrganizacia.Hladina
                If CenaJeBezDPH Then
                    pCena = Katalog.PlatnaCenaBezDPH
                Else
                    pCena = Katalog.PlatnaCenaSDPH
                End If
                cenaZoz = PrepoctyOasis.VypocitajZlavuNaCene(pCena, pOrganizacia.Zlava, tx)
                cenyS0Zlavami.Add(cenaZoz)
            End If

            Dim najnizsiaCena As Decimal

            najnizsiaCena = cenyS0Zlavami.Min

            Return najnizsiaCena
        Else


            ' The price stays untouched when it came from an individual price list and the setting
            ' forbids document discounts there.
            If Not GlobalOasis.UplatDoklZlavuNaIndCennik And Katalog.ParametrePreCeny.CenaZIndivCennika Then
                Return pCena
            End If

            Dim tx As Integer = 6

            Dim cenyS0Zlavami As New List(Of Decimal)
            cenaZoz = pCena
            cenyS0Zlavami.Add(pCena)
            If GlobalOasis.TovarovoOdberatelNaPolozku Then

                ' The item discount is preferred; the group discount is looked up only when no
                ' item discount exists and the catalog has a card group.
                Dim ZlavaPreSkupinu As Decimal = TovarovoOdbZlavy.Where(Function(z) z.Katalog = Katalog.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Zlava).FirstOrDefault
                If ZlavaPreSkupinu = 0 AndAlso Katalog.KartaSkupina IsNot Nothing Then
                    ZlavaPreSkupinu = TovarovoOdbZlavy.Where(Function(z) z.Skupina = Katalog.KartaSkupina.Oid And z.Organizacia = pOrganizacia.Oid).Select(Function(z) z.Zlava).FirstOrDefault
                End If
                If ZlavaPreSkupinu <> 0 Then
                    cenaZoz = PrepoctyOasis.VypocitajZlavuNaCene(cenaZoz, ZlavaPreSkupinu, tx)
                    cenyS0Zlavami.Add(cenaZoz)
                End If
            End If


            ' Applied to cenaZoz, which already carries any item or group discount, so in this
            ' branch the two discounts compound.
            If GlobalOasis.OdberatelskaZlavaNaDoklad Then
                cenaZoz = PrepoctyOasis.VypocitajZlavuNaCene(cenaZoz, pOrganizacia.Zlava, tx)
                cenyS0Zlavami.Add(cenaZoz)
            End If

            Dim najnizsiaCena As Decimal

            najnizsiaCena = cenyS0Zlavami.Min

            Return najnizsiaCena
        End If

    End Function
    ''' <summary>
    ''' Levels 1 through 8 pass through; anything else uses the shop default. Example: Hladina 0 or
    ''' 9 gives KartyExpCena, and 3 gives 3.
    ''' </summary>
    Private Function VratHladinu(pOrganizacia As clsOrganizacia) As eCenoveHladiny
        If pOrganizacia.Hladina < 1 Or pOrganizacia.Hladina > 8 Then
            Return WebZaznam.KartyExpCena
        Else
            Return pOrganizacia.Hladina
        End If
    End Function
    ''' <summary>
    ''' Fills the field lists once. ZakazniciOZ is always built, and the price-list data only when
    ''' KartyExpCenyOdberatel is on. A price list counts as active if Platný, or if Platný_Od_Do
    ''' with Today inside the inclusive date range, because And binds tighter than Or.
    ''' </summary>
    Public Sub PripravZoznamy()

        ZakazniciOZ = (From o In Uow.Query(Of tOrganizacia)() Where (o.OdberatelskaZlava <> 0 Or o.ZlavyNaTovaroveSkupiny.Count > 0) And o.WebObchod And o.WebObchody.Contains(WebZaznam.Oid.ToString) Select
                New clsOrganizacia With {.Oid = o.Oid, .ICO = o.ICO, .Zlava = o.OdberatelskaZlava, .Hladina = o.AkaCena}).ToList
        If Not ph.dp.WebObchod.KartyExpCenyOdberatel Then Return

        Dim CennikKatalog = From o In Uow.Query(Of tCennikPolozka)() Where o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString) And o.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka And (o.Cennik.Platnost = tCennik.ePlatnost.Platný Or o.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do And o.Cennik.DatumOd.Date <= Today And o.Cennik.DatumDo.Date >= Today)

        Dim CennikOrganizacia = From o In Uow.Query(Of tCennikOrganizacia)() Where o.Cennik.Typ = tCennik.eTypCennika.Na_zákazníka And (o.Cennik.Platnost = tCennik.ePlatnost.Platný Or o.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do And o.Cennik.DatumOd.Date <= Today And o.Cennik.DatumDo.Date >= Today)

        Dim KomponentCennikKatalog = From o In Uow.Query(Of tCennikPolozka)() Where o.Katalog.WebObchod And o.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString) And o.Cennik.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And (o.Cennik.Platnost = tCennik.ePlatnost.Platný Or o.Cennik.Platnost = tCennik.ePlatnost.Platný_Od_Do And o.Cennik.DatumOd.Date <= Today And o.Cennik.DatumDo.Date >= Today)


        Dim ZakazniciKatalogy1 = (From p In CennikKatalog Select cennik = p.Cennik.Oid, katalog = p.Katalog.Oid).ToList

        Dim ZakazniciKatalogCennik = (From p In CennikOrganizacia Select cennik = p.Cennik.Oid, org = p.Organizacia.Oid, prevadzka = p.Prevadzka.Oid).ToList

        ' Joins catalog items and customer assignments on the price list, giving which customer or
        ' branch has which catalog on which list.
        ZakazniciKatalogy = (From k In ZakazniciKatalogy1
                             Join z In ZakazniciKatalogCennik On k.cennik Equals z.cennik
                             Select New clsOdberatelKatalog With {.Cennik = z.cennik, .Katalog = k.katalog, .Organizacia = z.org, .Prevadzka = z.prevadzka}).ToList

        ZoznamKatalog = (From o In CennikKatalog Select o.Katalog.Oid Distinct).ToList

        Cenniky = (From o In CennikKatalog Select o.Cennik Distinct).ToList

        ' Customers assigned to any active price list that contains shop catalogs, with the branch
        ' from the assignment.
        ZakazniciCenniky = (From ceo In Uow.Query(Of tCennikOrganizacia)() Where Cenniky.Contains(ceo.Cennik)
                Select
                New clsOrganizacia With {.Oid = ceo.Organizacia.Oid, .OidPrevadzka = ceo.Prevadzka.Oid, .ICO = ceo.Organizacia.ICO, .Zlava = ceo.Organizacia.OdberatelskaZlava, .Hladina = ceo.Organizacia.AkaCena}).Distinct.ToList

        ' Uses clsOrganizacia equality, so customers are removed by Oid and the two groups do not
        ' overlap.
        ZakazniciOZ = ZakazniciOZ.Except(ZakazniciCenniky).ToList

    End Sub
    ''' <summary>
    ''' Index 1 through 8 selects a gross price slot; any other index, for example 0 or 9, returns
    ''' 0.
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
            Case Else : Return 0
        End Select
    End Function
    ''' <summary>
    ''' Same mapping as VratCenaDph for the net slots, with 0 outside 1 through 8.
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
            Case Else : Return 0
        End Select
    End Function
End Class
