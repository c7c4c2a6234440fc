' Holds the stored settings for one tWebObchod entry, persisted through DevExpress XPO by way of
' the XpoEcoSun base class. The settings cover which kind of shop it is (Typ), which processing it
' does (TypSpracovania), and the options that card-export, order-import and price-quote code read
' from it, along with an FTP connection, a directory, a download URL and encrypted login values.
' Each persisted property has a private backing field, returned by the getter and written through
' XPO's SetPropertyValue, so the session records every change and saves it with the unit of work.
' A record registers its validator in the constructor, and a newly created record gets a fresh
' Guid in AfterConstruction. Public fields marked NonPersistent hold selection state and shared
' form types that never reach the database, and the entry's event rows are reached through the
' WebObchodUdalosti association.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The four class-level attributes carry table metadata for the framework: the application kind,
''' the table kind Ciselnik.Jeden, the eZachovat.Vzdy setting, and the singular and plural display
''' names. None of them is read by any code in this class.
''' </summary>
<Aplikacia(eAplikaciaTyp.eESWebObch), TypTabulky(TypTabulkyAttribute.Ciselnik.Jeden), ZachovatPriCisteniAttribute(eZachovat.Vzdy), NazovTabulky("Webový obchod", "Webové obchody")>
Public Class tWebObchod
    Inherits XpoEcoSun
    ''' <summary>
    ''' Shared, so there is one value per process and not one per record. NonPersistent keeps it out
    ''' of the table. It holds a form Type and stays Nothing until something assigns it. GridForm
    ''' below follows the same rule.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Instance selection state that is not mapped to any column. A record freshly loaded from the
    ''' database therefore starts with KartyVyber and OrganizacieVyber at eTypVyberu.Vsetky and the
    ''' description strings at Nothing, whatever they held on an earlier instance.
    ''' </summary>
    <NonPersistent>
    Public KartyVyber As eTypVyberu = eTypVyberu.Vsetky
    <NonPersistent>
    Public KartyVyberPopis As String
    <NonPersistent>
    Public KartyVyberV2 As String
    ''' <summary>
    ''' A Const is implicitly shared and fixed at compile time, so the NonPersistent attribute adds
    ''' nothing here. The text ends in a space, so anything appended to it is separated by one
    ''' space.
    ''' </summary>
    <NonPersistent>
    Public Const KartyVyberOznaceneText As String = "Označené záznamy v okne "
    <NonPersistent>
    Public OrganizacieVyber As eTypVyberu = eTypVyberu.Vsetky
    <NonPersistent>
    Public OrganizacieVyberPopis As String

    ''' <summary>
    ''' Runs for every instance XPO builds with this session constructor, both new ones and ones
    ''' loaded from the database. The base constructor runs first so the object is attached to the
    ''' session. A new tWebObchodValidator is then passed to ValidatorGlobal.PridajValidator, and
    ''' whatever that returns goes to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tWebObchodValidator))
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for objects loaded from
    ''' the database. Only new records therefore get a generated Oid here, and loaded ones keep the
    ''' value read from storage.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Set after the base call, so a value assigned by the base AfterConstruction is
        ' overwritten with a new random Guid.
        Oid = Guid.NewGuid()
    End Sub

    <ShowInGrid(), DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value in the backing field and raises XPO's change
            ' notification, which is how the session knows the object is modified. Assigning _kod
            ' directly would skip that notification, so the change might not be saved. All other
            ' persisted setters here follow the same pattern.
            SetPropertyValue(NameOf(Kod), _kod, value)
        End Set
    End Property
    Private _kod As String

    <ShowInGrid(), DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property
    Private _nazov As String

    ''' <summary>
    ''' The alias expression treats a null or empty Kod or Nazov as an empty string and always puts
    ''' one space between them. Example: Kod "A1" and Nazov "Shop" give "A1 Shop". Kod "A1" with
    ''' Nazov unset gives "A1 " with a trailing space, and both unset give a single space. Because
    ''' it is an alias and not a column, it can also be used in XPO criteria.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Kod),'',Kod),' ',IIf(IsNullOrEmpty(Nazov),'',Nazov))")>
    <ShowInGrid(InGrid.Skryty), DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KodNazov", "Kód+Názov")>
    Public ReadOnly Property KodNazov As String
        Get
            ' EvaluateAlias computes the alias expression on this object's current values, so the
            ' result includes unsaved edits to Kod and Nazov. CStr turns the returned object into
            ' the String the property declares.
            Return CStr(EvaluateAlias(NameOf(KodNazov)))
        End Get
    End Property

    ''' <summary>
    ''' Returns only Nazov, so a record with no Nazov yields Nothing, and Kod never appears in this
    ''' text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    <ShowInGrid(), DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eTyp)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property
    Private _typ As eTyp
    ''' <summary>
    ''' Members without an explicit value are numbered by position, Nedefinovany = 0 through
    ''' ClickEshop = 14. A new record therefore starts at Nedefinovany. XPO stores enum properties
    ''' by their numeric value by default, so inserting a member before ClickEshop would shift every
    ''' later implicit number and change the meaning of stored rows. The explicit numbers from 40
    ''' upward leave 15 to 39 unused.
    ''' </summary>
    Public Enum eTyp
        <Description("Nedefinovaný")> Nedefinovany
        <Description("Alza Feed")> AlzaFeed
        <Description("Obrirex")> Obrirex
        <Description("VFP XML")> VfpShop
        <Description("Prestashop")> Prestashop
        <Description("NetBiz")> NetBiz
        <Description("Specialized")> Specialized
        <Description("Shoptet Special Feed")> ShoptetFeed
        <Description("Shoptet")> Shoptet
        <Description("EcoSun RAS")> RestAPI
        <Description("TecDoc")> TecDoc
        <Description("Run")> Run
        <Description("Dravaren")> Dravaren
        <Description("BaseLinker")> BaseLinker
        <Description("ClickEshop")> ClickEshop
        ' s18h: the other version's Google feeds (002 uPanelGridWebObchod asks which cards to export for them); hidden,
        ' as no processing of this version handles them
        <Browsable(False)> <Description("Google Shopping")> GoogleShopping = 40
        ''' <summary>
        ''' Browsable(False) marks these members as hidden from editors that honor
        ''' BrowsableAttribute. They remain valid enum values, so a stored 41 still reads back as
        ''' GoogleMerchantCenter.
        ''' </summary>
        <Browsable(False)> <Description("Google Merchant Center")> GoogleMerchantCenter = 41
        <Browsable(False)> <Description("Google Merchant Center API")> GoogleMerchantCenterApi = 42
        ' s18h: the other version's shop types 002's EditWebObchod sets its form up for; hidden, as no processing of this
        ' version handles them
        <Browsable(False)> ECO_SUN = 43
        ''' <summary>
        ''' From ECO_SUN onward the members have no Description attribute, so code that shows the
        ''' Description text finds none for them. Each value continues the explicit numbering one by
        ''' one, ending with iMex = 67.
        ''' </summary>
        <Browsable(False)> AgiliaOdberatel = 44
        <Browsable(False)> KartazExportu = 45
        <Browsable(False)> Excel_Katalog_Xxx = 46
        <Browsable(False)> KartazExportuAgiliaDoxml = 47
        <Browsable(False)> XMLUniverzalny = 48
        <Browsable(False)> Kuryr = 49
        <Browsable(False)> KartazExportuAgiliaCinit = 50
        <Browsable(False)> AgiliaAlza = 51
        <Browsable(False)> Vysporiadany_pohlad = 52
        <Browsable(False)> BASE_Duplikovat = 53
        <Browsable(False)> ANDROMEDA_ALZA_EU = 54
        <Browsable(False)> Nayax = 55
        <Browsable(False)> Pohoda = 56
        <Browsable(False)> WebJet = 57
        <Browsable(False)> Outlook = 58
        <Browsable(False)> SMail = 59
        <Browsable(False)> SMailLc = 60
        <Browsable(False)> OutlookRegex = 61
        <Browsable(False)> QuickSol = 62
        <Browsable(False)> ElComm = 63
        <Browsable(False)> Pedas = 64
        <Browsable(False)> Winstrom = 65
        <Browsable(False)> Bestxml = 66
        <Browsable(False)> iMex = 67
    End Enum

    ''' <summary>
    ''' Its display name resolves to the same caption "Typ" as the Typ property, so the two columns
    ''' share a label in the grid. A new record starts at SkladoveKarty, the zero member of
    ''' eTypSpracovania.
    ''' </summary>
    <ShowInGrid(), DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "TypSpracovania", "Typ")>
    Public Property TypSpracovania As eTypSpracovania
        Get
            Return _TypSpracovania
        End Get
        Set(ByVal value As eTypSpracovania)
            SetPropertyValue(NameOf(TypSpracovania), _TypSpracovania, value)
        End Set
    End Property
    Private _TypSpracovania As eTypSpracovania

    ''' <summary>
    ''' The first six members are numbered 0 to 5 by position. PodlaSluzby jumps to 9, leaving 6 to
    ''' 8 unused. From Export = 21 the following members continue implicitly, so
    ''' KazdyDeklTovarOsobitneSkladoveDoklady is 22 and ObjektyExp ends at 28. Stored rows hold
    ''' these numbers, so existing values must not be renumbered.
    ''' </summary>
    Public Enum eTypSpracovania
        <Description("Skladové karty")> SkladoveKarty
        <Description("Objednávky")> Objednavky
        <Description("Organizácie")> Organizacie
        <Description("Cenníky")> Cenniky
        <Description("Cenové ponuky")> CenovePonuky
        <Description("Stavy objednávok")> StavyObjednavok
        <Description("Podľa služby")> PodlaSluzby = 9
        ' Names another version of the program uses (014 r5f callers).
        Generator = 10
        ' s15g002n: the shops a card is offered to (002 uPanelKatalogDoplUdaje.3 binds the web-shop box when one exists)
        <Browsable(False)> <Description("Bez spracovania")> BezSpracovania = 11
        ''' <summary>
        ''' Hidden like BezSpracovania through Browsable(False) but still stored as 12. The gap from
        ''' 13 to 19 has no member, and XML_CSV starts at 20.
        ''' </summary>
        <Browsable(False)> <Description("Obce")> Obce = 12
        ' s18h: the other version's feed file processing (002 uPanelGridWebObchod: the Google feeds written as XML/CSV)
        <Browsable(False)> <Description("XML / CSV")> XML_CSV = 20
        ' s18h: the other version's processing kinds 002's EditWebObchod enables or disables per shop type; hidden
        <Browsable(False)> Export = 21
        <Browsable(False)> KazdyDeklTovarOsobitneSkladoveDoklady = 22
        <Browsable(False)> Minimalizovany = 23
        <Browsable(False)> AllToys = 24
        <Browsable(False)> XMLExport_C_CarVipmart = 25
        <Browsable(False)> T_elektronika = 26
        <Browsable(False)> Pravidelny = 27
        <Browsable(False)> ObjektyExp = 28
    End Enum

    ''' <summary>
    ''' Plain text, not a checked path. Nothing in this class validates that the directory exists or
    ''' ends with a separator.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KomunikacnyAdresar", "Adresár")>
    Public Property KomunikacnyAdresar As String
        Get
            Return _KomunikacnyAdresar
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KomunikacnyAdresar), _KomunikacnyAdresar, value)
        End Set
    End Property
    Private _KomunikacnyAdresar As String

    ''' <summary>
    ''' New records start with False, as do all Boolean settings below, so every behavior they
    ''' switch on is off until a user enables it.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "PoUspesnomOdoslaniNaFtpOdstranLokalneXml", "Po úspešnom odoslaní na FTP odstrániť lokálne XML")>
    Public Property PoUspesnomOdoslaniNaFtpOdstranLokalneXml As Boolean
        Get
            Return _poOdoslaniNaFtpOdstranLokalneXml
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PoUspesnomOdoslaniNaFtpOdstranLokalneXml), _poOdoslaniNaFtpOdstranLokalneXml, value)
        End Set
    End Property
    Private _poOdoslaniNaFtpOdstranLokalneXml As Boolean

    <ShowInGrid()>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ZasielanieCelejKartyANieLenStavu", "Base prepojenie pri exporte kariet exportuje celé karty")>
    Public Property ZasielanieCelejKartyANieLenStavu As Boolean
        Get
            Return _zasielanieCelejKartyANieLenStavu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZasielanieCelejKartyANieLenStavu), _zasielanieCelejKartyANieLenStavu, value)
        End Set
    End Property
    Private _zasielanieCelejKartyANieLenStavu As Boolean

    ''' <summary>
    ''' Size(-1) makes XPO create an unlimited-length text column, so long URLs are not cut off as
    ''' they would be at a fixed column size.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjednavkyUrlNaStiahnutieXML", "Link na stiahnutie XML objednávok")>
    Public Property ObjednavkyUrlNaStiahnutieXML As String
        Get
            Return _objednavkyUrlNaStiahnutieXML
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjednavkyUrlNaStiahnutieXML), _objednavkyUrlNaStiahnutieXML, value)
        End Set
    End Property
    Private _objednavkyUrlNaStiahnutieXML As String

    ''' <summary>
    ''' The price and the price for an unsigned user are separate eAkaCenaTyp settings. Both start
    ''' at the enum's zero value on a new record and are not kept in step with each other.
    ''' </summary>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpCena", "Cena")>
    Public Property KartyExpCena As eAkaCenaTyp
        Get
            Return _kartyExpCena
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue(NameOf(KartyExpCena), _kartyExpCena, value)
        End Set
    End Property
    Private _kartyExpCena As eAkaCenaTyp

    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpCenaNeprihlaseny", "Cena pre neprihláseného")>
    Public Property KartyExpCenaNeprihlaseny As eAkaCenaTyp
        Get
            Return _kartyExpCenaNeprihlaseny
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue(NameOf(KartyExpCenaNeprihlaseny), _kartyExpCenaNeprihlaseny, value)
        End Set
    End Property
    Private _kartyExpCenaNeprihlaseny As eAkaCenaTyp

    ''' <summary>
    ''' Unlimited-length text holding a list in one string. No splitting or checking of the list
    ''' happens in this class, so its format is whatever the reading code expects.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpCeny", "Zoznam cien")>
    Public Property KartyExpCeny As String
        Get
            Return _kartyExpCeny
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KartyExpCeny), _kartyExpCeny, value)
        End Set
    End Property
    Private _kartyExpCeny As String
    ''' <summary>
    ''' This property and KartyExpCenyOdberatelZlavy have no ShowInGrid or DXDisplayName attributes.
    ''' XPO still persists them, because it maps public read/write properties of a persistent class
    ''' by default.
    ''' </summary>
    Public Property KartyExpCenyOdberatel As Boolean
        Get
            Return _kartyExpCenyOdberatel
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExpCenyOdberatel), _kartyExpCenyOdberatel, value)
        End Set
    End Property
    Private _kartyExpCenyOdberatel As Boolean
    Public Property KartyExpCenyOdberatelZlavy As Boolean
        Get
            Return _kartyExpCenyOdberatelZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExpCenyOdberatelZlavy), _kartyExpCenyOdberatelZlavy, value)
        End Set
    End Property
    Private _kartyExpCenyOdberatelZlavy As Boolean

    ''' <summary>
    ''' Like KartyExpCeny, an unlimited-length list kept as one string. It is separate from
    ''' KartyExpSklady below, so the warehouses used for price and the warehouses exported can
    ''' differ.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpCenySklady", "Zoznam skladov pre cenu")>
    Public Property KartyExpCenySklady As String
        Get
            Return _kartyExpCenySklady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KartyExpCenySklady), _kartyExpCenySklady, value)
        End Set
    End Property
    Private _kartyExpCenySklady As String


    <Size(-1)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpSklady", "Zoznam skladov")>
    Public Property KartyExpSklady As String
        Get
            Return _kartyExpSklady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KartyExpSklady), _kartyExpSklady, value)
        End Set
    End Property
    Private _kartyExpSklady As String

    ''' <summary>
    ''' Independent of KartyExpIbaZmenene and KartyExportovatPlatne. Nothing here prevents any
    ''' combination of the three from being switched on together.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpIbaStavy", "Exportovať iba stavy")>
    Public Property KartyExpIbaStavy As Boolean
        Get
            Return _kartyExpIbaStavy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExpIbaStavy), _kartyExpIbaStavy, value)
        End Set
    End Property
    Private _kartyExpIbaStavy As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpIbaZmenene", "Exportovať iba zmenené")>
    Public Property KartyExpIbaZmenene As Boolean
        Get
            Return _kartyExpIbaZmenene
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExpIbaZmenene), _kartyExpIbaZmenene, value)
        End Set
    End Property
    Private _kartyExpIbaZmenene As Boolean

    ''' <summary>
    ''' Stored as free text, not as a reference, so XPO keeps no link between this ID and any
    ''' warehouse record.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyIdSkladuEshopu", "ID skladu eshopu")>
    Public Property KartyIdSkladuEshopu As String
        Get
            Return _kartyIdSkladuEshopu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KartyIdSkladuEshopu), _kartyIdSkladuEshopu, value)
        End Set
    End Property
    Private _kartyIdSkladuEshopu As String

    ''' <summary>
    ''' Per its display text, several IDs are stored in one string separated by semicolons. This
    ''' class never splits or counts them, so BaseNameProperties and BaseKatalogProperties are not
    ''' checked to hold the same number of entries.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "BaseIDTextFields", "Textové ID polia z BASE - BaseIDTextFields - ID textových polí z Base, ukladajú sa ako string oddelený "";""")>
    Public Property BaseIDTextFields As String
        Get
            Return _baseIDTextFields
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BaseIDTextFields), _baseIDTextFields, value)
        End Set
    End Property
    Private _baseIDTextFields As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "BaseNameProperties", "Názov textových polí z BASE - BaseNameProperties - ID textových polí z Base, ukladajú sa ako string oddelený "";""")>
    Public Property BaseNameProperties As String
        Get
            Return _baseNameProperties
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BaseNameProperties), _baseNameProperties, value)
        End Set
    End Property
    Private _baseNameProperties As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "BaseKatalogProperties", "Textové property z katalógu - BaseKatalogProperties - Property z katalógu, budú sa matchovať z BaseUDTextFields "";"".")>
    Public Property BaseKatalogProperties As String
        Get
            Return _baseKatalogProperties
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BaseKatalogProperties), _baseKatalogProperties, value)
        End Set
    End Property
    Private _baseKatalogProperties As String

    ''' <summary>
    ''' Another semicolon-separated list in a single string. Its companion BaseNastavenieCienNazvy
    ''' is stored separately, and nothing here enforces matching entry counts between the two.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "BaseNastavenieCien", "Textové property z katalógu - BaseNastavenieCien - Ceny, ktoré určujú, aké ceny sa exportujú na Base, oddelené "";"", nastavené podľa medzier.")>
    Public Property BaseNastavenieCien As String
        Get
            Return _baseNastavenieCien
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BaseNastavenieCien), _baseNastavenieCien, value)
        End Set
    End Property
    Private _baseNastavenieCien As String
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "BaseNastavenieCienNazvy", "Textové property z katalógu - BaseNastavenieCienNazvy - Názvy cien, oddelené "";"", nastavené podľa medzier.")>
    Public Property BaseNastavenieCienNazvy As String
        Get
            Return _baseNastavenieCienNazvy
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BaseNastavenieCienNazvy), _baseNastavenieCienNazvy, value)
        End Set
    End Property
    Private _baseNastavenieCienNazvy As String

    ''' <summary>
    ''' A bare Guid and not an XPO reference, so there is no referential link or cascade. A new
    ''' record holds Guid.Empty until it is set.
    ''' </summary>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpCennikOid", "Cenník OID")>
    Public Property KartyExpCennikOid As Guid
        Get
            Return _kartyExpCennikOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(KartyExpCennikOid), _kartyExpCennikOid, value)
        End Set
    End Property
    Private _kartyExpCennikOid As Guid

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExportovatSkupinoveKartyAkoVarianty", "Exportovať skupinové karty ako varianty")>
    Public Property KartyExportovatSkupinoveKartyAkoVarianty As Boolean
        Get
            Return _kartyExportovatSkupinoveKartyAkoVarianty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExportovatSkupinoveKartyAkoVarianty), _kartyExportovatSkupinoveKartyAkoVarianty, value)
        End Set
    End Property
    Private _kartyExportovatSkupinoveKartyAkoVarianty As Boolean

    ''' <summary>
    ''' A plain Boolean with no interaction with KartyRozdelitPoSkladoch in this class. Any
    ''' combination of the two can be stored.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExportStavyNerozpisovatPoSkladoch", "Nerozpisovať stavy po skladoch ale zosumovať ich do jedného")>
    Public Property KartyExportStavyNerozpisovatPoSkladoch As Boolean
        Get
            Return _kartyExportStavyNerozpisovatPoSkladoch
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExportStavyNerozpisovatPoSkladoch), _kartyExportStavyNerozpisovatPoSkladoch, value)
        End Set
    End Property
    Private _kartyExportStavyNerozpisovatPoSkladoch As Boolean


    ''' <summary>
    ''' Size(10) limits the stored column to ten characters. VratPriponuImpSuboru below supplies
    ''' "XML" when this is empty.
    ''' </summary>
    <Size(10)>
    Public Property KoncovkaImpSuboru As String
        Get
            Return _koncovkaImpSuboru
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KoncovkaImpSuboru), _koncovkaImpSuboru, value)
        End Set
    End Property
    Private _koncovkaImpSuboru As String

    ''' <summary>
    ''' The document type codes here and in the properties below are kept as text, not references.
    ''' Renaming a document type elsewhere does not update them.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjImpTypDokladu", "Typ dokladu pre objednávku")>
    Public Property ObjImpTypDokladu As String
        Get
            Return _objImpTypDokladu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjImpTypDokladu), _objImpTypDokladu, value)
        End Set
    End Property
    Private _objImpTypDokladu As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjImpTypDokladuPO", "Typ dokladu pre objednávku právnická osoba")>
    Public Property ObjImpTypDokladuPO As String
        Get
            Return _objImpTypDokladuPO
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjImpTypDokladuPO), _objImpTypDokladuPO, value)
        End Set
    End Property
    Private _objImpTypDokladuPO As String

    ''' <summary>
    ''' This and the six properties after it each hold one document type code per combination named
    ''' in its display text. No code in this class chooses between them.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklSkParagon", "Typ dokl. SK Paragón")>
    Public Property ObjTypDoklSkParagon As String
        Get
            Return _objTypDoklSkParagon
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklSkParagon), _objTypDoklSkParagon, value)
        End Set
    End Property
    Private _objTypDoklSkParagon As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklSkPrevod", "Typ dokl. SK Prevod")>
    Public Property ObjTypDoklSkPrevod As String
        Get
            Return _objTypDoklSkPrevod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklSkPrevod), _objTypDoklSkPrevod, value)
        End Set
    End Property
    Private _objTypDoklSkPrevod As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklSkCod", "Typ dokl. SK COD")>
    Public Property ObjTypDoklSkCod As String
        Get
            Return _objTypDoklSkCod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklSkCod), _objTypDoklSkCod, value)
        End Set
    End Property
    Private _objTypDoklSkCod As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklEuOssCod", "Typ dokl. EU OSS COD")>
    Public Property ObjTypDoklEuOssCod As String
        Get
            Return _objTypDoklEuOssCod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklEuOssCod), _objTypDoklEuOssCod, value)
        End Set
    End Property
    Private _objTypDoklEuOssCod As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklEuOssPrevod", "Typ dokl. EU OSS Prevod")>
    Public Property ObjTypDoklEuOssPrevod As String
        Get
            Return _objTypDoklEuOssPrevod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklEuOssPrevod), _objTypDoklEuOssPrevod, value)
        End Set
    End Property
    Private _objTypDoklEuOssPrevod As String
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklEuNoVatCod", "Typ dokl. EU NoVAT COD")>
    Public Property ObjTypDoklEuNoVatCod As String
        Get
            Return _objTypDoklEuNoVatCod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklEuNoVatCod), _objTypDoklEuNoVatCod, value)
        End Set
    End Property
    Private _objTypDoklEuNoVatCod As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTypDoklEuNoVatPrevod", "Typ dokl. EU NoVAT Prevod")>
    Public Property ObjTypDoklEuNoVatPrevod As String
        Get
            Return _objTypDoklEuNoVatPrevod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjTypDoklEuNoVatPrevod), _objTypDoklEuNoVatPrevod, value)
        End Set
    End Property
    Private _objTypDoklEuNoVatPrevod As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjKrajina", "Krajina")>
    Public Property ObjKrajina As String
        Get
            Return _objKrajina
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjKrajina), _objKrajina, value)
        End Set
    End Property
    Private _objKrajina As String

    ''' <summary>
    ''' The warehouse and the further warehouses are stored as separate strings. ObjImpDalsieSklady
    ''' is a single text value with no list handling in this class.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjImpSklad", "Sklad pre objednávku")>
    Public Property ObjImpSklad As String
        Get
            Return _objImpSklad
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjImpSklad), _objImpSklad, value)
        End Set
    End Property
    Private _objImpSklad As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjImpDalsieSklady", "Ďalšie sklady pre objednávku")>
    Public Property ObjImpDalsieSklady As String
        Get
            Return _objImpDalsieSklady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObjImpDalsieSklady), _objImpDalsieSklady, value)
        End Set
    End Property
    Private _objImpDalsieSklady As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjImpRozdelitPodlaStavov", "Rozdeliť položky podľa stavov")>
    Public Property ObjImpRozdelitPodlaStavov As Boolean
        Get
            Return _objImpRozdelitPodlaStavov
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ObjImpRozdelitPodlaStavov), _objImpRozdelitPodlaStavov, value)
        End Set
    End Property
    Private _objImpRozdelitPodlaStavov As Boolean

    ''' <summary>
    ''' Marked Obsolete, so code that reads or writes it gets a compiler warning, but it is still a
    ''' persisted column and keeps its stored value. Its backing field has a different name, which
    ''' does not matter because SetPropertyValue is keyed by NameOf the property.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyDoCategoryPosielatStromMultikatNamiestoSkupiny", "Do tagu ""CATEGORY"" exportovať strom multikategórií namiesto názvu skupiny")>
    <Obsolete("Nahradené s ObjExportovanieKategorie")>
    Public Property KartyDoCategoryPosielatStromMultikatNamiestoSkupiny As Boolean
        Get
            Return _objDoCategoryPosielatStromMultikatNamiestoSkupiny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyDoCategoryPosielatStromMultikatNamiestoSkupiny), _objDoCategoryPosielatStromMultikatNamiestoSkupiny, value)
        End Set
    End Property
    Private _objDoCategoryPosielatStromMultikatNamiestoSkupiny As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjExportovanieKategorie", "Exportované kategórie")>
    Public Property ObjExportovanieKategorie As eExportovanieKategorie
        Get
            Return _objExportovanieKategorie
        End Get
        Set(value As eExportovanieKategorie)
            SetPropertyValue(NameOf(ObjExportovanieKategorie), _objExportovanieKategorie, value)
        End Set
    End Property
    Private _objExportovanieKategorie As eExportovanieKategorie

    ''' <summary>
    ''' Explicit values fix the stored numbers. A new record starts at SkupinaNazov = 0. Example: a
    ''' stored 2 reads back as Kategorie1az5.
    ''' </summary>
    Public Enum eExportovanieKategorie
        <Description("Názov skupiny")>
        SkupinaNazov = 0
        <Description("Strom multikategórií")>
        StromMultikategorii = 1
        <Description("Kategórie 1 až 5")>
        Kategorie1az5 = 2
    End Enum

    ''' <summary>
    ''' The price-quote settings mirror the order settings (document type, warehouse, further
    ''' warehouses, splitting by states) but are stored separately, so changing one group does not
    ''' affect the other.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "CpImpTypDokladu", "Typ dokladu pre cenovú ponuku")>
    Public Property CpImpTypDokladu As String
        Get
            Return _cpImpTypDokladu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CpImpTypDokladu), _cpImpTypDokladu, value)
        End Set
    End Property
    Private _cpImpTypDokladu As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "CpImpSklad", "Sklad pre cenovú ponuku")>
    Public Property CpImpSklad As String
        Get
            Return _cpImpSklad
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CpImpSklad), _cpImpSklad, value)
        End Set
    End Property
    Private _cpImpSklad As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "CpImpDalsieSklady", "Ďalšie sklady pre cenovú ponuku")>
    Public Property CpImpDalsieSklady As String
        Get
            Return _cpImpDalsieSklady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CpImpDalsieSklady), _cpImpDalsieSklady, value)
        End Set
    End Property
    Private _cpImpDalsieSklady As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "CpImpRozdelitPodlaStavov", "Rozdeliť položky podľa stavov")>
    Public Property CpImpRozdelitPodlaStavov As Boolean
        Get
            Return _cpImpRozdelitPodlaStavov
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CpImpRozdelitPodlaStavov), _cpImpRozdelitPodlaStavov, value)
        End Set
    End Property
    Private _cpImpRozdelitPodlaStavov As Boolean

    ''' <summary>
    ''' A Boolean flag only. The tag output it governs is written elsewhere, and it starts False on
    ''' new records.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "GenerovatPrazdneTagy", "Generovať prázdne XML tagy")>
    Public Property GenerovatPrazdneTagy As Boolean
        Get
            Return _generovatPrazdneTagy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenerovatPrazdneTagy), _generovatPrazdneTagy, value)
        End Set
    End Property
    Private _generovatPrazdneTagy As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "GenerovatVyradit", "Generovať tag <VYRADIT>")>
    Public Property GenerovatVyradit As Boolean
        Get
            Return _generovatVyradit
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenerovatVyradit), _generovatVyradit, value)
        End Set
    End Property
    Private _generovatVyradit As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "NegenerovatTagPrevadzky", "Negenerovať tag <PREVADZKY> - pre import do Podisu")>
    Public Property NegenerovatTagPrevadzky As Boolean
        Get
            Return _negenerovatTagPrevadzy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NegenerovatTagPrevadzky), _negenerovatTagPrevadzy, value)
        End Set
    End Property
    Private _negenerovatTagPrevadzy As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "NezhodnyMailZalozNovuOrg", "Založiť nového odberateľa pri nezhodnom mail")>
    Public Property NezhodnyMailZalozNovuOrg As Boolean
        Get
            Return _nezhodnyMailZalozNovuOrg
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NezhodnyMailZalozNovuOrg), _nezhodnyMailZalozNovuOrg, value)
        End Set
    End Property
    Private _nezhodnyMailZalozNovuOrg As Boolean

    ''' <summary>
    ''' Points to another tWebObchod row through XPO's reference mapping. It is Nothing on a new
    ''' record. The display caption is looked up under the tNastaveniaOasisGlobal type, not under
    ''' tWebObchod.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopVyberNastavenia", "ClickeShop - Nastavenie")>
    Public Property ClickEshopVyberNastavenia As tWebObchod
        Get
            Return _ClickEshopVyberNastavenia
        End Get
        Set(value As tWebObchod)
            SetPropertyValue(NameOf(ClickEshopVyberNastavenia), _ClickEshopVyberNastavenia, value)
        End Set
    End Property
    Private _ClickEshopVyberNastavenia As tWebObchod

    ''' <summary>
    ''' The Encryption value converter transforms the value between the property and the column, so
    ''' the database holds the converted form. Size(50) applies to that stored column.
    ''' </summary>
    <ValueConverter(GetType(Encryption)), Size(50), ShowInGrid(InGrid.Umlceno)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopIdProjektu", "ClickEshop - Id Projektu")>
    Public Property ClickEshopIdProjektu As String
        Get
            Return _ClickEshopIdProjektu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ClickEshopIdProjektu), _ClickEshopIdProjektu, value)
        End Set
    End Property
    Private _ClickEshopIdProjektu As String

    <ValueConverter(GetType(Encryption)), Size(50), ShowInGrid(InGrid.Umlceno)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopMeno", "ClickEshop - Meno")>
    Public Property ClickEshopMeno As String
        Get
            Return _ClickEshopMeno
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ClickEshopMeno), _ClickEshopMeno, value)
        End Set
    End Property
    Private _ClickEshopMeno As String


    ''' <summary>
    ''' Stored through the same Encryption converter and 50-character column as the project ID and
    ''' name above.
    ''' </summary>
    <ValueConverter(GetType(Encryption)), Size(50), ShowInGrid(InGrid.Umlceno)>
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "ClickEshopHeslo", "ClickEshop - Heslo")>
    Public Property ClickEshopHeslo As String
        Get
            Return _ClickEshopHeslo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ClickEshopHeslo), _ClickEshopHeslo, value)
        End Set
    End Property
    Private _ClickEshopHeslo As String

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjNenajdenaPolBodkova", "Nenájdenú položku priradiť na bodkovú neskladovú kartu")>
    Public Property ObjNenajdenaPolBodkova As Boolean
        Get
            Return _objNenajdenaPolBodkova
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ObjNenajdenaPolBodkova), _objNenajdenaPolBodkova, value)
        End Set
    End Property
    Private _objNenajdenaPolBodkova As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExpObrazky", "Exportovať obrázky")>
    Public Property KartyExpObrazky As Boolean
        Get
            Return _kartyExpObrazky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExpObrazky), _kartyExpObrazky, value)
        End Set
    End Property
    Private _kartyExpObrazky As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyRozdelitPoSkladoch", "Rozdeliť exporty po skladoch")>
    Public Property KartyRozdelitPoSkladoch As Boolean
        Get
            Return _kartyRozdelitPoSkladoch
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyRozdelitPoSkladoch), _kartyRozdelitPoSkladoch, value)
        End Set
    End Property
    Private _kartyRozdelitPoSkladoch As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyExportovatPlatne", "Exportovať iba platné")>
    Public Property KartyExportovatPlatne As Boolean
        Get
            Return _kartyExportovatPlatne
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KartyExportovatPlatne), _kartyExportovatPlatne, value)
        End Set
    End Property
    Private _kartyExportovatPlatne As Boolean

    ''' <summary>
    ''' A new record holds Date.MinValue, the default of the Date type, until an export writes a
    ''' value.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "KartyPoslednyExport", "Posledný export")>
    Public Property KartyPoslednyExport As Date
        Get
            Return _kartyPoslednyExport
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(KartyPoslednyExport), _kartyPoslednyExport, value)
        End Set
    End Property
    Private _kartyPoslednyExport As Date


    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "OrganizaciaPrevadzky", "Exportovať prevádzky")>
    Public Property OrganizaciaPrevadzky As Boolean
        Get
            Return _organizaciaPrevadzky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OrganizaciaPrevadzky), _organizaciaPrevadzky, value)
        End Set
    End Property
    Private _organizaciaPrevadzky As Boolean


    ''' <summary>
    ''' Nothing on a new record. Code that uses this connection has to handle a missing FTP setting.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "PripojenieFTP", "FTP pripojenie")>
    Public Property PripojenieFTP As tPripojenieFTP
        Get
            Return _pripojenieFTP
        End Get
        Set(value As tPripojenieFTP)
            SetPropertyValue(NameOf(PripojenieFTP), _pripojenieFTP, value)
        End Set
    End Property
    Private _pripojenieFTP As tPripojenieFTP

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column. It is typed with tKatalog's
    ''' variant enum, so the stored values follow that enum's numbering.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VariantTyp", "Typ variantu"), Indexed()>
    Public Property VariantTyp As tKatalog.eVariantTyp
        Get
            Return _variantTyp
        End Get
        Set(value As tKatalog.eVariantTyp)
            SetPropertyValue(NameOf(VariantTyp), _variantTyp, value)
        End Set
    End Property
    Private _variantTyp As tKatalog.eVariantTyp

    ''' <summary>
    ''' Also indexed. Holds a reference to a tMena object, Nothing until one is chosen.
    ''' </summary>
    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "Mena", "Mena"), Indexed()>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            SetPropertyValue(NameOf(Mena), _mena, value)
        End Set
    End Property
    Private _mena As tMena

    ''' <summary>
    ''' Size(100) caps the stored card number at 100 characters. It is a text number, not a
    ''' reference to a card record.
    ''' </summary>
    <Size(100), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CisloNeskladKartyPreZlavy", "Číslo neskl.karty pre zľavy")>
    Public Property CisloNeskladKartyPreZlavy As String
        Get
            Return _CisloNeskladKartyPreZlavy
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloNeskladKartyPreZlavy), _CisloNeskladKartyPreZlavy, value)
        End Set
    End Property
    Private _CisloNeskladKartyPreZlavy As String

    ''' <summary>
    ''' The basic and reduced rates are two independent references to tDphSadzba. Nothing here
    ''' checks that they differ or that both are set.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "SadzbaDphZakladna", "Sadzba DPH základná")>
    Public Property SadzbaDphZakladna As tDphSadzba
        Get
            Return _sadzbaDphZakladna
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(SadzbaDphZakladna), _sadzbaDphZakladna, value)
        End Set
    End Property
    Private _sadzbaDphZakladna As tDphSadzba
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "SadzbaDphZnizena", "Sadzba DPH znížená")>
    Public Property SadzbaDphZnizena As tDphSadzba
        Get
            Return _sadzbaDphZnizena
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(SadzbaDphZnizena), _sadzbaDphZnizena, value)
        End Set
    End Property
    Private _sadzbaDphZnizena As tDphSadzba

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "StavyObjExportovatPoZmeneStavuObj", "Exportovať automaticky po zmene stavu obj.")>
    Public Property StavyObjExportovatPoZmeneStavuObj As Boolean
        Get
            Return _stavyObjExportovatPoZmeneStavuObj
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(StavyObjExportovatPoZmeneStavuObj), _stavyObjExportovatPoZmeneStavuObj, value)
        End Set
    End Property
    Private _stavyObjExportovatPoZmeneStavuObj As Boolean

    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "ObjTestovaciMod", "Testovací mód")>
    Public Property ObjTestovaciMod As Boolean
        Get
            Return _objTestovaciMod
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ObjTestovaciMod), _objTestovaciMod, value)
        End Set
    End Property
    Private _objTestovaciMod As Boolean

    ''' <summary>
    ''' Starts at 0 on a new record. The class does not check the range, so a zero or negative count
    ''' is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "PocetObjNaJedenRequest", "Počet objednávok na 1 request")>
    Public Property PocetObjNaJedenRequest As Integer
        Get
            Return _pocetObjNaJedenRequest
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PocetObjNaJedenRequest), _pocetObjNaJedenRequest, value)
        End Set
    End Property
    Private _pocetObjNaJedenRequest As Integer

    ''' <summary>
    ''' Returns "XML" when IsEmpty reports KoncovkaImpSuboru as empty, and the stored text unchanged
    ''' otherwise. No dot is added and the case is not changed. Example: "" gives "XML" and "csv"
    ''' gives "csv".
    ''' </summary>
    Public Function VratPriponuImpSuboru() As String
        Return If(KoncovkaImpSuboru.IsEmpty, "XML", KoncovkaImpSuboru)
    End Function

    ''' <summary>
    ''' One-to-many association. The tWebObchodUdalost side must declare the same association name
    ''' "WebObchod-WebObUdalost" for XPO to pair them. GetCollection returns the collection XPO
    ''' manages for this record.
    ''' </summary>
    <DXDisplayName(GetType(tWebObchod), "EcoSunDataRes", "WebObchodUdalosti", "Udalosti")>
    <Association("WebObchod-WebObUdalost", GetType(tWebObchodUdalost))>
    Public ReadOnly Property WebObchodUdalosti As XPCollectionSun(Of tWebObchodUdalost)
        Get
            Return GetCollection(Of tWebObchodUdalost)(NameOf(WebObchodUdalosti))
        End Get
    End Property


    ''' <summary>
    ''' True only for the three types NetBiz (5), RestAPI (9) and BaseLinker (13). Example: Typ =
    ''' Shoptet gives False. Or evaluates all three comparisons, which only compare a field and so
    ''' produce the same result as OrElse.
    ''' </summary>
    Public ReadOnly Property JeRestApi As Boolean
        Get
            Return Typ = eTyp.NetBiz Or Typ = eTyp.RestAPI Or Typ = eTyp.BaseLinker
        End Get
    End Property

End Class
