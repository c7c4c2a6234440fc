' Defines a persisted, per-year settings record for the shop sale screen, stored in table
' NastaveniaShopUzivatel and flagged to be kept by year when data is cleaned. Most members are
' plain XPO properties whose setters go through SetPropertyValue so that change tracking sees
' them. The search order is the exception. Hladanie holds it as one string of up to 100
' characters, and the six read-only properties Hladanie1 to Hladanie6 lazily parse it into typed
' eAkoHladat values. The parse runs on the first read of any of them and again after Hladanie is
' assigned, and HladanieNacitane records whether the cached fields are current.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunRacun)> <NazovTabulky("NastaveniaShopUzivatel", "NastaveniaShopUzivatel"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), ZachovatPriCisteni(eZachovat.Rok)>
Public Class tNastaveniaShopUzivatel
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Requires an EcoSun unit of work, and the object belongs to that session, which XPO uses to
    ''' load and save it.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Search modes for the shop screen. Members that carry HladanieTabulkaStlpec name the column
    ''' path searched for that mode, and ZakaznickaKarta has none. Cmat also carries
    ''' HladanieTabulkaStlpecVarianty with the same path. Description and DescriptionEN give the
    ''' Slovak and English captions.
    ''' </summary>
    Public Enum eAkoHladat
        ''' <summary>
        ''' Nedefinovane is the starting value of every cached _hladanieN field, so a getter returns
        ''' it for any slot the parse call does not write.
        ''' </summary>
        <DescriptionEN("Not defined")>
        Nedefinovane = -1

        <Description("EAN")>
        <HladanieTabulkaStlpec("Katalog.EAN")>
        <DescriptionEN("EAN")>
        Ean = 0

        <Description("Číslo")>
        <HladanieTabulkaStlpec("Katalog.Cislo")>
        <HladanieTabulkaStlpecVarianty("Katalog.Cislo")>
        <DescriptionEN("Number")>
        Cmat = 1

        <Description("Číslo PLU")>
        <HladanieTabulkaStlpec("CisloPLU")>
        <DescriptionEN("PLU number")>
        PLU = 2

        <Description("Názov")>
        <HladanieTabulkaStlpec("Katalog.Nazov")>
        <DescriptionEN("Name")>
        Nazov = 3

        <Description("Zákaznícke karty")>
        <DescriptionEN("Customer cards")>
        ZakaznickaKarta = 4

        <Description("Katalógové číslo")>
        <HladanieTabulkaStlpec("Katalog.KatalogoveCislo")>
        <DescriptionEN("Catalogue number")>
        KatalogoveCislo = 5
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
        <System.ComponentModel.Browsable(False)> NacitatPocetKusov = 6
        <System.ComponentModel.Browsable(False)> VydajovyPocetKusov = 7
        <System.ComponentModel.Browsable(False)> SkladovePMJ = 8
        <System.ComponentModel.Browsable(False)> VRK = 9
        <System.ComponentModel.Browsable(False)> Modul4 = 10
        <System.ComponentModel.Browsable(False)> Objednavacie = 11
        <System.ComponentModel.Browsable(False)> Popis = 12
    End Enum

    ''' <summary>
    ''' Passed with Hladanie to every parse call as the default search order. It has six
    ''' semicolon-separated entries, the same number as the getters Hladanie1 to Hladanie6.
    ''' </summary>
    Public Const constDefaultHladanie As String = "0-1;1-1;2-1;3-1;4-1;5-0"
    ''' <summary>
    ''' Tells whether the _hladanieN fields reflect the current Hladanie. It starts False, so the
    ''' first read of any HladanieN triggers a parse. The class itself only ever assigns False, so
    ''' the flag can become True only through the parse call, which receives it as its last
    ''' argument.
    ''' </summary>
    Private HladanieNacitane As Boolean = False

    Private _maskaPredajCeny As String

    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "MaskaPredajCeny", "Maska predaj ceny")>
    Public Property MaskaPredajCeny() As String
        Get
            Return _maskaPredajCeny
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("MaskaPredajCeny", _maskaPredajCeny, value)
        End Set
    End Property

    Private _uzivatel As tUzivatelBase
    ''' <summary>
    ''' Indexed creates a database index on the user reference column.
    ''' </summary>
    <Indexed(), ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "Uzivatel", "Užívateľ")>
    <Nekopirovat()>
    Public Property Uzivatel() As tUzivatelBase
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As tUzivatelBase)
            SetPropertyValue(Of tUzivatelBase)("Uzivatel", _uzivatel, value)
        End Set
    End Property

    Private _sklad As tSklad
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad() As tSklad
        Get
            Return _sklad
        End Get
        Set(ByVal value As tSklad)
            SetPropertyValue(Of tSklad)("Sklad", _sklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Hladanie1 to Hladanie6, AkoHladat and AkoHladatCtrl are stored directly as enum
    ''' values, and the Hladanie parse does not touch them.
    ''' </summary>
    Private _akoHladat As eAkoHladat
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "AkoHladat", "Ako hľadať")>
    Public Property AkoHladat() As eAkoHladat
        Get
            Return _akoHladat
        End Get
        Set(ByVal value As eAkoHladat)
            SetPropertyValue(Of eAkoHladat)("AkoHladat", _akoHladat, value)
        End Set
    End Property

    Private _AkoHladatCtrl As eAkoHladat
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "AkoHladatCtrl", "Ako hľadať Ctrl")>
    Public Property AkoHladatCtrl() As eAkoHladat
        Get
            Return _AkoHladatCtrl
        End Get
        Set(ByVal value As eAkoHladat)
            SetPropertyValue(Of eAkoHladat)("AkoHladatCtrl", _AkoHladatCtrl, value)
        End Set
    End Property

    Private _hladanie As String
    ''' <summary>
    ''' Size(100) caps the stored column at 100 characters, which limits how long the encoded search
    ''' order can be.
    ''' </summary>
    <Size(100), ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "Hladanie", "Hľadanie")>
    Public Property Hladanie() As String
        Get
            Return _hladanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Hladanie", _hladanie, value)
            ' Cleared after the value is stored, so the next read of any HladanieN parses the new
            ' string again instead of returning the order cached from the old one. It is cleared
            ' on every assignment, whether or not the value differs.
            HladanieNacitane = False
        End Set
    End Property

    ''' <summary>
    ''' Non-persistent, because the value is computed from Hladanie and has no column of its own.
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property Hladanie1() As eAkoHladat
        Get
            ' All six getters make this same call with the same arguments: the raw string, this
            ' object, the prefix of the private field names, the enum type and the default order.
            ' The six getters share one flag, so whichever is read first must leave all six fields
            ' filled. After that the other getters skip the call and return their fields as they
            ' are.
            If Not HladanieNacitane Then DataSpolFun.HladanieNastavProperties(Hladanie, Me, "_hladanie", GetType(eAkoHladat), constDefaultHladanie, HladanieNacitane)
            Return _hladanie1
        End Get
    End Property

    ''' <summary>
    ''' Cache for Hladanie1. The parse call is the only thing that writes it, and no code in this
    ''' class assigns it directly.
    ''' </summary>
    Private _hladanie1 As eAkoHladat = eAkoHladat.Nedefinovane

    <NonPersistent()>
    Public ReadOnly Property Hladanie2() As eAkoHladat
        Get
            If Not HladanieNacitane Then DataSpolFun.HladanieNastavProperties(Hladanie, Me, "_hladanie", GetType(eAkoHladat), constDefaultHladanie, HladanieNacitane)
            Return _hladanie2
        End Get
    End Property

    Private _hladanie2 As eAkoHladat = eAkoHladat.Nedefinovane

    <NonPersistent()>
    Public ReadOnly Property Hladanie3() As eAkoHladat
        Get
            If Not HladanieNacitane Then DataSpolFun.HladanieNastavProperties(Hladanie, Me, "_hladanie", GetType(eAkoHladat), constDefaultHladanie, HladanieNacitane)
            Return _hladanie3
        End Get
    End Property

    Private _hladanie3 As eAkoHladat = eAkoHladat.Nedefinovane

    <NonPersistent()>
    Public ReadOnly Property Hladanie4() As eAkoHladat
        Get
            If Not HladanieNacitane Then DataSpolFun.HladanieNastavProperties(Hladanie, Me, "_hladanie", GetType(eAkoHladat), constDefaultHladanie, HladanieNacitane)
            Return _hladanie4
        End Get
    End Property

    Private _hladanie4 As eAkoHladat = eAkoHladat.Nedefinovane

    <NonPersistent()>
    Public ReadOnly Property Hladanie5() As eAkoHladat
        Get
            If Not HladanieNacitane Then DataSpolFun.HladanieNastavProperties(Hladanie, Me, "_hladanie", GetType(eAkoHladat), constDefaultHladanie, HladanieNacitane)
            Return _hladanie5
        End Get
    End Property

    Private _hladanie5 As eAkoHladat = eAkoHladat.Nedefinovane

    <NonPersistent()>
    Public ReadOnly Property Hladanie6() As eAkoHladat
        Get
            If Not HladanieNacitane Then DataSpolFun.HladanieNastavProperties(Hladanie, Me, "_hladanie", GetType(eAkoHladat), constDefaultHladanie, HladanieNacitane)
            Return _hladanie6
        End Get
    End Property

    Private _hladanie6 As eAkoHladat = eAkoHladat.Nedefinovane

    Private _vyziadanaCena As Boolean
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "VyziadanaCena", "Vyžiadaná cena")>
    Public Property VyziadanaCena() As Boolean
        Get
            Return _vyziadanaCena
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyziadanaCena", _vyziadanaCena, value)
        End Set
    End Property

    Private _povolitZmenuCenyPriStorne As Boolean
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "PovolitZmenuCenyPriStorne", "Povoliť zmenu ceny pri storne")>
    Public Property PovolitZmenuCenyPriStorne() As Boolean
        Get
            Return _povolitZmenuCenyPriStorne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PovolitZmenuCenyPriStorne", _povolitZmenuCenyPriStorne, value)
        End Set
    End Property

    Private _vyziadaneMnozstvo As Boolean
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "VyziadaneMnozstvo", "Vyžiadané množstvo")>
    Public Property VyziadaneMnozstvo() As Boolean
        Get
            Return _vyziadaneMnozstvo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyziadaneMnozstvo", _vyziadaneMnozstvo, value)
        End Set
    End Property

    ''' <summary>
    ''' A separate flag from VyziadanaCena. Its display caption names the case of manual searching,
    ''' while the plain flag carries no such qualifier. Nothing in this class links the two flags,
    ''' and the same holds for the quantity pair below.
    ''' </summary>
    Private _vyziadanaCenaMimoEAN As Boolean
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "VyziadanaCenaMimoEAN", "Vyžiadaná cena pri ručnom hľadaní")>
    Public Property VyziadanaCenaMimoEAN() As Boolean
        Get
            Return _vyziadanaCenaMimoEAN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyziadanaCenaMimoEAN", _vyziadanaCenaMimoEAN, value)
        End Set
    End Property

    Private _vyziadaneMnozstvoMimoEAN As Boolean
    <ComponentModel.DXDisplayName(GetType(tNastaveniaShopUzivatel), "EcoSunDataRes", "VyziadaneMnozstvoMimoEAN", "Vyžiadané množstvo pri ručnom hľadaní")>
    Public Property VyziadaneMnozstvoMimoEAN() As Boolean
        Get
            Return _vyziadaneMnozstvoMimoEAN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyziadaneMnozstvoMimoEAN", _vyziadaneMnozstvoMimoEAN, value)
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base member so that this type contributes an empty log string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
