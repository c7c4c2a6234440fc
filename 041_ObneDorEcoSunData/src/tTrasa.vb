' Stores a route between two places with its total distance, duration and chosen calculation
' types, and owns its ordered points as tSuradnica records. Shared helpers convert between map
' locations and points: VratSuradnicu and VratSuradnicuOSM turn a geocoded location from the Azure
' or OpenStreetMap provider into a new point in the given unit of work, and VratPolohu turns a
' point back into a LocationInformationSun. VratPrechodoveBody and VratPrechodoveBodyPushPin read
' the points sorted by Poradie into locations or purple pushpins, while VytvoritPrechodoveBody
' replaces all points with ones built from an edited pushpin list. The organization and device
' helpers reuse VratPolohu on a billing address point.
Imports System.ComponentModel
Imports DevExpress.Map
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSolar)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<NazovTabulky("Trasa", "Trasy")>
Public Class tTrasa
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Latitude comes from Y and longitude from X of the location, which must be a CoordPoint or
    ''' the cast throws. Poradie starts at 0; points only get their 1-based order in
    ''' VytvoritPrechodoveBody. The address must be an AzureAddress or Nothing for the cast to
    ''' succeed, and when present its parts are copied by NaplnSuradnicu.
    ''' </summary>
    Shared Function VratSuradnicu(ByVal Poloha As LocationInformation, ByVal Unit As UnitOfWorkEcoSun) As tSuradnica
        Dim Vrat As New tSuradnica(Unit)

        Vrat.Poradie = 0
        Vrat.AdresaStr = Poloha.DisplayName
        Vrat.Latitude = CType(Poloha.Location, CoordPoint).GetY
        Vrat.Longitude = CType(Poloha.Location, CoordPoint).GetX
        Vrat.DisplayName = Poloha.DisplayName
        Vrat.EntityType = Poloha.EntityType

        Dim adresa As AzureAddress = CType(Poloha.Address, AzureAddress)

        If adresa IsNot Nothing Then NaplnSuradnicu(Vrat, adresa)

        Return Vrat
    End Function

    ''' <summary>
    ''' Shared by VratSuradnicu and VytvoritPrechodoveBody. AdminDistricts is a two-dimensional
    ''' array and only element (0,0) is kept; the Length check avoids indexing an empty array and
    ''' stores an empty string instead, so {{"X","Y"}} stores "X". PostalTown receives the Locality
    ''' value as well.
    ''' </summary>
    Private Shared Sub NaplnSuradnicu(Vrat As tSuradnica, Adresa As AzureAddress)
        Vrat.AddressLine = Adresa.AddressLine
        If Adresa.AdminDistricts IsNot Nothing AndAlso Adresa.AdminDistricts.Length > 0 Then
            Vrat.AdminDistrict = Adresa.AdminDistricts(0, 0)
        Else
            Vrat.AdminDistrict = String.Empty
        End If

        Vrat.CountryRegion = Adresa.CountryRegion
        Vrat.District = Adresa.District
        Vrat.Locality = Adresa.Locality
        Vrat.PostalCode = Adresa.PostalCode
        Vrat.PostalTown = Adresa.Locality
    End Sub

    ''' <summary>
    ''' Same as VratSuradnicu for the common fields, but maps an OsmAddress: city district to
    ''' AdminDistrict, country to CountryRegion, county district to District, postcode to PostalCode
    ''' and town to PostalTown, while AddressLine and Locality become empty strings. The address
    ''' fields stay unset when the location has no address.
    ''' </summary>
    Shared Function VratSuradnicuOSM(ByVal Poloha As LocationInformation, ByVal Unit As UnitOfWorkEcoSun) As tSuradnica
        Dim Vrat As New tSuradnica(Unit)

        Vrat.Poradie = 0
        Vrat.AdresaStr = Poloha.DisplayName
        Vrat.Latitude = CType(Poloha.Location, CoordPoint).GetY
        Vrat.Longitude = CType(Poloha.Location, CoordPoint).GetX
        Vrat.DisplayName = Poloha.DisplayName
        Vrat.EntityType = Poloha.EntityType

        Dim adresa As OsmAddress = CType(Poloha.Address, OsmAddress)
        If adresa IsNot Nothing Then
            Vrat.AddressLine = ""
            Vrat.AdminDistrict = adresa.CityDistrict
            Vrat.CountryRegion = adresa.Country
            Vrat.District = adresa.CountyDistrict
            Vrat.Locality = ""
            Vrat.PostalCode = adresa.Postcode
            Vrat.PostalTown = adresa.Town
        End If

        Return Vrat
    End Function

    ''' <summary>
    ''' Builds a one-element admin district array from the single stored value, matching how
    ''' NaplnSuradnicu reads element (0,0), so that value survives a round trip. PostalTown is not
    ''' carried into the address. The result is always a LocationInformationSun, which is why the
    ''' organization and device helpers can cast it back.
    ''' </summary>
    Shared Function VratPolohu(ByVal Suradnica As tSuradnica) As LocationInformation
        Dim Vrat As LocationInformation
        Dim adresa As AzureAddress

        Dim test = New AzureAddress()
        test.AddressLine = Suradnica.AddressLine
        test.AdminDistricts = New String(,) {{Suradnica.AdminDistrict}}
        test.CountryRegion = Suradnica.CountryRegion
        test.District = Suradnica.District
        test.Locality = Suradnica.Locality
        test.PostalCode = Suradnica.PostalCode

        adresa = test

        Vrat = New LocationInformationSun(New GeoPoint(Suradnica.Latitude, Suradnica.Longitude), Suradnica.EntityType,
                                            Suradnica.DisplayName, adresa)
        Return Vrat
    End Function

    ''' <summary>
    ''' Vráti polohu fakturačnej adresy Organizacie
    ''' </summary>
    ''' <param name="Organizacia">ID Organizacie</param>
    ''' <returns>Ak organizácia nemá súradnicu, vráti nothing</returns>
    Shared Function VratPolohuOrganizacia(Organizacia As tOrganizacia) As LocationInformationSun
        Dim VratText As String
        Dim Vrat As LocationInformationSun

        ' The null-conditional chain returns Nothing when the organization, its billing address or
        ' that address's point is missing, before any cast or property access.
        If Organizacia?.FakturacnaAdresa?.Suradnica Is Nothing Then Return Nothing

        Vrat = CType(VratPolohu(Organizacia.FakturacnaAdresa.Suradnica), LocationInformationSun)
        ' The map text is the organization name, and OrganizaciaOid ties the location back to the
        ' organization record.
        VratText = Organizacia.Nazov
        Vrat.Text = VratText
        Vrat.OrganizaciaOid = Organizacia.Oid

        Return Vrat
    End Function

    ''' <summary>
    ''' Vráti polohu pracoviska, alebo fakturačnej adresy Organizacie
    ''' </summary>
    ''' <param name="Zariadenie">ID Organizacie</param>
    ''' <returns>Ak organizácia nemá súradnicu, vráti nothing</returns>
    Shared Function VratPolohuZariadenie(Zariadenie As tZariadenie) As LocationInformationSun
        Dim SuradnicaPrevadzka As tSuradnica
        Dim VratText As String
        Dim Vrat As LocationInformationSun

        ' The point of the workplace's billing address is used first; if the device has no
        ' workplace or that address has no point, the organization's billing address point is
        ' used, and with neither the method returns Nothing.
        SuradnicaPrevadzka = Zariadenie?.Prevadzka?.FakturacnaAdresa?.Suradnica
        If SuradnicaPrevadzka Is Nothing Then SuradnicaPrevadzka = Zariadenie?.Organizacia?.FakturacnaAdresa?.Suradnica
        If SuradnicaPrevadzka Is Nothing Then Return Nothing

        Vrat = CType(VratPolohu(SuradnicaPrevadzka), LocationInformationSun)
        ' With a device full name A and organization name B the text is "A (B)". Organizacia must
        ' be set here, because both the text and OrganizaciaOid read it without a null check.
        VratText = $"{Zariadenie.CelyNazov} ({Zariadenie.Organizacia.Nazov})"
        Vrat.Text = VratText
        Vrat.OrganizaciaOid = Zariadenie.Organizacia.Oid

        Return Vrat
    End Function

    Public Function VratPrechodoveBody() As List(Of LocationInformation)
        Dim Vrat As LocationInformation
        Dim Vystup As New List(Of LocationInformation)

        ' Setting Sorting on the association collection makes enumeration follow Poradie
        ' ascending, so locations come out in route order.
        Suradnice.Sorting = New SortingCollection(New SortProperty("Poradie", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each sura As tSuradnica In Suradnice
            Vrat = VratPolohu(sura)
            Vystup.Add(Vrat)
        Next
        ' An empty route gives Nothing, not an empty list, so callers must test for Nothing before
        ' iterating.
        If Vystup.Count = 0 Then Vystup = Nothing
        Return Vystup
    End Function

    Public Function VratPrechodoveBodyPushPin() As List(Of MapPushpin)

        Dim Vystup As New List(Of MapPushpin)
        Suradnice.Sorting = New SortingCollection(New SortProperty("Poradie", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each sura As tSuradnica In Suradnice

            Dim myLocation As LocationInformation = VratPolohu(sura)
            ' Each pushpin is purple; when its Information object is a PrechodovyBod, the point's
            ' ID, stop minutes, address text, note and flag are copied onto it so
            ' VytvoritPrechodoveBody can restore them.
            Dim myPushpin As MapPushpin = MapaAzureBase.VratPushPin(myLocation, ePushPinFarba.Purple)
            Dim prechod = TryCast(myPushpin.Information, MapaAzureBase.PrechodovyBod)

            If Not prechod Is Nothing Then
                prechod.ID = sura.ID
                prechod.Zastavka = sura.ZastavkaMin
                prechod.Adresa = sura.AdresaStr
                prechod.Poznamka = sura.Poznamka
                prechod.ZadanyManualne = sura.ZadanyManualne
            End If

            Vystup.Add(myPushpin)
        Next
        ' As in VratPrechodoveBody, a route with no points gives Nothing.
        If Vystup.Count = 0 Then Vystup = Nothing
        Return Vystup
    End Function

    ''' <summary>
    ''' Rebuilds the route's points from a pushpin list, keeping the list order.
    ''' </summary>
    Public Sub VytvoritPrechodoveBody(PushPinZoznam As List(Of MapPushpin))
        Dim Suradnica As tSuradnica
        Dim Prechod As MapaAzureBase.PrechodovyBod
        Dim Adresa As AzureAddress
        Dim Poradie As Int32 = 0

        ' All current points are deleted first, so the list must contain every point to keep, and
        ' an empty list leaves the route with no points. Deletions and new points are tracked in
        ' the same unit of work.
        Me.Uow.Delete(Me.Suradnice)

        For Each Bod In PushPinZoznam
            ' Poradie is increased before use, so three pins get 1, 2 and 3.
            Poradie += 1

            Suradnica = New tSuradnica(Me.Uow) With {
                .Poradie = Poradie,
                .AdresaStr = Bod.ToolTipPattern,
                .Latitude = Bod.Location.GetY,
                .Longitude = Bod.Location.GetX
            }

            ' Pins without PrechodovyBod data keep only order, tooltip text and coordinates; pins
            ' with it also get back their ID, times, distance, names, note and flag, and AdresaStr
            ' is replaced by the carried address.
            Prechod = TryCast(Bod.Information, MapaAzureBase.PrechodovyBod)

            If Prechod IsNot Nothing Then

                Suradnica.ID = Prechod.ID
                Suradnica.ZastavkaMin = Prechod.Zastavka
                Suradnica.Prichod = Prechod.CasPrichod
                Suradnica.Odchod = Prechod.CasOdchod
                Suradnica.Vzdialenost = Prechod.Vzdialenost
                Suradnica.DisplayName = Prechod.Poloha.DisplayName
                Suradnica.EntityType = Prechod.Poloha.EntityType
                Suradnica.AdresaStr = Prechod.Adresa
                Suradnica.Poznamka = Prechod.Poznamka
                Suradnica.ZadanyManualne = Prechod.ZadanyManualne
                Adresa = CType(Prechod.Poloha.Address, AzureAddress)

                ' Structured address parts are filled only from an AzureAddress; the cast throws
                ' for any other address type.
                If Adresa IsNot Nothing Then NaplnSuradnicu(Suradnica, Adresa)

            End If

            ' Adding to the association collection also sets the point's Trasa back reference.
            Me.Suradnice.Add(Suradnica)
        Next
    End Sub

#Region "Vlastnosti"
    ''' <summary>
    ''' Aggregated makes the points part of the route, so XPO deletes them together with the route;
    ''' the association name must match the one on tSuradnica.Trasa.
    ''' </summary>
    <Aggregated>
    <Association("Trasa-Suradnica", GetType(tSuradnica))>
    Public Overridable ReadOnly Property Suradnice() As XPCollectionSun
        Get
            Return CType(GetCollection("Suradnice"), XPCollectionSun)
        End Get
    End Property

    Private _odkial As String

    <DXDisplayName(GetType(tTrasa), "EcoSunDataRes", "Odkial", "Odkiaľ")>
    <Size(200)>
    <ShowInGrid(InGrid.Yes)>
    Public Property Odkial As String
        Get
            Return _odkial
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Odkial), _odkial, Value)
        End Set
    End Property

    Private _kam As String

    <DXDisplayName(GetType(tTrasa), "EcoSunDataRes", "Kam", "Kam")>
    <Size(200)>
    <ShowInGrid(InGrid.Yes)>
    Public Property Kam As String
        Get
            Return _kam
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Kam), _kam, Value)
        End Set
    End Property

    ''' <summary>
    ''' Total distance as Decimal, while each point stores its own distance as Double.
    ''' </summary>
    Private _vzdialenost As Decimal

    <DXDisplayName(GetType(tTrasa), "EcoSunDataRes", "Vzdialenost", "Vzdialenosť")>
    <ShowInGrid(InGrid.Yes)>
    Public Property Vzdialenost As Decimal
        Get
            Return _vzdialenost
        End Get
        Set
            SetPropertyValue(Of Decimal)(NameOf(Vzdialenost), _vzdialenost, Value)
        End Set
    End Property

    Private _trvanie As TimeSpan

    <DXDisplayName(GetType(tTrasa), "EcoSunDataRes", "Pro_tTrasa_Trvanie_Trvanie_Caption", "Trvanie")>
    <ShowInGrid(InGrid.Yes)>
    Public Property Trvanie As TimeSpan
        Get
            Return _trvanie
        End Get
        Set
            SetPropertyValue(Of TimeSpan)(NameOf(Trvanie), _trvanie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the grid, as is the transport type below.
    ''' </summary>
    Private _typVypocetOptimalizacia As eTypVypocetOptimalizacia

    <DXDisplayName(GetType(tTrasa), "EcoSunDataRes", "TypVypocetOptimalizacia", "Typ trasy")>
    <ShowInGrid(InGrid.No)>
    Public Property TypVypocetOptimalizacia As eTypVypocetOptimalizacia
        Get
            Return _typVypocetOptimalizacia
        End Get
        Set
            SetPropertyValue(Of eTypVypocetOptimalizacia)(NameOf(TypVypocetOptimalizacia), _typVypocetOptimalizacia, Value)
        End Set
    End Property

    Private _typVypocetDoprava As eTypVypocetDoprava

    <DXDisplayName(GetType(tTrasa), "EcoSunDataRes", "TypVypocetDoprava", "Typ dopravy")>
    <ShowInGrid(InGrid.No)>
    Public Property TypVypocetDoprava As eTypVypocetDoprava
        Get
            Return _typVypocetDoprava
        End Get
        Set
            SetPropertyValue(Of eTypVypocetDoprava)(NameOf(TypVypocetDoprava), _typVypocetDoprava, Value)
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Returns an empty string, so the route adds no text wherever LogString is used.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
