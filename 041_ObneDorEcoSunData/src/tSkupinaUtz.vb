' Lookup row for a UTZ group: the UTZ kind, a short code, a name, and a pressure-device kind and a
' lifting-device kind, each held as its own enum. The group owns an aggregated collection of
' tUtzCisDefiniciaPrehliadky. The back-reference on that class uses the same association name, and
' aggregation makes XPO delete those definitions together with the group. Nothing in this class
' decides which of the two device-kind enums applies to a given group.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Nastavenie
Imports ObneDor.Fw.Data
Imports System.ComponentModel


''' <summary>
''' trieda pre nastav global - skupina utz
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Skupina Utz", "Skupiny Utz")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
Public Class tSkupinaUtz
    Inherits XpoEcoSun

    <Persistent, ShowInGrid(InGrid.ViewAll), DXDisplayName(GetType(tSkupinaUtz), "EcoSunDataRes", "DruhUtz", "Druh UTZ")>
    Public Property DruhUtz As EnumDruhUTZ
        Get
            Return _druhUtz
        End Get
        Set(ByVal Value As EnumDruhUTZ)
            SetPropertyValue(Of EnumDruhUTZ)("DruhUtz", _druhUtz, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(20) caps the stored code at 20 characters; SkupinaNazov below allows 500.
    ''' </summary>
    <Size(20), ShowInGrid(), DXDisplayName(GetType(tSkupinaUtz), "EcoSunDataRes", "SkupinaKod", "Kód skupiny")>
    Public Property SkupinaKod As String
        Get
            Return _skupinaKod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("SkupinaKod", _skupinaKod, Value)
        End Set
    End Property

    <Size(500), ShowInGrid(), DXDisplayName(GetType(tSkupinaUtz), "EcoSunDataRes", "SkupinaNazov", "Názov skupiny")>
    Public Property SkupinaNazov As String
        Get
            Return _skupinaNazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("SkupinaNazov", _skupinaNazov, Value)
        End Set
    End Property

    ''' <summary>
    ''' Carries no Persistent or ShowInGrid attribute; as a public read/write property XPO still
    ''' maps it, but it is not flagged for the grid.
    ''' </summary>
    Public Property DruhZariadeniaTlakove As EnumDruhTlakovehoZariadeniaUtz
        Get
            Return _druhZariadeniaTlakove
        End Get
        Set(ByVal Value As EnumDruhTlakovehoZariadeniaUtz)
            SetPropertyValue(Of EnumDruhTlakovehoZariadeniaUtz)("DruhZariadeniaTlakove", _druhZariadeniaTlakove, Value)
        End Set
    End Property

    Public Property DruhZariadeniaZdvihacie As EnumDruhZdvihaciehoZariadeniaUtz
        Get
            Return _druhZariadeniaZdvihacie
        End Get
        Set(ByVal Value As EnumDruhZdvihaciehoZariadeniaUtz)
            SetPropertyValue(Of EnumDruhZdvihaciehoZariadeniaUtz)("DruhZariadeniaZdvihacie", _druhZariadeniaZdvihacie, Value)
        End Set
    End Property
    Private _druhUtz As EnumDruhUTZ
    Private _skupinaKod As String
    Private _skupinaNazov As String
    Private _druhZariadeniaTlakove As EnumDruhTlakovehoZariadeniaUtz
    Private _druhZariadeniaZdvihacie As EnumDruhZdvihaciehoZariadeniaUtz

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
    ''' Aggregated means XPO deletes the child definitions when the group is deleted. The
    ''' association name must equal the one on tUtzCisDefiniciaPrehliadky.SkupinaUtz.
    ''' </summary>
    <Aggregated, Association("SkupinaUtz-CisDefiniciePrehliadky", GetType(tUtzCisDefiniciaPrehliadky)), DXDisplayName(GetType(tSkupinaUtz), "EcoSunDataRes", "CisDefiniciePrehliadky", "Definícia prehliadky")>
    Public ReadOnly Property CisDefiniciePrehliadky() As XPCollectionSun
        Get
            ' GetCollection looks the collection up by this name string. DirectCast throws
            ' InvalidCastException if the returned collection is not an XPCollectionSun.
            Return DirectCast(GetCollection("CisDefiniciePrehliadky"), XPCollectionSun)
        End Get
    End Property
End Class
