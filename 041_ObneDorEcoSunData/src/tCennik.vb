' Persists a price list as an XPO object bound to a session unit of work. Scalar settings such as
' character, type, validity dates, currency, price level and repricing mode are written through
' SetPropertyValue, so XPO tracks each change. Items and partner links are aggregated child
' collections that are saved and deleted with the list. Read-only display strings are
' PersistentAlias expressions evaluated over those children or over tSklad, so they need no stored
' column. On save, the catalog and stock card of each item are flagged through SetLogZmena unless
' Abse is set, and the nested enums give the stored values of the enum properties.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.eFaktury)>
<VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.VychysliceneVX), NazovTabulky("Cenník", "Cenníky")>
Public Class tCennik
    Inherits XpoEcoSunRocna
    Private _zaokruhlenie As eZaokruhlenie
    Private _oznacX As String
    Private _OznacVx As String
    Private _charakter As eCharakterCennika
    Private _typ As eTypCennika
    Private _druhCeny As eDruhCeny
    Private _platnost As ePlatnost
    Private _datumOd As DateTime
    Private _datumDo As DateTime
    Private _nazov As String
    Private _mena As tMena
    Private _lenPreEShop As Boolean
    Private _automatickyPrecenovat As eCennikAutomatickyPrecenovat
    Private _platiPreCenu As eHladina

    Private _sklady As String
    Private _vfpInd_Zaz As String

    Private _nieZlavy As Boolean
    Private _priznak1 As Boolean
    Private _prioritnyPreTrvaleObj As Boolean


#Region " Konstruktory "


    ''' <summary>
    ''' The validator is created and registered through ValidatorGlobal.PridajValidator first, and
    ''' whatever that returns is handed to InitValidator, so rules are attached from construction
    ''' on, before any property is set.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        InitValidator(ValidatorGlobal.PridajValidator(New tCennikValidator))

    End Sub

#End Region

#Region " Property "

    ''' <summary>
    ''' Mapped to a one-character indexed column, unlike OznacVx below, which is also indexed but
    ''' reserves 100 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Vsade)>
    <SizeAttribute(1)>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed()>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacX), _oznacX, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Vsade)>
    <SizeAttribute(100)>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "OznacVx", "Označ V")>
    <Indexed()>
    Public Property OznacVx As String
        Get
            Return _OznacVx
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacVx), _OznacVx, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Charakter", "Charakter")>
    Public Property Charakter As eCharakterCennika
        Get
            Return _charakter
        End Get
        Set(value As eCharakterCennika)
            SetPropertyValue(NameOf(Charakter), _charakter, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypCennika
        Get
            Return _typ
        End Get
        Set(value As eTypCennika)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "DruhCeny", "Druh ceny")>
    Public Property DruhCeny As eDruhCeny
        Get
            Return _druhCeny
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(NameOf(DruhCeny), _druhCeny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Platnost", "Platnosť")>
    Public Property Platnost As ePlatnost
        Get
            Return _platnost
        End Get
        Set(value As ePlatnost)
            SetPropertyValue(NameOf(Platnost), _platnost, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "DatumOd", "Dátum od")>
    Public Property DatumOd As DateTime
        Get
            Return _datumOd
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumOd), _datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "DatumDo", "Dátum do")>
    Public Property DatumDo As DateTime
        Get
            Return _datumDo
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumDo), _datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            SetPropertyValue(NameOf(Mena), _mena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "LenPreEShop", "Len pre e-shop")>
    Public Property LenPreEShop As Boolean
        Get
            Return _lenPreEShop
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(LenPreEShop), _lenPreEShop, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "AutomatickyPrecenovat", "Automaticky preceňovať")>
    Public Property AutomatickyPrecenovat As eCennikAutomatickyPrecenovat
        Get
            Return _automatickyPrecenovat
        End Get
        Set(value As eCennikAutomatickyPrecenovat)
            SetPropertyValue(NameOf(AutomatickyPrecenovat), _automatickyPrecenovat, value)
        End Set
    End Property

    Public Property PlatiPreCenu As eHladina
        Get
            Return _platiPreCenu
        End Get
        Set(value As eHladina)
            SetPropertyValue(NameOf(PlatiPreCenu), _platiPreCenu, value)
        End Set
    End Property


    ''' <summary>
    ''' Free text that ZoznamSkladov searches for warehouse Oids; when it is null or empty,
    ''' ZoznamSkladov shows the all-warehouses label instead of a list.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Sklady", "Zoznam skladov")>
    Public Property Sklady As String
        Get
            Return _sklady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Sklady), _sklady, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "VfpInd_zaz", "IND_ZAZ")>
    <ShowInGrid(InGrid.Nikde)>
    Public Property VfpInd_zaz As String
        Get
            Return _vfpInd_Zaz
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VfpInd_zaz), _vfpInd_zaz, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "NieZlavy", "Nepovolené zľavy")>
    Public Property NieZlavy As Boolean
        Get
            Return _nieZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NieZlavy), _nieZlavy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Priznak1", "Nepovolené zľavy")>
    Public Property Priznak1 As Boolean
        Get
            Return _priznak1
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Priznak1), _priznak1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "PrioritnyPreTrvaleObj", "Prioritný pre trvalé objednávky")>
    Public Property PrioritnyPreTrvaleObj As Boolean
        Get
            Return _prioritnyPreTrvaleObj
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PrioritnyPreTrvaleObj), _prioritnyPreTrvaleObj, value)
        End Set
    End Property

    ''' <summary>
    ''' Joins the names of linked organizations with ', ', skipping links without an organization or
    ''' whose organization has no name; links to A and B plus one premises-only link give 'A, B'.
    ''' </summary>
    <PersistentAlias("[CennikOrganizacie][not IsNull(Organizacia) and not IsNull(Organizacia.Nazov)].LISTAGG(Organizacia.Nazov,', ')")>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "Partneri", "Obchodní partneri")>
    Public ReadOnly Property Partneri As String
        Get
            Return DirectCast(EvaluateAlias("Partneri"), String)
        End Get
    End Property

    ''' <summary>
    ''' Takes each link that has a premises or an organization. A premises yields its IdPrevadzky,
    ''' ', ' and NazovSidlo, and without one the organization's NazovSidlo is used; entries are
    ''' joined with '; '. A link to premises P1 named Shop and one to organization Org give 'P1,
    ''' Shop; Org'.
    ''' </summary>
    <PersistentAlias("[CennikOrganizacie][not IsNull(Organizacia) or not IsNull(Prevadzka)].LISTAGG(iif(not IsNull(Prevadzka), Concat(Prevadzka.IdPrevadzky,', ', Prevadzka.NazovSidlo), Organizacia.NazovSidlo),'; ')")>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "PrevadzkyOrganizacie", "Prevádzky alebo organizácie")>
    Public ReadOnly Property PrevadzkyOrganizacie As String
        Get
            Return DirectCast(EvaluateAlias("PrevadzkyOrganizacie"), String)
        End Get
    End Property

    ''' <summary>
    ''' Items belong to the list: Aggregated makes XPO save them with it and delete them when the
    ''' list is deleted, and OnSaving walks this collection.
    ''' </summary>
    <Aggregated, Association("Cennik-Polozka", GetType(tCennikPolozka))>
    Public Overridable ReadOnly Property CennikPolozky As XPCollectionSun
        Get
            Return DirectCast(GetCollection("CennikPolozky"), XPCollectionSun)
        End Get
    End Property

    <ServerCollectionTyp(GetType(tCennikPolozka))>
    Public ReadOnly Property CennikPolozkySM() As XPServerCollectionSourceSun
        Get
            ' A new server-mode source is built on every read, filtered on the server by this
            ' list's Oid, so the CennikPolozky collection is not loaded into memory.
            Dim XPServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Me.Session, GetType(tCennikPolozka), CriteriaOperator.Parse("Cennik.Oid = ?", Oid), True)
            Return XPServerCollectionSource
        End Get
    End Property
    <Aggregated, Association("Cennik-Organizacia", GetType(tCennikOrganizacia))>
    Public Overridable ReadOnly Property CennikOrganizacie As XPCollectionSun
        Get
            Return DirectCast(GetCollection("CennikOrganizacie"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Log entries name the list by Nazov, so an unnamed list logs Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' [&lt;tSklad&gt;] queries every warehouse and ^.Sklady refers back to this list; a warehouse
    ''' is listed when its Oid occurs inside the Sklady text. With Sklady '3;7', warehouses 3 and 7
    ''' appear as their CisloNazov joined by ', '.
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(Sklady), 'Všetky sklady', [<tSklad>][Contains(^.Sklady, Oid)].LISTAGG(CisloNazov, ', '))")>
    <DXDisplayName(GetType(tCennik), "EcoSunDataRes", "ZoznamSkladov", "Zoznam skladov")>
    Public ReadOnly Property ZoznamSkladov As String
        Get
            Return CStr(EvaluateAlias("ZoznamSkladov"))
        End Get
    End Property

#End Region

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()

        ' The base OnSaving has already run; with Abse set, only the change flags on the items'
        ' catalogs and stock cards are skipped.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Abse Then Exit Sub

        ' Each item's catalog and stock card, when set, get SetLogZmena(True), so saving the list
        ' also flags those records; an item lacking either reference just skips that call.
        For Each Polozka As tCennikPolozka In CennikPolozky
            If Polozka.Katalog IsNot Nothing Then Polozka.Katalog.SetLogZmena(True)
            If Polozka.SkladKarta IsNot Nothing Then Polozka.SkladKarta.SetLogZmena(True)
        Next
    End Sub

    ''' <summary>
    ''' Stored by the numbers shown, so existing rows depend on them and they must not be
    ''' renumbered. Browsable(False) members stay valid stored values but are kept out of
    ''' attribute-driven choice lists.
    ''' </summary>
    Public Enum eCharakterCennika
        <Description("Veľkoobchodný cenník")> Veľkoobchodný = 0
        <Description("Maloobchodný cenník")> Maloobchodný = 10
        ' r8a: member 021's ImportDBF (another version's VFP price-list import) names
        <Description("Odberateľský cenník")> odberatelsky = 20
        ' s16g002s: the other version's basic and unset list characters (002 EditCennik's defaults for a new list)
        <System.ComponentModel.Browsable(False)> Zakladny = 21
        <System.ComponentModel.Browsable(False)> Nezadany = 22
        ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: price lists read from VFP's ind_zozn
        <System.ComponentModel.Browsable(False)> EShop = 30
    End Enum

    ''' <summary>
    ''' CenaZKarty is the only negative value. Predajny is declared as Predaj, so both names share
    ''' 31 and a stored 31 may format as either name.
    ''' </summary>
    Public Enum eTypCennika
        <Description("Na zákazníka")> Na_zákazníka = 0
        <Description("Všeobecný cenník (akcia, leták)")> Všeobecný_akcia_leták = 10
        <Description("Cena z karty")> CenaZKarty = -1
        <Description("Nákupný")> Nakupny = 20
        ' s16g002s: the other version's list types (002 EditCennik/GridCennik: all (removed from the choice), sale, Nabor and stock lists hide the partners tab)
        <System.ComponentModel.Browsable(False)> vsetky = 30
        <System.ComponentModel.Browsable(False)> Predaj = 31
        <System.ComponentModel.Browsable(False)> Nabor = 32
        <System.ComponentModel.Browsable(False)> skladove = 33
        ' s18e: the sale list 002's ImportIneEdiObjednavkyDosle* price their items from
        <System.ComponentModel.Browsable(False)> Predajny = Predaj
    End Enum

    ''' <summary>
    ''' Declaration order differs from value order: Neplatný is 1, Platný 2 and Platný_Od_Do 3, with
    ''' the hidden members at 0, 4 and 10.
    ''' </summary>
    Public Enum ePlatnost
        <Description("Platný")> Platný = 2
        <Description("Platný od - do")> Platný_Od_Do = 3
        <Description("Neplatný")> Neplatný = 1
        ' s16g002s: 002 EditCennik: a new list's unset validity (0, which matches no other member) and the validity it then gets
        <System.ComponentModel.Browsable(False)> BezDefinovanejPlatnosti = 0
        <System.ComponentModel.Browsable(False)> ustVSklade = 4
        ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: VFP's validity code 2 (from DatumOd on)
        <System.ComponentModel.Browsable(False)> Rozsirujuca = 10
    End Enum

    ''' <summary>
    ''' Used by PlatiPreCenu: 0 covers all prices, 1 to 8 pick one price level and 9 the catalog
    ''' price. A new list's field starts at 0, so it applies to all prices until set.
    ''' </summary>
    Public Enum eHladina
        <Description("Všetky ceny")> Vsetky = 0
        <Description("Cena 1")> Cena_1 = 1
        <Description("Cena 2")> Cena_2 = 2
        <Description("Cena 3")> Cena_3 = 3
        <Description("Cena 4")> Cena_4 = 4
        <Description("Cena 5")> Cena_5 = 5
        <Description("Cena 6")> Cena_6 = 6
        <Description("Cena 7")> Cena_7 = 7
        <Description("Cena 8")> Cena_8 = 8
        ' r8a: member 021's ImportDBF names
        <Description("Katalógová cena")> Katalogova = 9

    End Enum

    ''' <summary>
    ''' 0 is the field's default, so a new list has automatic repricing switched off. The other
    ''' values select a price level, a purchase price with or without ON, or the list's own value at
    ''' 11.
    ''' </summary>
    Public Enum eCennikAutomatickyPrecenovat
        <Description("Vypnuté")> Vypnute = 0
        <Description("Cena 1")> Cena_1 = 1
        <Description("Cena 2")> Cena_2 = 2
        <Description("Cena 3")> Cena_3 = 3
        <Description("Cena 4")> Cena_4 = 4
        <Description("Cena 5")> Cena_5 = 5
        <Description("Cena 6")> Cena_6 = 6
        <Description("Cena 7")> Cena_7 = 7
        <Description("Cena 8")> Cena_8 = 8
        <Description("Nákupná cena")> CenaNakup = 9
        <Description("Nákupná cena s ON")> CenaNakupON = 10
        ' r8a: member 021's ImportDBF names
        <Description("Hodnotu cenníka")> HodnotuCennika = 11

    End Enum

End Class
