' Declares a persistent XPO business object, tKatalog, derived from XpoEcoSunStav and implementing
' IStromKategorii and IOasisCeny. Its attributes turn off deferred deletion, so deleted rows are
' removed rather than flagged, and name Cislo as the key for matching rows on import. Most
' properties store into a private backing field through SetPropertyValue, so every change goes
' through XPO's change tracking. A few non-persistent properties and public fields carry
' runtime-only state. The remaining private fields are grouped by region: sizes, eight price
' levels, period slots, waste amounts, variants and descriptions.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<DebuggerDisplay("{CisloNazov}")>
<DeferredDeletion(False)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Standardne)>
<NazovTabulky("Katalógová položka", "Katalógové položky")>
<KeyPropertyForImport(New String() {"Cislo"})>
Partial Public Class tKatalog
    Inherits XpoEcoSunStav
    Implements IStromKategorii, IOasisCeny

    ''' <summary>
    ''' Public constants, so other code can match the same label text exactly; changing the text
    ''' changes what every caller compares against.
    ''' </summary>
    Public Const STR_PriemerneCeny As String = "Priemerné ceny"
    Public Const STR_Odpady As String = "Odpady"

    ''' <summary>
    ''' The eight constants are numbered 1 to 8, like the eight groups of price fields further down.
    ''' Each is a two-part text split by "|" with the same first part, while STR_CenaN below has no
    ''' separator.
    ''' </summary>
    Private Const STR_Cena1 As String = "Predajné Ceny|Cena 1"
    Private Const STR_Cena2 As String = "Predajné Ceny|Cena 2"
    Private Const STR_Cena3 As String = "Predajné Ceny|Cena 3"
    Private Const STR_Cena4 As String = "Predajné Ceny|Cena 4"
    Private Const STR_Cena5 As String = "Predajné Ceny|Cena 5"
    Private Const STR_Cena6 As String = "Predajné Ceny|Cena 6"
    Private Const STR_Cena7 As String = "Predajné Ceny|Cena 7"
    Private Const STR_Cena8 As String = "Predajné Ceny|Cena 8"
    Private Const STR_CenaN As String = "Nákupná cena"

    Private Const STR_Vyroba As String = "Výroba"

    Private Const STR_Popisy As String = "Popisy"
    Private Const STR_Web As String = "Web"

    ''' <summary>
    ''' The delegate defaults to Nothing, so any caller must test it for Nothing before invoking it.
    ''' </summary>
    Public VypisInfoZmenaNazvu As Func(Of Boolean) = Nothing
    ''' <summary>
    ''' A public field marked NonPersistent gets no column, so this flag lives only as long as the
    ''' object in memory.
    ''' </summary>
    <NonPersistent>
    Public ZmenenyStav As Boolean = False

    ''' <summary>
    ''' XPO maps only public members unless a member is marked Persistent, so this private flag is
    ''' never stored even without NonPersistent.
    ''' </summary>
    Private zmenenaCena As Boolean = False

    ''' <summary>
    ''' Shared, so one form type is held for the whole class rather than per item; setting it from
    ''' anywhere affects every instance.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Runtime-only switch; as a Boolean field it starts False on every new or reloaded object.
    ''' </summary>
    <NonPersistent>
    Public PovolitZavedKartuDoSkladov As Boolean

    ''' <summary>
    ''' Also runtime-only and False by default, so it must be set again after each load if it is
    ''' needed.
    ''' </summary>
    <NonPersistent>
    Public NemenitCenyPodlaImportPrirazky As Boolean

    ''' <summary>
    ''' Starts as Nothing; code that adds Guids must create the list first or it will get a
    ''' NullReferenceException.
    ''' </summary>
    <NonPersistent>
    Public PoUlozeniKataloguOznacitXTietoMojeKarty As List(Of Guid)

#Region "CONSTRUCTOR"
    ''' <summary>
    ''' Takes the application's unit-of-work type, so an item always belongs to a session that
    ''' tracks its changes.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' The validator object is created for each new instance and passed through
        ' ValidatorGlobal.PridajValidator. Whatever that call returns is then handed to
        ' InitValidator.
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tKatalogValidator)
        Me.InitValidator(v)
    End Sub
#End Region

#Region " OBJEKT DATA "
    ''' <summary>
    ''' True for two of the eCharakterKarty values, Skladová and Obal; every other value gives
    ''' False. VB's Or evaluates both comparisons, which is harmless here because both only read a
    ''' field.
    ''' </summary>
    Public ReadOnly Property Skladova As Boolean
        Get
            Return Me.Charakter = eCharakterKarty.Skladová Or Me.Charakter = eCharakterKarty.Obal
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base member to return the item itself, so code that asks any base-typed object
    ''' for its catalog item gets this instance directly.
    ''' </summary>
    Public Overrides ReadOnly Property GetKatalog As tKatalog
        Get
            Return Me
        End Get
    End Property

    Private _Priradeny As tUzivatel
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Priradeny", "Priradený")>
    <GroupField("Kategorizácia")>
    <HromadnaZmenaPovolena("LoginMeno", False, Nothing, Nothing, False, "Oid")>
    Public Property Priradeny As tUzivatel
        Get
            Return Me._Priradeny
        End Get
        Set(ByVal value As tUzivatel)
            ' SetPropertyValue compares the old and new value, writes the backing field by
            ' reference and raises the change notification. XPO then treats the object as modified
            ' and includes this field in the next save.
            SetPropertyValue("Priradeny", Me._Priradeny, value)
        End Set
    End Property

    Private _importovanaVFP As Boolean
    ''' <summary>
    ''' Carries no display or grouping attributes, so UI code shows it under its raw property name.
    ''' </summary>
    Public Property ImportovanaVFP As Boolean
        Get
            Return Me._importovanaVFP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ImportovanaVFP", Me._importovanaVFP, value)
        End Set
    End Property

    Private _zariadenie As tZariadenie
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return Me._zariadenie
        End Get
        Set(ByVal Value As tZariadenie)
            SetPropertyValue("Zariadenie", Me._zariadenie, Value)
        End Set

    End Property

    Private _prevadzka As tPrevadzka
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return Me._prevadzka
        End Get
        Set(ByVal Value As tPrevadzka)
            SetPropertyValue("Prevadzka", Me._prevadzka, Value)
        End Set

    End Property

    Private _cislo As String
    ''' <summary>
    ''' Besides the index, this is the property named by KeyPropertyForImport, so imported rows are
    ''' matched to existing items by this value.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Cislo", "Číslo")>
    <Indexed>
    Public Property Cislo As String
        Get
            Return Me._cislo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Cislo", Me._cislo, Value)
        End Set

    End Property

    Private _cisloNum As Decimal
    ''' <summary>
    ''' Persistent("CisloNumDec") maps the property to a column named CisloNumDec rather than
    ''' CisloNum. Queries written against the column must use that name.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CisloNum", "Číslo numerické")>
    <Persistent("CisloNumDec")>
    <Indexed>
    Public Property CisloNum As Decimal
        Get
            Return Me._cisloNum
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CisloNum", Me._cisloNum, Value)
        End Set

    End Property

    ''' <summary>
    ''' Has no backing field: every read calls DajNajlepsiuCenu again, so a grid that shows this
    ''' column recalculates it for each row it paints.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Zobrazit)>
    <FormatField(eFormatField.Cena3)>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NajlepsiaCena", "Najlepšia cena")>
    Public ReadOnly Property NajlepsiaCena As Decimal
        Get
            Return DajNajlepsiuCenu()
        End Get
    End Property

    ''' <summary>
    ''' Initialised to String.Empty, so readers see an empty string, not Nothing, until something
    ''' assigns a value.
    ''' </summary>
    Private _najCenaPovod As String = String.Empty
    ''' <summary>
    ''' Unlike most setters here, the setters of this property and the next two assign the field
    ''' directly. They raise no change notification, and bound controls won't refresh on their own.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NajCenaPovod", "Pôvod naj. ceny")>
    Public Property NajCenaPovod As String
        Get
            Return _najCenaPovod
        End Get
        Set(value As String)
            _najCenaPovod = value
        End Set
    End Property

    Private _najCenaTyp As Type
    <NonPersistent>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NajCenaTyp", "Typ naj. ceny")>
    Public Property NajCenaTyp As Type
        Get
            Return _najCenaTyp
        End Get
        Set(value As Type)
            _najCenaTyp = value
        End Set
    End Property

    Private _najCenaOid As Guid
    <NonPersistent>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NajCenaOid", "Oid naj. ceny")>
    Public Property NajCenaOid As Guid
        Get
            Return _najCenaOid
        End Get
        Set(value As Guid)
            _najCenaOid = value
        End Set
    End Property

    Private _najCenaNieZlavy As Boolean
    ''' <summary>
    ''' NonPersistent like its neighbours, but assignment goes through SetPropertyValue, so
    ''' listeners are notified when it changes even though nothing is stored.
    ''' </summary>
    <NonPersistent>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NajCenaNieZlavy", "Príznak nepovolených zliav")>
    Public Property NajCenaNieZlavy As Boolean
        Get
            Return _najCenaNieZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue("NajCenaNieZlavy", _najCenaNieZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' hodnota určená pre virtuálny používateľom definovaný oddeľovač, umožnuje napr. na dopočítanie položiek kalkulácie
    ''' </summary>
    Private _z_cmat As String
    ''' <summary>
    ''' Size(8) limits the column to eight characters. Longer values must be cut by the caller,
    ''' because the setter doesn't shorten them.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Z_cmat", "Z_cmat")>
    <GroupField("Doplnkové polia")>
    <Indexed>
    <Size(8)>
    Public Property Z_cmat As String
        Get
            Return Me._z_cmat
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Z_cmat", _z_cmat, value)
        End Set
    End Property

    Private _importLog As String
    <GroupField("Doplnkové polia")>
    <Size(100)>
    Public Property ImportLog As String
        Get
            Return Me._importLog
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ImportLog", Me._importLog, value)
        End Set
    End Property

    Private _OznacVx As String
    ''' <summary>
    ''' Up to 100 characters and indexed, so filtering by this value can use the database index.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "OznacVx", "Označ V")>
    <Size(100)>
    <GroupField("Príznaky")>
    <Indexed>
    Public Property OznacVx As String
        Get
            Return Me._OznacVx
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OznacVx", Me._OznacVx, value)
        End Set
    End Property

    Private _oznacX As String
    ''' <summary>
    ''' Size(1) makes this a single-character column; it is indexed the same way as OznacVx.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "OznacX", "Označ X")>
    <Size(1)>
    <GroupField("Príznaky")>
    <Indexed>
    Public Property OznacX As String
        Get
            Return Me._oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OznacX", Me._oznacX, value)
        End Set
    End Property


    ''' <summary>
    ''' Not marked NonPersistent and read-write, so XPO maps it as a column. Loading runs the
    ''' setter, which stores into _kategorie, but every read returns the text built by
    ''' SpojCestyKategorii instead.
    ''' </summary>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KategorieStromu", "Kategórie stromu")>
    Public Property KategorieStromu As String
        Get
            Return SpojCestyKategorii()
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KategorieStromu", Me._kategorie, value)
        End Set

    End Property

    ''' <summary>
    ''' Written only by the KategorieStromu setter; no getter shown here reads it back.
    ''' </summary>
    Private _kategorie As String

    Private _priznak1 As Boolean
    ''' <summary>
    ''' Shown in grids with InGrid.Vzdy, while several properties above use InGrid.Zobrazit. The
    ''' enum value, not the property, decides visibility.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy)>
    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Priznak1", "Príznak 1")>
    Public Property Priznak1 As Boolean
        Get
            Return Me._priznak1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Priznak1", Me._priznak1, value)
        End Set

    End Property

    Private _kupon As Boolean
    <ShowInGrid(InGrid.Vzdy)>
    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Kupon", "Kupón")>
    Public Property Kupon As Boolean
        Get
            Return Me._kupon
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Kupon", Me._kupon, value)
        End Set
    End Property

    Private _KuponPlatnost As DateTime
    ''' <summary>
    ''' A DateTime field defaults to DateTime.MinValue, so an item that never got a value carries
    ''' that minimum rather than an empty date.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy)>
    <GroupField("Príznaky")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KuponPlatnost", "Platnosť kupónu")>
    Public Property KuponPlatnost As Date
        Get
            Return Me._KuponPlatnost
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("KuponPlatnost", Me._KuponPlatnost, value)
        End Set
    End Property

#Region "nazov"

    Private _nazov As String
    ''' <summary>
    ''' 250 characters and indexed. Nazov2 and Nazov3 have the same length but no index, and they
    ''' allow bulk change through HromadnaZmenaPovolena.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Nazov", "Názov")>
    <Size(250)>
    <Indexed>
    Public Property Nazov As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", Me._nazov, value)
        End Set

    End Property


    Private _nazov2 As String
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Nazov2", "Názov2")>
    <Size(250)>
    <HromadnaZmenaPovolena()>
    Public Property Nazov2 As String
        Get
            Return _nazov2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov2", _nazov2, value)
        End Set

    End Property

    Private _nazov3 As String
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Nazov3", "Názov3")>
    <Size(250)>
    <HromadnaZmenaPovolena()>
    Public Property Nazov3 As String
        Get
            Return Me._nazov3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov3", Me._nazov3, value)
        End Set

    End Property
#End Region


    Private _jKPOV As String
    ''' <summary>
    ''' Size(20) caps this text column at twenty characters.
    ''' </summary>
    <Size(20)>
    Public Property JKPOV As String
        Get
            Return Me._jKPOV
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("JKPOV", Me._jKPOV, Value)
        End Set

    End Property

    Private _percentoLiehu As Decimal
    ''' <summary>
    ''' Declared as Decimal with no range check in the setter; any limits come from the validator
    ''' registered in the constructor.
    ''' </summary>
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PercentoLiehu", "Percento liehu")>
    Public Property PercentoLiehu As Decimal
        Get
            Return Me._percentoLiehu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PercentoLiehu", Me._percentoLiehu, value)
        End Set

    End Property

    Private _bodovaHodnota As Decimal
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "BodovaHodnota", "Bodová hodnota")>
    <HromadnaZmenaPovolena()>
    Public Property BodovaHodnota As Decimal
        Get
            Return Me._bodovaHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("BodovaHodnota", Me._bodovaHodnota, value)
        End Set

    End Property

    Private _spotrebnaDan As Decimal
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SpotrebnaDan", "Spotrebná daň")>
    Public Property SpotrebnaDan As Decimal
        Get
            Return Me._spotrebnaDan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SpotrebnaDan", Me._spotrebnaDan, value)
        End Set

    End Property

    Private _katalogoveCislo As String
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KatalogoveCislo", "Katalógové číslo")>
    <Indexed>
    Public Property KatalogoveCislo As String
        Get
            Return Me._katalogoveCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KatalogoveCislo", Me._katalogoveCislo, value)
        End Set
    End Property


    Private _spolocnyObrazok As String
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SpolocnyObrazok", "Spoločný obrázok")>
    Public Property SpolocnyObrazok As String
        Get
            Return Me._spolocnyObrazok
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SpolocnyObrazok", Me._spolocnyObrazok, value)
        End Set
    End Property

    Private _maVyrobneCisla As Boolean
    ''' <summary>
    ''' Unlike MaSarze just below, this flag has no HromadnaZmenaPovolena attribute.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MaVyrobneCisla", "Evid.výrobných čísel")>
    Public Property MaVyrobneCisla As Boolean
        Get
            Return Me._maVyrobneCisla
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MaVyrobneCisla", Me._maVyrobneCisla, value)
        End Set
    End Property

    Private _maSarze As Boolean
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MaSarze", "Evid.šarží")>
    Public Property MaSarze As Boolean
        Get
            Return Me._maSarze
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MaSarze", Me._maSarze, Value)
        End Set
    End Property

    Private _importXlsPeZmenitPredajnuCenu As Boolean
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ImportXlsPeZmenitPredajnuCenu", "Pri importe PE zmeniť predajnú cenu")>
    Public Property ImportXlsPeZmenitPredajnuCenu As Boolean
        Get
            Return Me._importXlsPeZmenitPredajnuCenu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ImportXlsPeZmenitPredajnuCenu", Me._importXlsPeZmenitPredajnuCenu, Value)
        End Set
    End Property

    Private _nieZlavy As Boolean
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NieZlavy", "Nepovolené zľavy")>
    Public Property NieZlavy As Boolean
        Get
            Return Me._nieZlavy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NieZlavy", Me._nieZlavy, value)
        End Set

    End Property

    Private _nieZlavyAkMnozstevna As Boolean
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NieZlavyAkMnozstevna", "Nepovolené zľavy ak je už množstevná")>
    Public Property NieZlavyAkMnozstevna As Boolean
        Get
            Return Me._nieZlavyAkMnozstevna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NieZlavyAkMnozstevna", Me._nieZlavyAkMnozstevna, value)
        End Set
    End Property

    Private _EshopStavProduktu As eEshopStavProduktu
    ''' <summary>
    ''' An enum field starts at its zero member until it is assigned.
    ''' </summary>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "EshopStavProduktu", "Stav produktu na e-shope")>
    Public Property EshopStavProduktu As eEshopStavProduktu
        Get
            Return Me._EshopStavProduktu
        End Get
        Set(ByVal value As eEshopStavProduktu)
            SetPropertyValue("EshopStavProduktu", Me._EshopStavProduktu, value)
        End Set
    End Property

    ''' <summary>
    ''' Medzi EAN kódmi sa pripojí oddeľovač "|" pre odčlenenie jednotlivých EAN-ov
    ''' </summary>
    Private _zoznamEAN As String

    ''' <summary>
    ''' Three separate unit references of the same type tMjPV, each kept as its own field.
    ''' </summary>
    Private _vydajovaMJ As tMjPV
    Private _prijmovaMJ As tMjPV
    Private _spotrebnaDanMJ As tMjPV


#Region "SABLONA"
    ''' <summary>
    ''' Holds a tZlavaMnozstevna object reference, not an identifier value, despite the Id in its
    ''' name.
    ''' </summary>
    Private _MnozstevnaZlavaId As tZlavaMnozstevna
#End Region

#Region "ROZMERY"
    ''' <summary>
    ''' Rozmer Dĺžka v metroch
    ''' </summary>
    Private _dlzka As Decimal

    ''' <summary>
    ''' Rozmer Šírka v metroch
    ''' </summary>
    Private _sirka As Decimal

    ''' <summary>
    ''' Rozmer Výška v metroch
    ''' </summary>
    Private _vyska As Decimal

    ''' <summary>
    ''' Objem v m3
    ''' </summary>
    Private _objem As Decimal

    ''' <summary>
    ''' Plocha v m2
    ''' </summary>
    Private _plocha As Decimal

    ''' <summary>
    ''' Hmotnosť v kg
    ''' </summary>
    Private _hmotnost As Decimal

    ''' <summary>
    ''' Plain text descriptors stored next to the numeric dimensions above; nothing here constrains
    ''' their format.
    ''' </summary>
    Private _rozmer As String

    Private _akost As String

    Private _norma As String

    Private _atest As String
#End Region

    ''' <summary>
    ''' Independent Boolean switches, each False on a new object.
    ''' </summary>
    Private _jeJCD As Boolean

    Private _pocetMJ As Decimal

    Private _vyziadanaCena As Boolean

    Private _cpNeskladovaAkoPraca As Boolean

    Private _vyziadaneMnozstvo As Boolean

    Private _ZakazRefVratenia As Boolean


#Region "nevyuzite"


    ''' <summary>
    ''' Tu sa zadava konkretny dopln vyrobok len pre jednu polozku. Alebo je tu na dopln Supplier
    ''' </summary>
    Private _dopln_No1 As String

    ''' <summary>
    ''' Nine string fields numbered 02 to 10; _dopln_No1 above takes the place of number 1.
    ''' </summary>
    Private _nBZ_Pole02 As String

    Private _nBZ_Pole03 As String

    Private _nBZ_Pole04 As String

    Private _nBZ_Pole05 As String

    Private _nBZ_Pole06 As String

    Private _nBZ_Pole07 As String

    Private _nBZ_Pole08 As String

    Private _nBZ_Pole09 As String

    Private _nBZ_Pole10 As String

    ''' <summary>
    ''' A further free string kept in the same region as the numbered fields.
    ''' </summary>
    Private _nBZviacMS As String
#End Region

#Region "VOLNE_POLE"

    ''' <summary>
    ''' A single free-form string with no size limit set on this field.
    ''' </summary>
    Private _volne_Pole As String
#End Region

#Region "Popis eshop"

    ''' <summary>
    ''' XPDelayedProperty holds a value XPO loads only on first access, so large description content
    ''' isn't read with the rest of the row. Each instance gets its own holder object.
    ''' </summary>
    Private EshopPopisRtfData As XPDelayedProperty = New XPDelayedProperty()
    Private PoznamkaDataHtml As XPDelayedProperty = New XPDelayedProperty()

#End Region


#Region "Sortimentacia"

    ''' <summary>
    ''' The group card is kept both as an object reference here and as a Guid in _skupinovaOid;
    ''' nothing in this file keeps the two in sync.
    ''' </summary>
    Private _skupinovaKarta As tSkupinovaKarta

    Private _skupinova As Boolean

    Private _skupinovaOid As Guid

    ''' <summary>
    ''' !!! ak je toto pole zadané , tak nesmie byť vedené skladové množstvo
    ''' To znamená, že tam sú zadané pomerné odpočty od celkového množsta a pre tento vypočítaný stav bude v celkovom množstve 
    ''' nastavené OdpočítaťZakup a OdpočítaťVýdaj tak že stav vychádza 0
    ''' </summary>
    Private _koeficient As Boolean

    ''' <summary>
    ''' These two decimals belong to the same sortiment region as _koeficient and stay zero until
    ''' assigned.
    ''' </summary>
    Private _pomernyOdpocet As Decimal

    Private _pomernyOdpocetZaklad As Decimal

    ''' <summary>
    ''' Boolean switch in the same region, False by default.
    ''' </summary>
    Private _BezKrateniaZakladu As Boolean


#End Region
    ''' <summary>
    ''' Typed tOrganizaciaRelacia, while _vyrobca below is a plain tOrganizacia reference.
    ''' </summary>
    Private _hlavnyDodavatel As tOrganizaciaRelacia

    Private _vyrobca As tOrganizacia


#Region " CPV Vyrobcu"
    ''' <summary>
    ''' A single code string, separate from the "|"-joined list held in _zoznamEAN.
    ''' </summary>
    Private _EAN As String
    ''' <summary>
    ''' textova inf
    ''' </summary>
    Private _popisEANu As String
    ''' <summary>
    ''' Kept as its own string next to _EAN, with no link between the two in this code.
    ''' </summary>
    Private _GTIN As String
#End Region

#Region "SKUPINOVA KAATEGORIA"
    ''' <summary>
    ''' Five category slots, each with its own class from tKategoriaKarty1 to tKategoriaKarty5, so
    ''' the slots can't be swapped for one another.
    ''' </summary>
    Private _Kategoria1 As tKategoriaKarty1
    Private _Kategoria2 As tKategoriaKarty2
    Private _Kategoria3 As tKategoriaKarty3
    Private _Kategoria4 As tKategoriaKarty4
    Private _Kategoria5 As tKategoriaKarty5

#End Region

#Region "DSN"
    ''' <summary>
    ''' A rate reference, a nomenclature string and an enum type, kept together under the DSN
    ''' region.
    ''' </summary>
    Private _sadzbaDSN As tSadzbaDSN
    Private _nomenklaturaDSN As String
    Private _typPreDSN As eTypPreDSN
#End Region

    ''' <summary>
    ''' Reference to a tOddelenie object; Nothing until assigned.
    ''' </summary>
    Private _oddelenie As tOddelenie

    ''' <summary>
    ''' Two free text strings with no size limits on the fields.
    ''' </summary>
    Private _text1 As String
    Private _text2 As String

    ''' <summary>
    ''' Reference to a tColnySadzobnik object; Nothing until assigned.
    ''' </summary>
    Private _colnySadzobnik As tColnySadzobnik

    ''' <summary>
    ''' The value Skladova tests; changing it between Skladová or Obal and any other value flips
    ''' that property.
    ''' </summary>
    Private _Charakter As eCharakterKarty

    ''' <summary>
    ''' Purchase-side amounts plus their own validity date, kept apart from the eight selling-price
    ''' levels below.
    ''' </summary>
    Private _CenaNakupSDph As Decimal
    Private _CenaNakupBezDph As Decimal
    Private _CenaNakupBezDphOn As Decimal
    Private _CenaNakupCm As Decimal
    Private _CenaNakupSDphS As Decimal
    Private _CenaNakupBezDphS As Decimal
    Private _platnostCenaNakup As DateTime

    ''' <summary>
    ''' Each price level has the same nine fields: two amounts, their S counterparts, a validity
    ''' date, a markup, a unit, a kind and a block flag. The pattern repeats for levels 1 to 8.
    ''' </summary>
    Private _cenaDph1 As Decimal
    Private _cenaBezDph1 As Decimal
    Private _cenaBezDph1S As Decimal
    Private _cenaDph1S As Decimal
    Private _platnostCeny1 As DateTime
    Private _prirazka1 As Decimal
    Private _MjPreCenu1 As tMjPV
    Private _druhCeny1 As eDruhCeny
    Private _blokovana1 As Boolean

    Private _cenaDph2 As Decimal
    Private _cenaBezDph2 As Decimal
    Private _cenaDph2S As Decimal
    Private _cenaBezDph2S As Decimal

    Private _platnostCeny2 As DateTime
    Private _prirazka2 As Decimal
    Private _MjPreCenu2 As tMjPV
    Private _druhCeny2 As eDruhCeny
    Private _blokovana2 As Boolean

    Private _cenaDph3 As Decimal
    Private _cenaBezDph3 As Decimal
    Private _cenaDph3S As Decimal
    Private _cenaBezDph3S As Decimal
    Private _platnostCeny3 As DateTime
    Private _prirazka3 As Decimal
    Private _MjPreCenu3 As tMjPV
    Private _druhCeny3 As eDruhCeny
    Private _blokovana3 As Boolean

    Private _cenaDph4 As Decimal
    Private _cenaBezDph4 As Decimal
    Private _cenaDph4S As Decimal
    Private _cenaBezDph4S As Decimal
    Private _platnostCeny4 As DateTime
    Private _prirazka4 As Decimal
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so the lowercase c in this name doesn't set it apart
    ''' from the other levels' unit fields.
    ''' </summary>
    Private _MjPrecenu4 As tMjPV
    Private _druhCeny4 As eDruhCeny
    Private _blokovana4 As Boolean

    Private _cenaDph5 As Decimal
    Private _cenaBezDph5 As Decimal
    Private _cenaDph5S As Decimal
    Private _cenaBezDph5S As Decimal
    Private _platnostCeny5 As DateTime
    Private _prirazka5 As Decimal
    Private _MjPreCenu5 As tMjPV
    Private _druhCeny5 As eDruhCeny
    Private _blokovana5 As Boolean


    Private _cenaDph6 As Decimal
    Private _cenaBezDph6 As Decimal
    Private _cenaDph6S As Decimal
    Private _cenaBezDph6S As Decimal
    Private _platnostCeny6 As DateTime
    Private _prirazka6 As Decimal
    Private _MjPreCenu6 As tMjPV
    Private _druhCeny6 As eDruhCeny
    Private _blokovana6 As Boolean


    Private _cenaDph7 As Decimal
    Private _cenaBezDph7 As Decimal
    Private _cenaDph7S As Decimal
    Private _cenaBezDph7S As Decimal
    Private _platnostCeny7 As DateTime
    Private _prirazka7 As Decimal
    Private _MjPreCenu7 As tMjPV
    Private _druhCeny7 As eDruhCeny
    Private _blokovana7 As Boolean


    Private _cenaDph8 As Decimal
    Private _cenaBezDph8 As Decimal
    Private _cenaDph8S As Decimal
    Private _cenaBezDph8S As Decimal
    Private _platnostCeny8 As DateTime
    Private _prirazka8 As Decimal
    Private _MjPreCenu8 As tMjPV
    Private _druhCeny8 As eDruhCeny
    Private _blokovana8 As Boolean

    ''' <summary>
    ''' A VAT rate reference and a card group reference, both Nothing until assigned.
    ''' </summary>
    Private _dphSadzba As tDphSadzba
    Private _kartaSkupina As tKartaSkupina

    ''' <summary>
    ''' Main unit of type tMJ, unlike the tMjPV unit fields used for the price levels.
    ''' </summary>
    Private _mj As tMJ

    ''' <summary>
    ''' The unit and count used for label printing are stored apart from the main unit _mj.
    ''' </summary>
    Private _mJPreTlacStitkov As tMJ
    Private _PocetJednPreTlacStitkov As Decimal

#Region "Popis"

    ''' <summary>
    ''' Two more delayed holders, so note content is fetched only when first read.
    ''' </summary>
    Private PoznamkaData As XPDelayedProperty = New XPDelayedProperty()
    Private PoznamkaDataText As XPDelayedProperty = New XPDelayedProperty()

#End Region


#Region "WebObchod"
    ''' <summary>
    ''' A single Boolean flag plus a string field for the list of shops.
    ''' </summary>
    Private _webObchod As Boolean
    Private _webObchody As String


#Region "Prednastavené hodnoty"
    ''' <summary>
    ''' Eight language name strings: four for the first name and four for the second.
    ''' </summary>
    Private _jazykNazov1 As String
    Private _jazykNazov2 As String
    Private _jazykNazov3 As String
    Private _jazykNazov4 As String
    Private _jazyk1Nazov2 As String
    Private _jazyk2Nazov2 As String
    Private _jazyk3Nazov2 As String
    Private _jazyk4Nazov2 As String
#End Region

#End Region

#Region "#MALA EXPIRACIA"

    ''' <summary>
    ''' Decimal stored in the short-expiry region; zero means no value was set.
    ''' </summary>
    Private _tolerancia As Decimal

    ''' <summary>
    ''' Boolean flag in the same short-expiry region, False until set.
    ''' </summary>
    Private _zalohovanyJednorazovyObal As Boolean

#End Region


#Region "Anti GLP  Hromadne funkcie "
    ''' <summary>
    ''' Public runtime flag, False by default, that bulk operations can set on the instance.
    ''' </summary>
    <NonPersistent>
    Public ZHromadnejFunkcie As Boolean = False

    ''' <summary>
    ''' A Decimal with no unit given in this code.
    ''' </summary>
    Private _trvanlivost As Decimal
#End Region
    ''' <summary>
    ''' Decimal holding a recommended markup value; zero until set.
    ''' </summary>
    Private _doporucenaPrirazka As Decimal

#Region "#VARIANT"

    ''' <summary>
    ''' Variant data: the enum type, two code strings, a name and a price, kept together.
    ''' </summary>
    Private _variantTyp As eVariantTyp

    Private _UniqueCisloVariantKod As String

    Private _variantKod As String
    Private _variantNazov As String
    Private _variantCena As Decimal
    ''' <summary>
    ''' Points to another tKatalog object, so items can reference a parent item of the same class.
    ''' </summary>
    Private _variantRodic As tKatalog

#End Region

#Region " Výrobné čísla katalógu"
    ''' <summary>
    ''' The explicit Nothing matches the default for a String field; both start unset.
    ''' </summary>
    Private _VariantyOddelovac As String = Nothing
    Private _CisloVariantKod As String = Nothing

    ''' <summary>
    ''' Nothing assigned to a Date gives DateTime.MinValue, so "not set" can't be told apart from
    ''' that value.
    ''' </summary>
    <NonPersistent> Public DatumPlatnostiCeny As Date = Nothing
#End Region

#Region "JE JEDNODUCHSIE PREHODNOTIT CENU A NECHAT DOKOMPLETOVAT DOKLAD"

    ''' <summary>
    ''' Private fields aren't mapped by XPO without Persistent, so both stay out of the table
    ''' whether or not NonPersistent is present.
    ''' </summary>
    <NonPersistent> Private MenimCenuX As Boolean = False
    ''' <summary>
    ''' The list is created with each instance, so it is never Nothing and needs no check before
    ''' adding names.
    ''' </summary>
    <NonPersistent> Private ZmenenaCenaX As New List(Of String)

#End Region

    ''' <summary>
    ''' Starts as Nothing; code must create the list before filling it.
    ''' </summary>
    Private zoznamKariet As List(Of tKarta)
    ''' <summary>
    ''' sem sa dava priznak pri zmene kartay , ktora bola v katalogu ale dava sa popis ze tato karta bola aj v katalogu
    ''' </summary>
    Private _cenaSaMenila As Boolean = False

    ''' <summary>
    ''' Thirteen decimal slots numbered 00 to 12, all zero on a new object.
    ''' </summary>
    Private _VfpCp_00 As Decimal
    Private _VfpCp_01 As Decimal
    Private _VfpCp_02 As Decimal
    Private _VfpCp_03 As Decimal
    Private _VfpCp_04 As Decimal
    Private _VfpCp_05 As Decimal
    Private _VfpCp_06 As Decimal
    Private _VfpCp_07 As Decimal
    Private _VfpCp_08 As Decimal
    Private _VfpCp_09 As Decimal
    Private _VfpCp_10 As Decimal
    Private _VfpCp_11 As Decimal
    Private _VfpCp_12 As Decimal


    ''' <summary>
    ''' Another thirteen slots, 00 to 12, paralleling the _VfpCp fields.
    ''' </summary>
    Private _CenaPriem00 As Decimal
    Private _CenaPriem01 As Decimal
    Private _CenaPriem02 As Decimal
    Private _CenaPriem03 As Decimal
    Private _CenaPriem04 As Decimal
    Private _CenaPriem05 As Decimal
    Private _CenaPriem06 As Decimal
    Private _CenaPriem07 As Decimal
    Private _CenaPriem08 As Decimal
    Private _CenaPriem09 As Decimal
    Private _CenaPriem10 As Decimal
    Private _CenaPriem11 As Decimal
    Private _CenaPriem12 As Decimal
    ''' <summary>
    ''' A single ParametreObdobiaPreUow reference stored alongside the numbered slots.
    ''' </summary>
    Private _paramObjekt As ParametreObdobiaPreUow

    ''' <summary>
    ''' A third set of thirteen slots, 00 to 12, zero by default.
    ''' </summary>
    Private _cenaPriemBezON00 As Decimal
    Private _cenaPriemBezON01 As Decimal
    Private _cenaPriemBezON02 As Decimal
    Private _cenaPriemBezON03 As Decimal
    Private _cenaPriemBezON04 As Decimal
    Private _cenaPriemBezON05 As Decimal
    Private _cenaPriemBezON06 As Decimal
    Private _cenaPriemBezON07 As Decimal
    Private _cenaPriemBezON08 As Decimal
    Private _cenaPriemBezON09 As Decimal
    Private _cenaPriemBezON10 As Decimal
    Private _cenaPriemBezON11 As Decimal
    Private _cenaPriemBezON12 As Decimal

#Region "Odpady"

    ''' <summary>
    ''' Six decimal amounts, one per material type; zero means none recorded.
    ''' </summary>
    Private _PapierovyOdpad As Decimal
    Private _plastovyOdpad As Decimal
    Private _drevenyOdpad As Decimal
    Private _kovovyOdpad As Decimal
    Private _sklenenyOdpad As Decimal
    Private _elektroOdpad As Decimal

#End Region

    ''' <summary>
    ''' Reference to a tRecyklacnyPoplatok object; Nothing when not assigned.
    ''' </summary>
    Private _recyklacnyPoplatok As tRecyklacnyPoplatok

    ''' <summary>
    ''' Boolean flag, False by default.
    ''' </summary>
    Private _rezijnaNaKomponentari As Boolean

    ''' <summary>
    ''' Public runtime reference to a tKarta, kept out of the table by NonPersistent.
    ''' </summary>
    <NonPersistent>
    Public KartaPreVypocetVN As tKarta

    ''' <summary>
    ''' podla zvolenej metody kalkulacie sa vyuziva raz jedna raz druha hodnota
    ''' </summary>
    Private _vyrobaKoefOPN As Decimal
    ''' <summary>
    ''' Coefficients and a calculation date stored beside _vyrobaKoefOPN for production costing.
    ''' </summary>
    Private _vyrobaKoefVR As Decimal
    Private _vyrobaKoefSR As Decimal
    Private _vyrobaKoefMarza As Decimal
    Private _vyrobaDatumKalkulacia As Date

#Region "Služby"

    ''' <summary>
    ''' Free text kept under the services region.
    ''' </summary>
    Private _servisnaSprava As String

#End Region

    ''' <summary>
    ''' The tree identifier is held as a String here, while _skupinovaOid above uses a Guid.
    ''' </summary>
    Private _stromKategoriiOid As String

    ''' <summary>
    ''' Description, composition and storage text, plus a tStat reference for the country.
    ''' </summary>
    Private _popis As String
    Private _zlozenie As String
    Private _krajinaPovodu As tStat
    Private _skladovanieTeplota As String

    ''' <summary>
    ''' priznak ze prebehla zmena TT karty inej DPH pri ktorej sa zmenila sadzba karty a tabulky
    ''' </summary>
    Private _zmenaSadzbyDPH As Boolean = False

    ''' <summary>
    ''' informacia o charaktere ceny pri zmene DPH , aby som vedel ci pri zmene na 0% mam nechat pri DPH 20% nechat cenu NC
    ''' alebo cenu dp
    ''' </summary>
    Private _charakterCienZmenaDPH As CharakterCenyZmenaDPH = Nothing

    ''' <summary>
    ''' Two image path strings stored as plain text, with no check in this code that the paths
    ''' exist.
    ''' </summary>
    Private _cestaNaObrazokW As String
    Private _cestaNaObrazokVodoznakovy As String


#End Region

End Class
