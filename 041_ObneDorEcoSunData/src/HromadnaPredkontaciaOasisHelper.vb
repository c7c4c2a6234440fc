' Holds the settings for one bulk pre-posting run, plus a lazily created unit of work over the
' application data it was built with. A caller sets the public properties (movement type, range,
' account loading mode, the two "do not overwrite" flags, document type, two non-stock cards,
' period and date bounds) and subscribes to Priebeh, which carries three text values, an integer
' and a Boolean. The private Uow property needs appData, so instances must come from the
' constructor that takes the application data.
Imports System.ComponentModel

Public Class HromadnaPredkontaciaOasisHelper
    ''' <summary>
    ''' Handlers receive three text values, one integer and a Boolean flag for each report raised
    ''' through this event.
    ''' </summary>
    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean)

    Private appData As AplikaciaDataEcosun
    Private _eTpoh As EcoSun.Data.eTpoh
    Private _RozsahPredkontacie As eRozsahPredkontacie
    Private _NacitanieUctov As eNacitanieUctov
    ''' <summary>
    ''' Both "do not overwrite" flags start as False until a caller sets them, like every Boolean
    ''' field.
    ''' </summary>
    Private _NeprepisovatVyplneneUcty As Boolean
    Private _NeprepisovatVyplneneHS As Boolean
    Private _TypDokladu As tDokladTyp
    Private _ZaokVENesklKarta As tKartaNeskladova
    Private _ZaokPENesklKarta As tKartaNeskladova
    Private _Obdobie As String
    Private _DatumOd As Date
    Private _DatumDo As Date

    ''' <summary>
    ''' Backing field for Uow, left Nothing until the first read of that property.
    ''' </summary>
    Private _uow As UnitOfWorkEcoSun
    Public Property Tpoh As eTpoh
        Get
            Return _eTpoh
        End Get
        Set(value As eTpoh)
            _eTpoh = value
        End Set
    End Property
    Public Property RozsahPredkontacie As eRozsahPredkontacie
        Get
            Return _RozsahPredkontacie
        End Get
        Set(value As eRozsahPredkontacie)
            _RozsahPredkontacie = value
        End Set
    End Property
    Public Property NacitanieUctov As eNacitanieUctov
        Get
            Return _NacitanieUctov
        End Get
        Set(value As eNacitanieUctov)
            _NacitanieUctov = value
        End Set
    End Property
    Public Property NeprepisovatVyplneneUcty As Boolean
        Get
            Return _NeprepisovatVyplneneUcty
        End Get
        Set(value As Boolean)
            _NeprepisovatVyplneneUcty = value
        End Set
    End Property
    Public Property NeprepisovatVyplneneHS As Boolean
        Get
            Return _NeprepisovatVyplneneHS
        End Get
        Set(value As Boolean)
            _NeprepisovatVyplneneHS = value
        End Set
    End Property
    Public Property TypDokladu As tDokladTyp
        Get
            Return _TypDokladu
        End Get
        Set(value As tDokladTyp)
            _TypDokladu = value
        End Set
    End Property
    Public Property ZaokVENesklKarta As tKartaNeskladova
        Get
            Return _ZaokVENesklKarta
        End Get
        Set(value As tKartaNeskladova)
            _ZaokVENesklKarta = value
        End Set
    End Property
    Public Property ZaokPENesklKarta As tKartaNeskladova
        Get
            Return _ZaokPENesklKarta
        End Get
        Set(value As tKartaNeskladova)
            _ZaokPENesklKarta = value
        End Set
    End Property
    Public Property Obdobie As String
        Get
            Return _Obdobie
        End Get
        Set(value As String)
            _Obdobie = value
        End Set
    End Property
    Public Property DatumOd As Date
        Get
            Return _DatumOd
        End Get
        Set(value As Date)
            _DatumOd = value
        End Set
    End Property
    Public Property DatumDo As Date
        Get
            Return _DatumDo
        End Get
        Set(value As Date)
            _DatumDo = value
        End Set
    End Property
    Private ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            ' The unit of work is created on first read from the appData passed to the
            ' constructor, and the same instance is returned on every later read for this helper.
            If _uow Is Nothing Then _uow = New UnitOfWorkEcoSun(appData)
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' Description attributes hold the display text for each member. The members take the values 0,
    ''' 1 and 2 in declaration order, so an unset _NacitanieUctov field reads as PonechatPovodne.
    ''' </summary>
    Public Enum eNacitanieUctov
        <Description("Ponechať pôvodné (nenačítava" & ChrW(&H9D) & ")")> PonechatPovodne
        <Description("Načítať len u prázdnych účtov")> NacitatUPrazdnychUctov
        <Description("Načítať u všetkých účtov")> NacitatUVsetkychUctov
    End Enum
    ''' <summary>
    ''' The members take the values 0 to 4 in declaration order, so an unset _RozsahPredkontacie
    ''' field reads as ZaObdobie.
    ''' </summary>
    Public Enum eRozsahPredkontacie
        <Description("Za obdobie")> ZaObdobie
        <Description("Označené doklady X")> OznacX
        <Description("Označené doklady V")> OznaxV
        <Description("V rozsahu dátumov")> RozsahDatumov
        <Description("Všetky doklady")> Vsetky
    End Enum
    ''' <summary>
    ''' Only stores the application data; no unit of work is opened until Uow is first read.
    ''' </summary>
    Public Sub New(ByVal lAppData As EcoSun.Data.AplikaciaDataEcosun)
        appData = lAppData
    End Sub

End Class
