' Lookup row defining one inspection for a UTZ kind: the inspection type, who performs it, a
' repeat period given as Interval plus Mierka, a generation basis, a description, and a
' first-piece-only flag. Each definition hangs off a tSkupinaUtz through an association whose
' other end is aggregated, so it is deleted along with its group. Mierka and GenerujPodla start
' with field defaults, so new rows are not left at enum zero.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Nastavenie
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' trieda pre nastav ciselnikov - definicia prehliadok UTZ
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Definícia prehliadky UTZ", "Definície prehliadok UTZ")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
Public Class tUtzCisDefiniciaPrehliadky
    Inherits XpoEcoSun

    <Persistent, ShowInGrid(InGrid.ViewAll), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "DruhUtz", "Druh Utz")>
    Public Property DruhUtz As EnumDruhUTZ
        Get
            Return _druhUtz
        End Get
        Set(ByVal Value As EnumDruhUTZ)
            SetPropertyValue(Of EnumDruhUTZ)("DruhUtz", _druhUtz, Value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to the tUtzDruhPrehliadky lookup; nothing checks that its DruhUtz equals this
    ''' row's DruhUtz.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "DruhPrehliadky", "Druh prehliadky")>
    Public Property DruhPrehliadky As tUtzDruhPrehliadky
        Get
            Return _druhPrehliadky
        End Get
        Set(ByVal Value As tUtzDruhPrehliadky)
            SetPropertyValue(Of tUtzDruhPrehliadky)("DruhPrehliadky", _druhPrehliadky, Value)
        End Set
    End Property

    <Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "Vykonavatelprehliadky", "Vykonávateľ prehliadky")>
    Public Property VykonavatelPrehliadky As tUtzVykonavatelPrehliadky
        Get
            Return _vykonavatelPrehliadky
        End Get
        Set(ByVal Value As tUtzVykonavatelPrehliadky)
            SetPropertyValue(Of tUtzVykonavatelPrehliadky)("VykonavatelPrehliadky", _vykonavatelPrehliadky, Value)
        End Set
    End Property

    ''' <summary>
    ''' Read together with Mierka, for example Interval 6 with the default eMierka.Mesiace. No range
    ''' check exists, so zero or negative values are stored as given.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "Interval", "Interval")>
    Public Property Interval As Integer
        Get
            Return _interval
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Interval", _interval, Value)
        End Set
    End Property

    <Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "Mierka", "Mierka")>
    Public Property Mierka As eMierka
        Get
            Return _mierka
        End Get
        Set(ByVal Value As eMierka)
            SetPropertyValue(Of eMierka)("Mierka", _mierka, Value)
        End Set
    End Property

    <Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "GenerujPodla", "Generuj podľa čoho")>
    Public Property GenerujPodla As EnumGenerujPodla
        Get
            Return _generujPodla
        End Get
        Set(ByVal Value As EnumGenerujPodla)
            SetPropertyValue(Of EnumGenerujPodla)("GenerujPodla", _generujPodla, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the description column to 100 characters.
    ''' </summary>
    <Size(100), Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "Popis", "Popis definície")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _popis, Value)
        End Set
    End Property

    <Persistent, ShowInGrid(), DXDisplayName(GetType(tUtzCisDefiniciaPrehliadky), "EcoSunDataRes", "LenSkuskaPrvehoKs", "Len skúška prvého kusa typu")>
    Public Property LenSkuskaPrvehoKs As Boolean
        Get
            Return _lenSkuskaPrvehoKs
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("LenSkuskaPrvehoKs", _lenSkuskaPrvehoKs, Value)
        End Set
    End Property
    Private _druhUtz As EnumDruhUTZ
    Private _druhPrehliadky As tUtzDruhPrehliadky
    Private _vykonavatelPrehliadky As tUtzVykonavatelPrehliadky
    Private _interval As Integer
    ''' <summary>
    ''' The initializer applies to newly created objects; a row loaded from the database takes the
    ''' stored value instead.
    ''' </summary>
    Private _mierka As eMierka = eMierka.Mesiace
    ''' <summary>
    ''' Default generation basis is EnumGenerujPodla.zaradenia unless it is set explicitly.
    ''' </summary>
    Private _generujPodla As EnumGenerujPodla = EnumGenerujPodla.zaradenia
    Private _popis As String
    Private _lenSkuskaPrvehoKs As Boolean
    Private _skupinaUtz As tSkupinaUtz

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Same association name as tSkupinaUtz.CisDefiniciePrehliadky, which is what lets XPO link the
    ''' two ends.
    ''' </summary>
    <Association("SkupinaUtz-CisDefiniciePrehliadky", GetType(tSkupinaUtz))>
    Public Property SkupinaUtz() As tSkupinaUtz
        Get
            Return _skupinaUtz
        End Get
        Set(ByVal Value As tSkupinaUtz)
            ' Assigning a group through SetPropertyValue also updates that group's
            ' CisDefiniciePrehliadky collection through the XPO association.
            SetPropertyValue(Of tSkupinaUtz)("SkupinaUtz", _skupinaUtz, Value)
        End Set
    End Property

End Class
