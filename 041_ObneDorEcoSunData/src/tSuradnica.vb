' Persists one point of a route: its order within the route, map coordinates, a text address and a
' structured address split into parts, plus stop length, arrival and departure times and distance
' for that point. Each point belongs to one tTrasa through the Trasa-Suradnica association, and
' tTrasa creates, orders and rebuilds these points from map locations and pushpins. Every setter
' goes through SetPropertyValue, so XPO tracks each change and the unit of work saves it. The ID
' Guid also serves as the key of a tDokladVE, which Doklad loads when read.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' DeferredDeletion(False) makes XPO remove deleted rows from the table instead of only marking
''' them, which matters because tTrasa.VytvoritPrechodoveBody deletes and recreates all points of a
''' route each time it rebuilds the route.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoServis)>
<DeferredDeletion(False)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<NazovTabulky("Súradnica", "Súradnice")>
Public Class tSuradnica
    Inherits XpoEcoSun

    ''' <summary>
    ''' Nastavenie editacného formulára
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Nastavenie grid formulára 
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Requires the EcoSun unit of work; tTrasa builds points this way and then links them to a
    ''' route through its Suradnice collection.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Back reference to the owning route; its association name pairs it with tTrasa.Suradnice, so
    ''' adding a point to that collection and setting this property describe the same link.
    ''' </summary>
    Private _trasa As tTrasa
    ''' <summary>
    ''' Trasa
    ''' </summary>
    <Association("Trasa-Suradnica")>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Trasa", "Trasa")>
    Public Property Trasa As tTrasa
        Get
            Return _trasa
        End Get
        Set
            SetPropertyValue(NameOf(Trasa), _trasa, Value)
        End Set
    End Property

    ''' <summary>
    ''' Position of the point in its route. VratSuradnicu leaves it at 0, VytvoritPrechodoveBody
    ''' numbers points from 1 upward, and the route reads its points sorted ascending by this value.
    ''' </summary>
    Private _poradie As Int32
    ''' <summary>
    ''' Poradie
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    Public Property Poradie As Int32
        Get
            Return _poradie
        End Get
        Set
            SetPropertyValue(NameOf(Poradie), _poradie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base ID with a separately stored Guid. VytvoritPrechodoveBody copies it back
    ''' from the pushpin data, so a point keeps the same ID after the route is rebuilt, and Doklad
    ''' uses it as a document key.
    ''' </summary>
    Private _iD As Guid
    ''' <summary>
    ''' ID
    ''' </summary>
    <ShowInGrid(InGrid.NoVisible)>
    Public Shadows Property ID As Guid
        Get
            Return _iD
        End Get
        Set
            SetPropertyValue(NameOf(ID), _iD, Value)
        End Set
    End Property

    ''' <summary>
    ''' Text shown for the point; when rebuilt from a pushpin it first takes the tooltip text and is
    ''' then replaced by the address carried with the pushpin, if there is one. Size limits it to
    ''' 200 characters.
    ''' </summary>
    Private _adresaStr As String
    ''' <summary>
    ''' Adresa textovo
    ''' </summary>
    <Size(200)>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "AdresaStr", "Textová adresa")>
    Public Property AdresaStr As String
        Get
            Return _adresaStr
        End Get
        Set
            SetPropertyValue(NameOf(AdresaStr), _adresaStr, Value)
        End Set
    End Property


    ''' <summary>
    ''' Link to a stored address record, separate from the address parts held in the string fields
    ''' below; it is hidden from the grid.
    ''' </summary>
    Private _adresa As tAdresa
    ''' <summary>
    ''' Adresa 
    ''' </summary>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Adresa", "Adresa")>
    Public Property Adresa As tAdresa
        Get
            Return _adresa
        End Get
        Set
            SetPropertyValue(NameOf(Adresa), _adresa, Value)
        End Set
    End Property

    ''' <summary>
    ''' tTrasa fills this from the Y of a map CoordPoint and Longitude from its X, and passes both
    ''' back in that order to GeoPoint(latitude, longitude).
    ''' </summary>
    Private _latitude As Double
    ''' <summary>
    ''' Zemepisná šírka
    ''' </summary>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Latitude", "Zemepisná šírka")>
    <ShowInGrid(InGrid.Yes)>
    Public Property Latitude As Double
        Get
            Return _latitude
        End Get
        Set
            SetPropertyValue(NameOf(Latitude), _latitude, Value)
        End Set
    End Property


    Private _longitude As Double
    ''' <summary>
    ''' Zemepisná dlžka
    ''' </summary>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Pro_tSuradnica_Longitude_ZemepisnaDlzka_Caption", "Zemepisná dĺžka")>
    <ShowInGrid(InGrid.Yes)>
    Public Property Longitude As Double
        Get
            Return _longitude
        End Get
        Set
            SetPropertyValue(NameOf(Longitude), _longitude, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stop length in minutes at this point, copied to and from the pushpin data as Zastavka.
    ''' </summary>
    Private _zastavkaMin As Int32
    ''' <summary>
    ''' Zastavka v minutách
    ''' </summary>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "ZastavkaMin", "Zastávka (min.)")>
    <ShowInGrid(InGrid.Yes)>
    Public Property ZastavkaMin As Int32
        Get
            Return _zastavkaMin
        End Get
        Set
            SetPropertyValue(NameOf(ZastavkaMin), _zastavkaMin, Value)
        End Set
    End Property

    ''' <summary>
    ''' Arrival and departure are set only when a route is rebuilt from pushpins that carry waypoint
    ''' data; otherwise they keep the default Date value.
    ''' </summary>
    Private _prichod As Date
    ''' <summary>
    ''' Príchodový čas trasy
    ''' </summary>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Prichod", "Príchod")>
    <ShowInGrid(InGrid.No)>
    Public Property Prichod As Date
        Get
            Return _prichod
        End Get
        Set
            SetPropertyValue(NameOf(Prichod), _prichod, Value)
        End Set
    End Property

    Private _odchod As Date
    ''' <summary>
    ''' Odchodový čas 
    ''' </summary>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Odchod", "Odchod")>
    <ShowInGrid(InGrid.No)>
    Public Property Odchod As Date
        Get
            Return _odchod
        End Get
        Set
            SetPropertyValue(NameOf(Odchod), _odchod, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as Double here, while the route total on tTrasa is a Decimal.
    ''' </summary>
    Private _vzdialenost As Double
    ''' <summary>
    ''' Sucet vzdialeností v metroch
    ''' </summary>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Vzdialenost", "Vzdialenosť")>
    <ShowInGrid(InGrid.No)>
    Public Property Vzdialenost As Double
        Get
            Return _vzdialenost
        End Get
        Set
            SetPropertyValue(NameOf(Vzdialenost), _vzdialenost, Value)
        End Set
    End Property

    ''' <summary>
    ''' DisplayName and EntityType come straight from the map LocationInformation and are handed
    ''' back unchanged when VratPolohu rebuilds a location.
    ''' </summary>
    Private _displayName As String
    ''' <summary>
    ''' Displayname
    ''' </summary>
    <Size(200)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property DisplayName As String
        Get
            Return _displayName
        End Get
        Set
            SetPropertyValue(NameOf(DisplayName), _displayName, Value)
        End Set
    End Property

    Private _entityType As String
    ''' <summary>
    ''' Entity typ
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property EntityType As String
        Get
            Return _entityType
        End Get
        Set
            SetPropertyValue(NameOf(EntityType), _entityType, Value)
        End Set
    End Property

    ''' <summary>
    ''' AddressLine through PostalTown hold the structured address. From an Azure address,
    ''' AdminDistrict is the first entry of its admin district array and PostalTown repeats
    ''' Locality; from an OpenStreetMap address, AddressLine and Locality are set to empty strings.
    ''' </summary>
    Private _addressLine As String
    ''' <summary>
    ''' Addressline
    ''' </summary>
    <Size(100)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property AddressLine As String
        Get
            Return _addressLine
        End Get
        Set
            SetPropertyValue(NameOf(AddressLine), _addressLine, Value)
        End Set
    End Property

    Private _adminDistrict As String
    ''' <summary>
    ''' Admin districts
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property AdminDistrict As String
        Get
            Return _adminDistrict
        End Get
        Set
            SetPropertyValue(NameOf(AdminDistrict), _adminDistrict, Value)
        End Set
    End Property

    Private _countryRegion As String
    ''' <summary>
    ''' Country region
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property CountryRegion As String
        Get
            Return _countryRegion
        End Get
        Set
            SetPropertyValue(NameOf(CountryRegion), _countryRegion, Value)
        End Set
    End Property

    Private _district As String
    ''' <summary>
    ''' District
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property District As String
        Get
            Return _district
        End Get
        Set
            SetPropertyValue(NameOf(District), _district, Value)
        End Set
    End Property

    Private _locality As String
    ''' <summary>
    ''' Locality
    ''' </summary>
    <Size(50)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property Locality As String
        Get
            Return _locality
        End Get
        Set
            SetPropertyValue(NameOf(Locality), _locality, Value)
        End Set
    End Property

    ''' <summary>
    ''' Doklad
    ''' </summary>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Doklad", "Doklad")>
    Public ReadOnly Property Doklad As tDokladVE
        Get
            ' Looks the document up by this point's ID in the same unit of work each time the
            ' property is read; an empty Guid returns Nothing without a lookup.
            If Not Me.ID.Equals(Guid.Empty) Then
                Return CType(Me.Uow.GetObjectByKey(GetType(tDokladVE), Me.ID), tDokladVE)
            Else
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' PostalCode and PostalTown are capped at 20 characters; VratPolohu passes PostalCode back
    ''' into the Azure address but not PostalTown.
    ''' </summary>
    Private _postalCode As String
    ''' <summary>
    ''' PostalCode
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property PostalCode As String
        Get
            Return _postalCode
        End Get
        Set
            SetPropertyValue(NameOf(PostalCode), _postalCode, Value)
        End Set
    End Property

    Private _postalTown As String
    ''' <summary>
    ''' PostalTown
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property PostalTown As String
        Get
            Return _postalTown
        End Get
        Set
            SetPropertyValue(NameOf(PostalTown), _postalTown, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size allows a long text; the note travels with the pushpin data in both
    ''' directions.
    ''' </summary>
    Private _poznamka As String
    ''' <summary>
    ''' Poznamka
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tSuradnica), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set
            SetPropertyValue(NameOf(Poznamka), _poznamka, Value)
        End Set
    End Property

    ''' <summary>
    ''' Flag copied to and from the pushpin data; no logic in this class reads it.
    ''' </summary>
    Private _ZadanyManualne As Boolean
    ''' <summary>
    ''' Je zadaná manuálne
    ''' </summary>
    <ShowInGrid(InGrid.NoVisible)>
    Public Property ZadanyManualne As Boolean
        Get
            Return _ZadanyManualne
        End Get
        Set
            SetPropertyValue(NameOf(ZadanyManualne), _ZadanyManualne, Value)
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Returns an empty string, so this type adds no text wherever LogString is used.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
