' Holds the point-of-sale settings for one client computer as a persistent DevExpress XPO object
' created inside a UnitOfWorkEcoSun session, one record per computer identified by the indexed
' PocitacID. The properties cover daily closing, stock, sales behaviour, open tables, several
' fiscal printer drivers, payment terminals and deposits. Every writable property sends its change
' through SetPropertyValue so the session sees the record as modified and saves it on commit. A
' few read-only properties do not store anything: they build folder and file paths from stored
' values, the application folders and, for TaxISRasDir, the local file system. ZadatPredavaca
' reads eVyziadatPredavaca, and the nested enums set the integer codes kept in the enum-typed
' columns.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Contract
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports TaxisDrvAPI
Imports FiscalEcoSun

#Region "Globálne Enum  "
#If False Then ' second copy of eAkaCenaTyp (another version's members); DataEnums.vb's copy builds
''' <summary>
''' Cena ktorá sa bude vydávať pri predaji , alebo sa zobrazí napr. pri otvorenom stole
''' </summary>
''' <remarks></remarks>
Public Enum eAkaCenaTyp
    ''' <summary>
    ''' The Slovak text goes in DescriptionCS and the English text in DescriptionEN, so each value
    ''' has one caption per language and the integers 0 to 3 name the price that is used.
    ''' </summary>
    <DescriptionCS("Predajná"), DescriptionEN("Sales")>
    PredajnaCena = 0
    <DescriptionCS("Nákupná"), DescriptionEN("Purchase")>
    NakupnaCena = 1
    <DescriptionCS("Nákupná bez DPH"), DescriptionEN("Purchase without VAT")>
    NakupnaCenaBezDPH = 2
    <DescriptionCS("Nákupná pred zľavou"), DescriptionEN("Purchase before discount")>
    NakupnaCenaPredZlavou = 3
End Enum
#End If

#End Region

#Region "Zobrazovanie bločka v mriežke predaja"

#End Region

''' <summary>Konfigurácia nastavení SHOP pre konkrétny počítač (client)</summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie),
    NazovTabulky("Nastavenia počítača pre SHOP", "Nastavenia počítačov pre SHOP"),
    Aplikacia(eAplikaciaTyp.EcoSun), ZachovatPriCisteni(eZachovat.Nie)>
Public Class tNastaveniaShopPocitac
    Inherits XpoEcoSun

    ''' <summary>
    ''' Takes the unit of work that will own and save the record, so a settings object cannot be
    ''' created without a session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new validator instance goes to ValidatorGlobal.PridajValidator, and the value it
        ' returns is bound to this object through InitValidator. The call comes after MyBase.New,
        ' so the object is already attached to its session when validation is set up.
        InitValidator(ValidatorGlobal.PridajValidator(New tNastaveniaShopPocitacValidator))
    End Sub

#Region "  UcetnictvoNastavenie "

#End Region


#Region "  Profil predaja "


#End Region

    ''' <summary>
    ''' Identifies the computer these settings belong to. LogString returns it as the record's log
    ''' text, so a record whose ID is not yet set logs as Nothing.
    ''' </summary>
    Private _pocitacID As String
    ''' <summary>
    ''' Size(50) limits the column to 50 characters and Indexed adds a database index, so looking up
    ''' the settings of one computer by its ID needs no full table scan.
    ''' </summary>
    <Size(50), Indexed>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PocitacID", "Počítač ID")>
    Public Property PocitacID As String
        Get
            Return _pocitacID
        End Get
        Set(value As String)
            ' SetPropertyValue compares the old and new values, assigns the backing field and
            ' raises the change notification that marks the object dirty in its session. The
            ' string must match the property name exactly, or change tracking reports the wrong
            ' member. Every setter below uses the same pattern.
            SetPropertyValue("PocitacID", _pocitacID, value)
        End Set
    End Property


#Region "  Obrazovky a terminály "

    ''' <summary>
    ''' XPO stores enum-typed members as their integer value. Nothing in this class assigns this
    ''' field at construction, so a new record starts with the eTypFiscal member whose value is 0.
    ''' </summary>
    Private _fiscalTyp As FiscalEcoSun.eTypFiscal
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "FiscalTyp", "Fiscal typ")>
    Public Property FiscalTyp As FiscalEcoSun.eTypFiscal
        Get
            Return _fiscalTyp
        End Get
        Set(value As FiscalEcoSun.eTypFiscal)
            SetPropertyValue("FiscalTyp", _fiscalTyp, value)
        End Set
    End Property

    ''' <summary>
    ''' Besides choosing the payment terminal, this value is read by
    ''' TerminalSonetEcr2ConfigSuborPreMojeDkpRespID, where an empty terminal ID raises an error
    ''' only when this equals eTypTerminal.SonetECR2.
    ''' </summary>
    Private _terminalTyp As FiscalEcoSun.eTypTerminal
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TerminalTyp", "Platobný terminál typ")>
    Public Property TerminalTyp As FiscalEcoSun.eTypTerminal
        Get
            Return _terminalTyp
        End Get
        Set(value As FiscalEcoSun.eTypTerminal)
            SetPropertyValue("TerminalTyp", _terminalTyp, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum column, persisted as an integer like FiscalTyp and TerminalTyp; a new record starts at
    ''' the value 0.
    ''' </summary>
    Private _obrazovkaTyp As FiscalEcoSun.eTypObrazovky
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "ObrazovkaTyp", "Typ obrazovky")>
    Public Property ObrazovkaTyp As FiscalEcoSun.eTypObrazovky
        Get
            Return _obrazovkaTyp
        End Get
        Set(value As FiscalEcoSun.eTypObrazovky)
            SetPropertyValue("ObrazovkaTyp", _obrazovkaTyp, value)
        End Set
    End Property

    ''' <summary>
    ''' An object reference, not a code string: this column is stored through the referenced object.
    ''' Its DXDisplayName resource key does not follow the property name, so the localized caption
    ''' must exist under exactly that key.
    ''' </summary>
    Private _dotykProfil As tDotykProfil
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "NastaveniatNastaveniaShopPocitacDotykProfil", "Profil pre dotykovú obrazovku")>
    Public Property DotykProfil As tDotykProfil
        Get
            Return _dotykProfil
        End Get
        Set(value As tDotykProfil)
            SetPropertyValue("DotykProfil", _dotykProfil, value)
        End Set
    End Property

#End Region


#Region "  Uzavierka denná "

    ''' <summary>
    ''' The document type for the daily closing is kept as plain text with no Size attribute, so
    ''' XPO's default string column length applies. No check here ties it to an existing document
    ''' type.
    ''' </summary>
    Private _uzavierkaDennaDokladTyp As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaDokladTyp", "Typ dokladu")>
    Public Property UzavierkaDennaDokladTyp As String
        Get
            Return _uzavierkaDennaDokladTyp
        End Get
        Set(value As String)
            SetPropertyValue("UzavierkaDennaDokladTyp", _uzavierkaDennaDokladTyp, value)
        End Set
    End Property

    ''' <summary>
    ''' With no explicit assignment this starts at 0, which is PodlaDU. A new computer therefore
    ''' numbers delivery notes by daily closing until someone changes it.
    ''' </summary>
    Private _cislovanieDennaUzavierkaDL As eCislovanieDennaUzavierkaDL
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "CislovanieDennaUzavierkaDL", "Číslovanie DL")>
    Public Property CislovanieDennaUzavierkaDL As eCislovanieDennaUzavierkaDL
        Get
            Return _cislovanieDennaUzavierkaDL
        End Get
        Set(value As eCislovanieDennaUzavierkaDL)
            SetPropertyValue("CislovanieDennaUzavierkaDL", _cislovanieDennaUzavierkaDL, value)
        End Set
    End Property

    ''' <summary>
    ''' A second document type used for the not-yet-closed items of the daily closing. Like
    ''' UzavierkaDennaDokladTyp it is unchecked free text.
    ''' </summary>
    Private _uzavierkaDennaDokladTypNeuzatvorene As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaDokladTypNeuzatvorene", "Typ dokladu pre neuzatvorené")>
    Public Property UzavierkaDennaDokladTypNeuzatvorene As String
        Get
            Return _uzavierkaDennaDokladTypNeuzatvorene
        End Get
        Set(value As String)
            SetPropertyValue("UzavierkaDennaDokladTypNeuzatvorene", _uzavierkaDennaDokladTypNeuzatvorene, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference to an object of type tHS. Nothing leaves the column empty.
    ''' </summary>
    Private _uzavierkaDennaHS As tHS
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaHS", "HS")>
    Public Property UzavierkaDennaHS As tHS
        Get
            Return _uzavierkaDennaHS
        End Get
        Set(value As tHS)
            SetPropertyValue("UzavierkaDennaHS", _uzavierkaDennaHS, value)
        End Set
    End Property

    ''' <summary>
    ''' A Boolean, so a new record starts as False.
    ''' </summary>
    Private _uzavierkaDennaPonechatNeuzatvorene As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaPonechatNeuzatvorene", "Ponechať neuzatvorené bločky")>
    Public Property UzavierkaDennaPonechatNeuzatvorene As Boolean
        Get
            Return _uzavierkaDennaPonechatNeuzatvorene
        End Get
        Set(value As Boolean)
            SetPropertyValue("UzavierkaDennaPonechatNeuzatvorene", _uzavierkaDennaPonechatNeuzatvorene, value)
        End Set
    End Property

    ''' <summary>
    ''' The cash register for the daily closing is stored as a text code, not as an object
    ''' reference, so renaming or deleting that register does not update this value.
    ''' </summary>
    Private _uzavierkaDennaPokladna As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaPokladna", "Pokladňa pre DU")>
    Public Property UzavierkaDennaPokladna As String
        Get
            Return _uzavierkaDennaPokladna
        End Get
        Set(value As String)
            SetPropertyValue("UzavierkaDennaPokladna", _uzavierkaDennaPokladna, value)
        End Set
    End Property

    ''' <summary>
    ''' The closing-printout switches that follow are independent Booleans; any combination can be
    ''' stored, and all start as False.
    ''' </summary>
    Private _uzavierkaDennaTlacitZasuvku As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaTlacitZasuvku", "Tlačiť stav zásuvky")>
    Public Property UzavierkaDennaTlacitZasuvku As Boolean
        Get
            Return _uzavierkaDennaTlacitZasuvku
        End Get
        Set(value As Boolean)
            SetPropertyValue("UzavierkaDennaTlacitZasuvku", _uzavierkaDennaTlacitZasuvku, value)
        End Set
    End Property

    Private _uzavierkaDennaTlacitPlatidlaDetail As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaTlacitPlatidlaDetail", "Tlačiť detailný rozpis platidiel")>
    Public Property UzavierkaDennaTlacitPlatidlaDetail As Boolean
        Get
            Return _uzavierkaDennaTlacitPlatidlaDetail
        End Get
        Set(value As Boolean)
            SetPropertyValue("UzavierkaDennaTlacitPlatidlaDetail", _uzavierkaDennaTlacitPlatidlaDetail, value)
        End Set
    End Property

    Private _uzavierkaDennaTlacitCharakter As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaTlacitCharakter", "Tlačiť rozpis predaja podľa charakteru kariet")>
    Public Property UzavierkaDennaTlacitCharakter As Boolean
        Get
            Return _uzavierkaDennaTlacitCharakter
        End Get
        Set(value As Boolean)
            SetPropertyValue("UzavierkaDennaTlacitCharakter", _uzavierkaDennaTlacitCharakter, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False. Each switch of the daily closing is persisted separately, with no
    ''' dependency enforced between them here.
    ''' </summary>
    Private _uzavierkaDennaKontrolovatSumy As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaKontrolovatSumy", "Kontrolovať sumy a počty dokladov v FM")>
    Public Property UzavierkaDennaKontrolovatSumy As Boolean
        Get
            Return _uzavierkaDennaKontrolovatSumy
        End Get
        Set(value As Boolean)
            SetPropertyValue("UzavierkaDennaKontrolovatSumy", _uzavierkaDennaKontrolovatSumy, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field uses an uppercase first letter, unlike most fields here. Only the property
    ''' name passed to SetPropertyValue has to match the public property.
    ''' </summary>
    Private _UzavierkaDennaVyberHotovosti As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UzavierkaDennaVyberHotovosti", "Automatický výber hotovosti pred uzávierkou")>
    Public Property UzavierkaDennaVyberHotovosti As Boolean
        Get
            Return _UzavierkaDennaVyberHotovosti
        End Get
        Set(value As Boolean)
            SetPropertyValue("UzavierkaDennaVyberHotovosti", _UzavierkaDennaVyberHotovosti, value)
        End Set
    End Property

#End Region

#Region "  Skladovanie "

    ''' <summary>
    ''' The default warehouse is a text code limited only by XPO's default string length. An empty
    ''' or Nothing value simply means none is stored.
    ''' </summary>
    Private _skladPredvoleny As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "SkladPredvoleny", "Predvolený sklad")>
    Public Property SkladPredvoleny As String
        Get
            Return _skladPredvoleny
        End Get
        Set(value As String)
            SetPropertyValue("SkladPredvoleny", _skladPredvoleny, value)
        End Set
    End Property

#End Region

#Region "  Predaj "

    ''' <summary>
    ''' Uses the eAkaCenaTyp enum, so the stored integer selects the price: 0 is the sales price and
    ''' the higher values are purchase-price variants. A new record holds 0.
    ''' </summary>
    Private _vydavatZaCenu As eAkaCenaTyp
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VydavatZaCenu", "Vydávať za cenu")>
    Public Property VydavatZaCenu As eAkaCenaTyp
        Get
            Return _vydavatZaCenu
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue("VydavatZaCenu", _vydavatZaCenu, value)
        End Set
    End Property

    ''' <summary>
    ''' DXLocalizedDescription adds a tooltip-style description from the same resource file, with
    ''' the last argument as the fallback text. Its key uses a different naming scheme from the
    ''' DXDisplayName key.
    ''' </summary>
    Private _varovanieNenajdenyEAN As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacVarovanieNenajdenyEAN", "EcoSunDataRes", "Zobrazí okno s upozornením o nenájdenom EAN kóde")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VarovanieNenajdenyEAN", "Varovanie o nenájdenom EAN")>
    Public Property VarovanieNenajdenyEAN As Boolean
        Get
            Return _varovanieNenajdenyEAN
        End Get
        Set(value As Boolean)
            SetPropertyValue("VarovanieNenajdenyEAN", _varovanieNenajdenyEAN, value)
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the mask text exactly as given. It does not check the mask letters or the
    ''' rule, stated in the description, that several semicolon-separated masks must each have a
    ''' different prefix.
    ''' </summary>
    Private _maskaHmotnostEAN As String
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacMaskaHmotnostEAN", "EcoSunDataRes", "Maska: povinný prefix, c - číslo tovaru, m - hmotnosť, n - hmotnosť desatiny, x - ľubovoľné (napr.: 20cccxmmmnnnx). Viac masiek je možné oddeliť bodkočiarkou ; ale pri viacerých musí mať každá maska iný prefix!")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "MaskaHmotnostEAN", "Maska hmotnosti v EAN")>
    Public Property MaskaHmotnostEAN As String
        Get
            Return _maskaHmotnostEAN
        End Get
        Set(value As String)
            SetPropertyValue("MaskaHmotnostEAN", _maskaHmotnostEAN, value)
        End Set
    End Property

    ''' <summary>
    ''' A single discount mask in the same text form as MaskaHmotnostEAN. The value is persisted
    ''' without any parsing here.
    ''' </summary>
    Private _maskaZlavaEAN As String
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacMaskaZlavaEAN", "EcoSunDataRes", "Maska: povinný prefix, m - percento zľavy, n - percento zľavy desatiny, x - ľubovoľné (napr.: 2800xxxxmmnxx)")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "MaskaZlavaEAN", "Maska zľavy v EAN")>
    Public Property MaskaZlavaEAN As String
        Get
            Return _maskaZlavaEAN
        End Get
        Set(value As String)
            SetPropertyValue("MaskaZlavaEAN", _maskaZlavaEAN, value)
        End Set
    End Property

    ''' <summary>
    ''' The switch is only persisted here. Whether the name is asked for is decided by the code that
    ''' reads this flag.
    ''' </summary>
    Private _vyziadanyNazov As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacVyziadanyNazov", "EcoSunDataRes", "Po vyhľadaní položky sa vždy vyžiada zadanie jej názvu")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VyziadanyNazov", "Vyžiadať názov")>
    Public Property VyziadanyNazov As Boolean
        Get
            Return _vyziadanyNazov
        End Get
        Set(value As Boolean)
            SetPropertyValue("VyziadanyNazov", _vyziadanyNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False, which keeps the standard item search.
    ''' </summary>
    Private _alternativneZadanie As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacAlternativneZadanie", "EcoSunDataRes", "Na vyhľadávanie položiek sa použije ďalší prvok")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "AlternativneZadanie", "Alternatívne vyhľadanie položky")>
    Public Property AlternativneZadanie As Boolean
        Get
            Return _alternativneZadanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("AlternativneZadanie", _alternativneZadanie, value)
        End Set
    End Property

    ''' <summary>
    ''' When False, the description says a prompt asks whether to send the closing. A new record
    ''' therefore asks, because the field starts as False.
    ''' </summary>
    Private _poVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacPoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu", "EcoSunDataRes", "Po vytvorení uzávierky sa automaticky odoslať na centrálu (ak vypnuté, po dokončení uzávierky sa zobrazí vyskokovacie okno s otázkou či odoslať)")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu", "Po vytvorení uzávierky ju automaticky odoslať na centrálu")>
    Public Property PoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu As Boolean
        Get
            Return _poVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu
        End Get
        Set(value As Boolean)
            SetPropertyValue("PoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu", _poVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu, value)
        End Set
    End Property

    ''' <summary>
    ''' It has no DXLocalizedDescription, unlike its neighbours, so only the display caption is
    ''' attached.
    ''' </summary>
    Private _poVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PoVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale", "Po vytvorení uzávierky nerobiť prepočty kariet na centrále")>
    Public Property PoVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale As Boolean
        Get
            Return _poVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale
        End Get
        Set(value As Boolean)
            SetPropertyValue("PoVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale", _poVytvoreniUzavierkyNerobitPrepoctyKarietNaCentrale, value)
        End Set
    End Property

    ''' <summary>
    ''' An Integer, not an enum. The description lists 0 as standard, 1 as fast (offline only) and 2
    ''' as none, but this property accepts any integer, and a new record holds 0, the standard
    ''' recalculation.
    ''' </summary>
    Private _poVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke As Integer
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacPoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke", "EcoSunDataRes", "0) štandardný prepočet; 1) špeciálny rýchly prepočet (možné len na offline prevádzke); 2) žiadny prepočet (neodporúčané)")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke", "Spôsob prepočtu kariet prevádzky po vytvorení uzávierky")>
    Public Property PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke As Integer
        Get
            Return _poVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke
        End Get
        Set(value As Integer)
            SetPropertyValue("PoVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke", _poVytvoreniUzavierkySposobPrepoctuKarietNaPrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False, so items with all discounts disabled are not marked on the receipt unless
    ''' this is turned on.
    ''' </summary>
    Private _tlacitZnackuBezZlavy As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacTlacitZnackuBezZlavy", "EcoSunDataRes", "Položka ktorá má zakázané všetky zľavy bude na bločku označená")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TlacitZnackuBezZlavy", "Tlačiť označenie položky so zakázanou zľavou")>
    Public Property TlacitZnackuBezZlavy As Boolean
        Get
            Return _tlacitZnackuBezZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue("TlacitZnackuBezZlavy", _tlacitZnackuBezZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field starts with an uppercase letter. The persisted member name is still the
    ''' property name given to SetPropertyValue.
    ''' </summary>
    Private _ZadavatCenuBezDPH As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacZadavatCenuBezDPH", "EcoSunDataRes", "Pri predaji sa bude zadávať cena bez DPH")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "ZadavatCenuBezDPH", "Zadávať cenu bez DPH")>
    Public Property ZadavatCenuBezDPH As Boolean
        Get
            Return _ZadavatCenuBezDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZadavatCenuBezDPH", _ZadavatCenuBezDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is phrased negatively, "do not create": True suppresses the receivable for card
    ''' payments. The following VSalde flags are phrased positively, so True means create.
    ''' </summary>
    Private _vSaldeNevytvaratPohladavkuNaPlatobnyTerminal As Boolean
    <DXLocalizedDescription(GetType(tNastaveniaShopPocitac), "NastaveniaOpistNastaveniaShopPocitacVSaldeNevytvaratPohladavkuNaPlatobnyTerminal", "EcoSunDataRes", "Štandardne sa vytváralo napr. pri uzávierke, ak obsahuje bločky obsahujúce platbu kartou")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VSaldeNevytvaratPohladavkuNaPlatobnyTerminal", "V salde nevytvárať pohľadávku na platobný terminál.")>
    Public Property VSaldeNevytvaratPohladavkuNaPlatobnyTerminal As Boolean
        Get
            Return _vSaldeNevytvaratPohladavkuNaPlatobnyTerminal
        End Get
        Set(value As Boolean)
            SetPropertyValue("VSaldeNevytvaratPohladavkuNaPlatobnyTerminal", _vSaldeNevytvaratPohladavkuNaPlatobnyTerminal, value)
        End Set
    End Property

    ''' <summary>
    ''' Each payment kind (cash, voucher, coupon, meal ticket) has its own Boolean, all False on a
    ''' new record, so no receivable is created for them by default.
    ''' </summary>
    Private _vSaldeVytvaratPohladavkuNaHotovost As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VSaldeVytvaratPohladavkuNaHotovost", "V salde vytvárať pohľadávku na hotovosť.")>
    Public Property VSaldeVytvaratPohladavkuNaHotovost As Boolean
        Get
            Return _vSaldeVytvaratPohladavkuNaHotovost
        End Get
        Set(value As Boolean)
            SetPropertyValue("VSaldeVytvaratPohladavkuNaHotovost", _vSaldeVytvaratPohladavkuNaHotovost, value)
        End Set
    End Property

    Private _vSaldeVytvaratPohladavkuNaPoukazku As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VSaldeVytvaratPohladavkuNaPoukazku", "V salde vytvárať pohľadávku na poukážku.")>
    Public Property VSaldeVytvaratPohladavkuNaPoukazku As Boolean
        Get
            Return _vSaldeVytvaratPohladavkuNaPoukazku
        End Get
        Set(value As Boolean)
            SetPropertyValue("VSaldeVytvaratPohladavkuNaPoukazku", _vSaldeVytvaratPohladavkuNaPoukazku, value)
        End Set
    End Property

    Private _vSaldeVytvaratPohladavkuNaKupon As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VSaldeVytvaratPohladavkuNaKupon", "V salde vytvárať pohľadávku na kupón.")>
    Public Property VSaldeVytvaratPohladavkuNaKupon As Boolean
        Get
            Return _vSaldeVytvaratPohladavkuNaKupon
        End Get
        Set(value As Boolean)
            SetPropertyValue("VSaldeVytvaratPohladavkuNaKupon", _vSaldeVytvaratPohladavkuNaKupon, value)
        End Set
    End Property

    Private _vSaldeVytvaratPohladavkuNaGastroListok As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VSaldeVytvaratPohladavkuNaGastroListok", "V salde vytvárať pohľadávku na gastro lístok.")>
    Public Property VSaldeVytvaratPohladavkuNaGastroListok As Boolean
        Get
            Return _vSaldeVytvaratPohladavkuNaGastroListok
        End Get
        Set(value As Boolean)
            SetPropertyValue("VSaldeVytvaratPohladavkuNaGastroListok", _vSaldeVytvaratPohladavkuNaGastroListok, value)
        End Set
    End Property

    ''' <summary>
    ''' The cash register for payments, as a text code. It is separate from UzavierkaDennaPokladna,
    ''' so the two may differ.
    ''' </summary>
    Private _uhradaPokladna As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UhradaPokladna", "Pokladňa pre úhrady")>
    Public Property UhradaPokladna As String
        Get
            Return _uhradaPokladna
        End Get
        Set(value As String)
            SetPropertyValue("UhradaPokladna", _uhradaPokladna, value)
        End Set
    End Property

#End Region


#Region "  Otvorené stoly "

    ''' <summary>
    ''' Starts as False. OtvoreneStolyIdentifikator and PoUlozeni202 are stored independently of
    ''' this switch.
    ''' </summary>
    Private _otvoreneStoly As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "OtvoreneStoly", "Otvorené stoly - viditeľnosť bločkov")>
    Public Property OtvoreneStoly As Boolean
        Get
            Return _otvoreneStoly
        End Get
        Set(value As Boolean)
            SetPropertyValue("OtvoreneStoly", _otvoreneStoly, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored even when OtvoreneStoly is off; nothing here links the two flags.
    ''' </summary>
    Private _otvoreneStolyIdentifikator As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "OtvoreneStolyIdentifikator", "Otvorené stoly - vyžadovať identifikátor")>
    Public Property OtvoreneStolyIdentifikator As Boolean
        Get
            Return _otvoreneStolyIdentifikator
        End Get
        Set(value As Boolean)
            SetPropertyValue("OtvoreneStolyIdentifikator", _otvoreneStolyIdentifikator, value)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to Automaticky (0) on a new record, because the field is never assigned at
    ''' construction.
    ''' </summary>
    Private _poUlozeni202 As ePoUlozeni202
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PoUlozeni202", "Po uložení dokladu 202 vytvoriť bloček")>
    Public Property PoUlozeni202 As ePoUlozeni202
        Get
            Return _poUlozeni202
        End Get
        Set(value As ePoUlozeni202)
            SetPropertyValue("PoUlozeni202", _poUlozeni202, value)
        End Set
    End Property

#End Region

#Region "  Vyžiadať predavača "

    ''' <summary>
    ''' ZadatPredavaca reads this value. A new record holds Vypnute (0), so ZadatPredavaca returns
    ''' False until the setting is changed.
    ''' </summary>
    Private _VyziadatPredavaca As eVyziadatPredavaca
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "VyziadatPredavaca", "Vyžiadať predavača")>
    Public Property VyziadatPredavaca As eVyziadatPredavaca
        Get
            Return _VyziadatPredavaca
        End Get
        Set(value As eVyziadatPredavaca)
            SetPropertyValue("VyziadatPredavaca", _VyziadatPredavaca, value)
        End Set
    End Property

#End Region

#Region "Zobrazenie čakacieho Displaya pre displaj FENREVEL"

    ''' <summary>
    ''' A Boolean display switch, False by default.
    ''' </summary>
    Private _FenrevelDisplay As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "FenrevelDisplay", "Display použiť aj v OASIS-e")>
    Public Property FenrevelDisplay As Boolean
        Get
            Return _FenrevelDisplay
        End Get
        Set(value As Boolean)
            SetPropertyValue("FenrevelDisplay", _FenrevelDisplay, value)
        End Set
    End Property

#End Region

#Region "Fiskal-tlačiareň: eFox"

    ''' <summary>
    ''' The fiscal-printer properties that follow are stored for every computer whatever FiscalTyp
    ''' is selected, so settings for an unused driver stay in the record.
    ''' </summary>
    Private _eFoxTyp As FiscalEcoSun.eTypEFox
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxTyp", "EFox typ")>
    Public Property EFoxTyp As FiscalEcoSun.eTypEFox
        Get
            Return _eFoxTyp
        End Get
        Set(value As FiscalEcoSun.eTypEFox)
            SetPropertyValue("EFoxTyp", _eFoxTyp, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) allows a 100-character path. Longer values do not fit the column when saved.
    ''' </summary>
    Private _eFoxCesta As String
    <Size(100)>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxCesta", "EFox cesta")>
    Public Property EFoxCesta As String
        Get
            Return _eFoxCesta
        End Get
        Set(value As String)
            SetPropertyValue("EFoxCesta", _eFoxCesta, value)
        End Set
    End Property

    Private _eFoxPrinterType As FiscalEcoSun.eTypEFoxTlaciaren
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxPrinterType", "EFox printer type")>
    Public Property EFoxPrinterType As FiscalEcoSun.eTypEFoxTlaciaren
        Get
            Return _eFoxPrinterType
        End Get
        Set(value As FiscalEcoSun.eTypEFoxTlaciaren)
            SetPropertyValue("EFoxPrinterType", _eFoxPrinterType, value)
        End Set
    End Property

    Private _eFoxZdielanie As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxZdielanie", "EFox zdieľanie")>
    Public Property EFoxZdielanie As Boolean
        Get
            Return _eFoxZdielanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("EFoxZdielanie", _eFoxZdielanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Separate integer port numbers are kept for the TCP, USB and serial connections. 0 is the
    ''' starting value of each, and none is range-checked here.
    ''' </summary>
    Private _eFoxTcpPortCOM As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxTcpPortCOM", "EFoxTcpPortCOM")>
    Public Property EFoxTcpPortCOM As Integer
        Get
            Return _eFoxTcpPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxTcpPortCOM", _eFoxTcpPortCOM, value)
        End Set
    End Property

    ''' <summary>
    ''' A server name or address as text of up to 50 characters.
    ''' </summary>
    Private _eFoxTcpServer As String
    <Size(50)>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxTcpServer", "EFoxTcpServer")>
    Public Property EFoxTcpServer As String
        Get
            Return _eFoxTcpServer
        End Get
        Set(value As String)
            SetPropertyValue("EFoxTcpServer", _eFoxTcpServer, value)
        End Set
    End Property

    Private _eFoxTcpPort As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxTcpPort", "EFoxTcpPort")>
    Public Property EFoxTcpPort As Integer
        Get
            Return _eFoxTcpPort
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxTcpPort", _eFoxTcpPort, value)
        End Set
    End Property

    Private _eFoxUsbPortCOM As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxUsbPortCOM", "EFoxUsbPortCOM")>
    Public Property EFoxUsbPortCOM As Integer
        Get
            Return _eFoxUsbPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxUsbPortCOM", _eFoxUsbPortCOM, value)
        End Set
    End Property

    Private _eFoxComPortCOM As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxComPortCOM", "EFoxComPortCOM")>
    Public Property EFoxComPortCOM As Integer
        Get
            Return _eFoxComPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxComPortCOM", _eFoxComPortCOM, value)
        End Set
    End Property

    ''' <summary>
    ''' The serial line speed as a plain integer. No check against standard baud rates is made here.
    ''' </summary>
    Private _eFoxComPortRychlost As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxComPortRychlost", "EFoxComPortRychlost")>
    Public Property EFoxComPortRychlost As Integer
        Get
            Return _eFoxComPortRychlost
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxComPortRychlost", _eFoxComPortRychlost, value)
        End Set
    End Property

    ''' <summary>
    ''' LAN server text limited to 50 characters, paired with EFoxLanPort below.
    ''' </summary>
    Private _eFoxLanServer As String
    <Size(50)>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxLanServer", "EFoxLanServer")>
    Public Property EFoxLanServer As String
        Get
            Return _eFoxLanServer
        End Get
        Set(value As String)
            SetPropertyValue("EFoxLanServer", _eFoxLanServer, value)
        End Set
    End Property

    Private _eFoxLanPort As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EFoxLanPort", "EFoxLanPort")>
    Public Property EFoxLanPort As Integer
        Get
            Return _eFoxLanPort
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxLanPort", _eFoxLanPort, value)
        End Set
    End Property

#End Region

#Region "Fiskal-tlačiareň: Pegas"

    ''' <summary>
    ''' The same shape as the other drivers: a 100-character path, a COM port number, a speed and a
    ''' sharing flag.
    ''' </summary>
    Private _pegasCesta As String
    <Size(100)>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PegasCesta", "PegasCesta")>
    Public Property PegasCesta As String
        Get
            Return _pegasCesta
        End Get
        Set(value As String)
            SetPropertyValue("PegasCesta", _pegasCesta, value)
        End Set
    End Property

    Private _pegasPortCOM As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PegasPortCOM", "PegasPortCOM")>
    Public Property PegasPortCOM As Integer
        Get
            Return _pegasPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("PegasPortCOM", _pegasPortCOM, value)
        End Set
    End Property

    ''' <summary>
    ''' The speed is an Integer that starts at 0 and is stored as given.
    ''' </summary>
    Private _pegasRychlost As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PegasRychlost", "PegasRychlost")>
    Public Property PegasRychlost As Integer
        Get
            Return _pegasRychlost
        End Get
        Set(value As Integer)
            SetPropertyValue("PegasRychlost", _pegasRychlost, value)
        End Set
    End Property

    Private _pegasZdielanie As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "PegasZdielanie", "PegasZdielanie")>
    Public Property PegasZdielanie As Boolean
        Get
            Return _pegasZdielanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("PegasZdielanie", _pegasZdielanie, value)
        End Set
    End Property

#End Region

#Region "Fiskal-tlačiareň: taxIS"

    ''' <summary>
    ''' This property has no DXDisplayName, so no resource-based caption is attached.
    ''' TaxISStandardLogFullPath and TaxISKverkomLogFullPath branch on its value.
    ''' </summary>
    Private _taxISTyp As FiscalEcoSun.eTypTaxIS
    Public Property TaxISTyp As FiscalEcoSun.eTypTaxIS
        Get
            Return _taxISTyp
        End Get
        Set(value As FiscalEcoSun.eTypTaxIS)
            SetPropertyValue("TaxISTyp", _taxISTyp, value)
        End Set
    End Property

    Private _taxISDetailneLogovanie As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISDetailneLogovanie", "TaxIS detailné logovanie")>
    Public Property TaxISDetailneLogovanie As Boolean
        Get
            Return _taxISDetailneLogovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISDetailneLogovanie", _taxISDetailneLogovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' The USB connection folder. Both log path properties combine it with a file name when
    ''' TaxISTyp is USB, so it must be set for those paths to resolve.
    ''' </summary>
    Private _taxISCesta As String
    <Size(100)>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISCesta", "TaxIS cesta")>
    Public Property TaxISCesta As String
        Get
            Return _taxISCesta
        End Get
        Set(value As String)
            SetPropertyValue("TaxISCesta", _taxISCesta, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain string with the default column length; its format is not checked here.
    ''' </summary>
    Private _taxISDKP As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISDKP", "TaxIS DKP")>
    Public Property TaxISDKP As String
        Get
            Return _taxISDKP
        End Get
        Set(value As String)
            SetPropertyValue("TaxISDKP", _taxISDKP, value)
        End Set
    End Property

    ''' <summary>
    ''' Persisted through SetPropertyValue like every other string setting here.
    ''' </summary>
    Private _taxISHeslo As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISHeslo", "TaxIS heslo")>
    Public Property TaxISHeslo As String
        Get
            Return _taxISHeslo
        End Get
        Set(value As String)
            SetPropertyValue("TaxISHeslo", _taxISHeslo, value)
        End Set
    End Property

    Private _taxISPortCOM As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISPortCOM", "TaxIS COM port")>
    Public Property TaxISPortCOM As Integer
        Get
            Return _taxISPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("TaxISPortCOM", _taxISPortCOM, value)
        End Set
    End Property

    Private _taxISLCDPortCOM As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISLCDPortCOM", "TaxIS COM port pre display")>
    Public Property TaxISLCDPortCOM As Integer
        Get
            Return _taxISLCDPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("TaxISLCDPortCOM", _taxISLCDPortCOM, value)
        End Set
    End Property

    ''' <summary>
    ''' An integer timeout. Its unit is not fixed by this class, and it starts at 0.
    ''' </summary>
    Private _taxISTimeOut As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISTimeOut", "TaxIS TimeOut")>
    Public Property TaxISTimeOut As Integer
        Get
            Return _taxISTimeOut
        End Get
        Set(value As Integer)
            SetPropertyValue("TaxISTimeOut", _taxISTimeOut, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False, so the warning stays on unless this is switched.
    ''' </summary>
    Private _taxISVypnutVarovanieInet As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISVypnutVarovanieInet", "TaxIS vypnutie varovania off-line dokladov")>
    Public Property TaxISVypnutVarovanieInet As Boolean
        Get
            Return _taxISVypnutVarovanieInet
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISVypnutVarovanieInet", _taxISVypnutVarovanieInet, value)
        End Set
    End Property

    ''' <summary>
    ''' The server and port for the RAS connection are stored as text and as an integer. TaxISRasDir
    ''' does not use them: it looks only at local folders.
    ''' </summary>
    Private _taxISRestServer As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISRestServer", "TaxIS IP adresa pre RAS")>
    Public Property TaxISRestServer As String
        Get
            Return _taxISRestServer
        End Get
        Set(value As String)
            SetPropertyValue("TaxISRestServer", _taxISRestServer, value)
        End Set
    End Property

    Private _taxISRestPort As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISRestPort", "TaxIS port pre RAS")>
    Public Property TaxISRestPort As Integer
        Get
            Return _taxISRestPort
        End Get
        Set(value As Integer)
            SetPropertyValue("TaxISRestPort", _taxISRestPort, value)
        End Set
    End Property

    ''' <summary>
    ''' Turns on QR-code payments. The IBAN, account name, timeout, verification type and output
    ''' settings below are stored whether this is on or off.
    ''' </summary>
    Private _taxISKverkomZapnut As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomZapnut", "TaxIS zapnúť platby QR kódom (Kverkom)")>
    Public Property TaxISKverkomZapnut As Boolean
        Get
            Return _taxISKverkomZapnut
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISKverkomZapnut", _taxISKverkomZapnut, value)
        End Set
    End Property

    ''' <summary>
    ''' The IBAN is stored as entered, with no format or checksum check here.
    ''' </summary>
    Private _taxISKverkomIBAN As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomIBAN", "TaxIS Kverkom IBAN")>
    Public Property TaxISKverkomIBAN As String
        Get
            Return _taxISKverkomIBAN
        End Get
        Set(value As String)
            SetPropertyValue("TaxISKverkomIBAN", _taxISKverkomIBAN, value)
        End Set
    End Property

    Private _taxISKverkomNazovUctu As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomNazovUctu", "TaxIS Kverkom názov účtu")>
    Public Property TaxISKverkomNazovUctu As String
        Get
            Return _taxISKverkomNazovUctu
        End Get
        Set(value As String)
            SetPropertyValue("TaxISKverkomNazovUctu", _taxISKverkomNazovUctu, value)
        End Set
    End Property

    ''' <summary>
    ''' The timeout in seconds. The name sets the unit, and 0 is the starting value.
    ''' </summary>
    Private _taxISKverkomTimeoutSekundy As Integer
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomTimeoutSekundy", "TaxIS Kverkom timeout v sekundách")>
    Public Property TaxISKverkomTimeoutSekundy As Integer
        Get
            Return _taxISKverkomTimeoutSekundy
        End Get
        Set(value As Integer)
            SetPropertyValue("TaxISKverkomTimeoutSekundy", _taxISKverkomTimeoutSekundy, value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the ETypOvereniaPlatby enum from TaxisDrvAPI, so the stored integer must match that
    ''' library's values.
    ''' </summary>
    Private _taxISKverkomTypOverenia As TaxisDrvAPI.ETypOvereniaPlatby
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomTypOverenia", "TaxIS Kverkom typ overenia")>
    Public Property TaxISKverkomTypOverenia As TaxisDrvAPI.ETypOvereniaPlatby
        Get
            Return _taxISKverkomTypOverenia
        End Get
        Set(value As TaxisDrvAPI.ETypOvereniaPlatby)
            SetPropertyValue("TaxISKverkomTypOverenia", _taxISKverkomTypOverenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Resolves the RAS installation folder from the local disk each time it is read. The folder
    ''' under Program Files (x86) wins when present; otherwise the Program Files folder is returned,
    ''' even when it does not exist, so callers may get a path to a missing folder.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomLogFullPath", "TaxIS Kverkom Log")>
    Public ReadOnly Property TaxISRasDir As String
        Get
            ' These paths are fixed in the code, so an installation elsewhere is never found.
            Dim RasDir1 As String = "C:\Program Files (x86)\ObneDor\TaxIS RAS"
            Dim RasDir2 As String = "C:\Program Files\ObneDor\TaxIS RAS"
            Dim RasDir As String = "C:\Program Files\ObneDor\TaxIS RAS"

            ' The checks run in order and the first existing folder is returned. On a machine with
            ' both folders the x86 one is used.
            If IO.Directory.Exists(RasDir1) Then Return RasDir1
            If IO.Directory.Exists(RasDir2) Then Return RasDir2
            If IO.Directory.Exists(RasDir) Then Return RasDir

            ' The fallback when no folder exists, which keeps the result a usable path for
            ' Path.Combine in the log properties.
            Return RasDir2

        End Get
    End Property

    ''' <summary>
    ''' Gives the driver's trace log path for the current connection type. RAS uses TaxISRasDir and
    ''' USB uses TaxISCesta. For example, with USB and TaxISCesta "X:\fiscal" the result is
    ''' "X:\fiscal\trace.log".
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISStandardLogFullPath", "TaxIS štandardný Log")>
    Public ReadOnly Property TaxISStandardLogFullPath As String
        Get
            ' Path.Combine throws ArgumentNullException when the folder is Nothing, so the USB
            ' branch needs TaxISCesta to be set. With an empty TaxISCesta it returns just
            ' "trace.log", a relative path.
            Select Case TaxISTyp
                Case FiscalEcoSun.eTypTaxIS.RAS
                    Return IO.Path.Combine(Me.TaxISRasDir, "trace.log")
                Case FiscalEcoSun.eTypTaxIS.USB
                    Return IO.Path.Combine(TaxISCesta, "trace.log")
            End Select
            ' For any other TaxISTyp the property returns this message instead of a path. A caller
            ' that opens the result as a file must first check the connection type.
            Return "Nerozpoznaný typ TaxIS pripojenia"
        End Get
    End Property

    ''' <summary>
    ''' Built like TaxISStandardLogFullPath, with the same branches and fallback message, but for
    ''' the TaxisKverkom.log file.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomLogFullPath", "TaxIS Kverkom Log")>
    Public ReadOnly Property TaxISKverkomLogFullPath As String
        Get

            Select Case TaxISTyp
                Case FiscalEcoSun.eTypTaxIS.RAS
                    Return IO.Path.Combine(Me.TaxISRasDir, "TaxisKverkom.log")
                Case FiscalEcoSun.eTypTaxIS.USB
                    Return IO.Path.Combine(TaxISCesta, "TaxisKverkom.log")
            End Select
            ' The same message as the standard log, returned when TaxISTyp is neither RAS nor USB.
            Return "Nerozpoznaný typ TaxIS pripojenia"
        End Get
    End Property

    ''' <summary>
    ''' Marked Obsolete, pointing to TaxISKverkomVystup, so code that uses it compiles with a
    ''' warning. The column is still persisted, so existing records keep their value.
    ''' </summary>
    Private _taxISKverkomQrKodPlatbyVytlacit As Boolean
    <Obsolete("Nahradené s TaxISKverkomVystup As TaxisDrvAPI.TlacVystup")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomQrKodPlatbyVytlacit", "TaxIS Kverkom QR kód platby vytlačiť")>
    Public Property TaxISKverkomQrKodPlatbyVytlacit As Boolean
        Get
            Return _taxISKverkomQrKodPlatbyVytlacit
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISKverkomQrKodPlatbyVytlacit", _taxISKverkomQrKodPlatbyVytlacit, value)
        End Set
    End Property

    ''' <summary>
    ''' Also Obsolete in favour of TaxISKverkomVystup. It is still mapped and saved, so reading it
    ''' still returns whatever was stored.
    ''' </summary>
    Private _taxISKverkomQrKodPlatbyZobrazitNaObrazovke As Boolean
    <Obsolete("Nahradené s TaxISKverkomVystup As TaxisDrvAPI.TlacVystup")>
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomQrKodPlatbyZobrazitNaObrazovke", "TaxIS Kverkom QR kód platby zobraziť na obrazovke")>
    Public Property TaxISKverkomQrKodPlatbyZobrazitNaObrazovke As Boolean
        Get
            Return _taxISKverkomQrKodPlatbyZobrazitNaObrazovke
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISKverkomQrKodPlatbyZobrazitNaObrazovke", _taxISKverkomQrKodPlatbyZobrazitNaObrazovke, value)
        End Set
    End Property

    ''' <summary>
    ''' The output setting named by both Obsolete attributes. It uses the TlacVystup type from
    ''' TaxisDrvAPI.
    ''' </summary>
    Private _taxISKverkomVystup As TaxisDrvAPI.TlacVystup
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomVystup", "TaxIS Kverkom výstup")>
    Public Property TaxISKverkomVystup As TaxisDrvAPI.TlacVystup
        Get
            Return _taxISKverkomVystup
        End Get
        Set(value As TaxisDrvAPI.TlacVystup)
            SetPropertyValue("TaxISKverkomVystup", _taxISKverkomVystup, value)
        End Set
    End Property

    ''' <summary>
    ''' The payment version, as the EPayme enum from TaxisDrvAPI, stored as its integer value.
    ''' </summary>
    Private _taxISKverkomVerziaPlatby As TaxisDrvAPI.EPayme
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomVerziaPlatby", "TaxIS Kverkom verzia platby")>
    Public Property TaxISKverkomVerziaPlatby As TaxisDrvAPI.EPayme
        Get
            Return _taxISKverkomVerziaPlatby
        End Get
        Set(value As TaxisDrvAPI.EPayme)
            SetPropertyValue("TaxISKverkomVerziaPlatby", _taxISKverkomVerziaPlatby, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text of the default length. No value is checked here.
    ''' </summary>
    Private _taxISKverkomTypRespKontextPlatby As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomTypRespKontextPlatby", "TaxIS Kverkom typ (kontext) platby")>
    Public Property TaxISKverkomTypRespKontextPlatby As String
        Get
            Return _taxISKverkomTypRespKontextPlatby
        End Get
        Set(value As String)
            SetPropertyValue("TaxISKverkomTypRespKontextPlatby", _taxISKverkomTypRespKontextPlatby, value)
        End Set
    End Property

    Private _taxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku", "Na verziu platby sa pýtať pri uzatváraní bločku (Kverkom)")>
    Public Property TaxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku As Boolean
        Get
            Return _taxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku", _taxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku, value)
        End Set
    End Property

    ''' <summary>
    ''' The lists of banks supported for each payment version are kept as two plain strings. Their
    ''' internal format is not checked in this class.
    ''' </summary>
    Private _taxISKverkomBankyPrePayme1p3 As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomBankyPrePayme1p3", "Banky podporujúce PayMe 1.3 (Kverkom)")>
    Public Property TaxISKverkomBankyPrePayme1p3 As String
        Get
            Return _taxISKverkomBankyPrePayme1p3
        End Get
        Set(value As String)
            SetPropertyValue("TaxISKverkomBankyPrePayme1p3", _taxISKverkomBankyPrePayme1p3, value)
        End Set
    End Property

    Private _taxISKverkomBankyPrePayme2p0 As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomBankyPrePayme2p0", "Banky podporujúce PayMe 2.0 (Kverkom)")>
    Public Property TaxISKverkomBankyPrePayme2p0 As String
        Get
            Return _taxISKverkomBankyPrePayme2p0
        End Get
        Set(value As String)
            SetPropertyValue("TaxISKverkomBankyPrePayme2p0", _taxISKverkomBankyPrePayme2p0, value)
        End Set
    End Property

    ''' <summary>
    ''' An extra verification switch, False on a new record.
    ''' </summary>
    Private _taxISKverkomOveritPrijatiePlatbyAjPriUzatvarani As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "TaxISKverkomOveritPrijatiePlatbyAjPriUzatvarani", "Overiť prijatie platby aj pri uzatváraní bločku (Kverkom)")>
    Public Property TaxISKverkomOveritPrijatiePlatbyAjPriUzatvarani As Boolean
        Get
            Return _taxISKverkomOveritPrijatiePlatbyAjPriUzatvarani
        End Get
        Set(value As Boolean)
            SetPropertyValue("TaxISKverkomOveritPrijatiePlatbyAjPriUzatvarani", _taxISKverkomOveritPrijatiePlatbyAjPriUzatvarani, value)
        End Set
    End Property

#End Region

#Region "Fiskal-tlačiareň: eFoxEKasa"

    ''' <summary>
    ''' This group has no DXDisplayName attributes, so the fields carry no resource captions. Only
    ''' EFoxEKasaCesta has a Size.
    ''' </summary>
    Private _eFoxEKasaTyp As FiscalEcoSun.eTypEFoxEKasa
    Public Property EFoxEKasaTyp As FiscalEcoSun.eTypEFoxEKasa
        Get
            Return _eFoxEKasaTyp
        End Get
        Set(value As FiscalEcoSun.eTypEFoxEKasa)
            SetPropertyValue("EFoxEKasaTyp", _eFoxEKasaTyp, value)
        End Set
    End Property

    Private _eFoxEKasaCesta As String
    ''' <summary>
    ''' Size(100) limits the path to 100 characters. The neighbouring server string uses the default
    ''' length.
    ''' </summary>
    <Size(100)>
    Public Property EFoxEKasaCesta As String
        Get
            Return _eFoxEKasaCesta
        End Get
        Set(value As String)
            SetPropertyValue("EFoxEKasaCesta", _eFoxEKasaCesta, value)
        End Set
    End Property

    Private _eFoxEKasaPortCOM As Integer
    Public Property EFoxEKasaPortCOM As Integer
        Get
            Return _eFoxEKasaPortCOM
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxEKasaPortCOM", _eFoxEKasaPortCOM, value)
        End Set
    End Property

    Private _eFoxEKasaPortRychlost As Integer
    Public Property EFoxEKasaPortRychlost As Integer
        Get
            Return _eFoxEKasaPortRychlost
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxEKasaPortRychlost", _eFoxEKasaPortRychlost, value)
        End Set
    End Property

    Private _eFoxEKasaLanServer As String
    Public Property EFoxEKasaLanServer As String
        Get
            Return _eFoxEKasaLanServer
        End Get
        Set(value As String)
            SetPropertyValue("EFoxEKasaLanServer", _eFoxEKasaLanServer, value)
        End Set
    End Property

    Private _eFoxEKasaLanPort As Integer
    Public Property EFoxEKasaLanPort As Integer
        Get
            Return _eFoxEKasaLanPort
        End Get
        Set(value As Integer)
            SetPropertyValue("EFoxEKasaLanPort", _eFoxEKasaLanPort, value)
        End Set
    End Property

#End Region

#Region "Fiskal-tlačiareň: Fiskal pro "

    ''' <summary>
    ''' Only the path carries a Size. The LAN server string uses the default length, and the ports
    ''' are integers starting at 0.
    ''' </summary>
    Private _FiskalProCesta As String
    <Size(100)>
    Public Property FiskalProCesta As String
        Get
            Return _FiskalProCesta
        End Get
        Set(value As String)
            SetPropertyValue("FiskalProCesta", _FiskalProCesta, value)
        End Set
    End Property

    Private _FiskalProLanServer As String
    Public Property FiskalProLanServer As String
        Get
            Return _FiskalProLanServer
        End Get
        Set(value As String)
            SetPropertyValue("FiskalProLanServer", _FiskalProLanServer, value)
        End Set
    End Property

    Private _FiskalProLanPort As Integer
    Public Property FiskalProLanPort As Integer
        Get
            Return _FiskalProLanPort
        End Get
        Set(value As Integer)
            SetPropertyValue("FiskalProLanPort", _FiskalProLanPort, value)
        End Set
    End Property

    ''' <summary>
    ''' The display port is kept separately from FiskalProLanPort, so each can be set on its own.
    ''' </summary>
    Private _FiskalProLcdPort As Integer
    Public Property FiskalProLcdPort As Integer
        Get
            Return _FiskalProLcdPort
        End Get
        Set(value As Integer)
            SetPropertyValue("FiskalProLcdPort", _FiskalProLcdPort, value)
        End Set
    End Property

    ''' <summary>
    ''' A Boolean, False by default, stored without any dependency on FiscalTyp.
    ''' </summary>
    Private _fiskalProZobrazovatWaitKolieskoPriKomunikacii As Boolean
    Public Property FiskalProZobrazovatWaitKolieskoPriKomunikacii As Boolean
        Get
            Return _fiskalProZobrazovatWaitKolieskoPriKomunikacii
        End Get
        Set(value As Boolean)
            SetPropertyValue("FiskalProZobrazovatWaitKolieskoPriKomunikacii", _fiskalProZobrazovatWaitKolieskoPriKomunikacii, value)
        End Set
    End Property

#End Region


#Region "Fiskal-tlačiareň: Emulátor"

    ''' <summary>
    ''' The emulator path is limited to 100 characters.
    ''' </summary>
    Private _EmulatorCesta As String
    <Size(100)>
    Public Property EmulatorCesta As String
        Get
            Return _EmulatorCesta
        End Get
        Set(value As String)
            SetPropertyValue("EmulatorCesta", _EmulatorCesta, value)
        End Set
    End Property

    ''' <summary>
    ''' The register code and the header texts below are stored as given for the emulator mode.
    ''' </summary>
    Private _emulatorKodPokladne As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EmulatorKodPokladne", "Emulátor kód pokladne")>
    Public Property EmulatorKodPokladne As String
        Get
            Return _emulatorKodPokladne
        End Get
        Set(value As String)
            SetPropertyValue("EmulatorKodPokladne", _emulatorKodPokladne, value)
        End Set
    End Property

    Private _EmulatorTlaciaren As String
    Public Property EmulatorTlaciaren As String
        Get
            Return _EmulatorTlaciaren
        End Get
        Set(value As String)
            SetPropertyValue("EmulatorTlaciaren", _EmulatorTlaciaren, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum column using eEmulatorRezim; a new record holds the member whose value is 0.
    ''' </summary>
    Private _emulatorRezim As FiscalEcoSun.eEmulatorRezim
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EmulatorRezim", "Emulátor režim")>
    Public Property EmulatorRezim As FiscalEcoSun.eEmulatorRezim
        Get
            Return _emulatorRezim
        End Get
        Set(value As FiscalEcoSun.eEmulatorRezim)
            SetPropertyValue("EmulatorRezim", _emulatorRezim, value)
        End Set
    End Property

    ''' <summary>
    ''' The name and two address lines are separate strings, so each can be left empty on its own.
    ''' </summary>
    Private _emulatorPrevadzkaNazov As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EmulatorPrevadzkaNazov", "Emulátor prevádzka názov")>
    Public Property EmulatorPrevadzkaNazov As String
        Get
            Return _emulatorPrevadzkaNazov
        End Get
        Set(value As String)
            SetPropertyValue("EmulatorPrevadzkaNazov", _emulatorPrevadzkaNazov, value)
        End Set
    End Property

    Private _emulatorPrevadzkaAdresaRiadok1 As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EmulatorPrevadzkaAdresaRiadok1", "Emulátor prevádzka adresa riadok 1")>
    Public Property EmulatorPrevadzkaAdresaRiadok1 As String
        Get
            Return _emulatorPrevadzkaAdresaRiadok1
        End Get
        Set(value As String)
            SetPropertyValue("EmulatorPrevadzkaAdresaRiadok1", _emulatorPrevadzkaAdresaRiadok1, value)
        End Set
    End Property

    Private _emulatorPrevadzkaAdresaRiadok2 As String
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "EmulatorPrevadzkaAdresaRiadok2", "Emulátor prevádzka adresa riadok 2")>
    Public Property EmulatorPrevadzkaAdresaRiadok2 As String
        Get
            Return _emulatorPrevadzkaAdresaRiadok2
        End Get
        Set(value As String)
            SetPropertyValue("EmulatorPrevadzkaAdresaRiadok2", _emulatorPrevadzkaAdresaRiadok2, value)
        End Set
    End Property

#End Region

#Region "Platobný terminál: Axa"

    ''' <summary>
    ''' The payment-terminal groups follow. They are stored whatever TerminalTyp is selected, and
    ''' none of them has DXDisplayName captions.
    ''' </summary>
    Private _terminalAxaLanServer As String
    Public Property TerminalAxaLanServer As String
        Get
            Return _terminalAxaLanServer
        End Get
        Set(value As String)
            SetPropertyValue("TerminalAxaLanServer", _terminalAxaLanServer, value)
        End Set
    End Property

    Private _terminalAxaLanPort As Integer
    Public Property TerminalAxaLanPort As Integer
        Get
            Return _terminalAxaLanPort
        End Get
        Set(value As Integer)
            SetPropertyValue("TerminalAxaLanPort", _terminalAxaLanPort, value)
        End Set
    End Property

    ''' <summary>
    ''' Application and POS identifiers are kept as text, unchecked here.
    ''' </summary>
    Private _terminalAxaAplikaciaID As String
    Public Property TerminalAxaAplikaciaID As String
        Get
            Return _terminalAxaAplikaciaID
        End Get
        Set(value As String)
            SetPropertyValue("TerminalAxaAplikaciaID", _terminalAxaAplikaciaID, value)
        End Set
    End Property

    Private _terminalAxaPosID As String
    Public Property TerminalAxaPosID As String
        Get
            Return _terminalAxaPosID
        End Get
        Set(value As String)
            SetPropertyValue("TerminalAxaPosID", _terminalAxaPosID, value)
        End Set
    End Property

    Private _terminalAxaTlacObchodnik As Boolean
    Public Property TerminalAxaTlacObchodnik As Boolean
        Get
            Return _terminalAxaTlacObchodnik
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalAxaTlacObchodnik", _terminalAxaTlacObchodnik, value)
        End Set
    End Property

    Private _terminalAxaTlacZakaznik As Boolean
    Public Property TerminalAxaTlacZakaznik As Boolean
        Get
            Return _terminalAxaTlacZakaznik
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalAxaTlacZakaznik", _terminalAxaTlacZakaznik, value)
        End Set
    End Property

    ''' <summary>
    ''' Starts as False, so no automatic terminal closing is requested by default.
    ''' </summary>
    Private _terminalAxaAutoUzavierka As Boolean
    Public Property TerminalAxaAutoUzavierka As Boolean
        Get
            Return _terminalAxaAutoUzavierka
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalAxaAutoUzavierka", _terminalAxaAutoUzavierka, value)
        End Set
    End Property

    ''' <summary>
    ''' A debug switch, False by default.
    ''' </summary>
    Private _terminalAxaDebug As Boolean
    Public Property TerminalAxaDebug As Boolean
        Get
            Return _terminalAxaDebug
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalAxaDebug", _terminalAxaDebug, value)
        End Set
    End Property

#End Region

#Region "Platobný terminál: Sonet"

    ''' <summary>
    ''' Chooses between the serial port and the LAN server below. Both values are stored whichever
    ''' way the switch is set.
    ''' </summary>
    Private _terminalSonetEcr2PouzitRs232 As Boolean
    Public Property TerminalSonetEcr2PouzitRs232 As Boolean
        Get
            Return _terminalSonetEcr2PouzitRs232
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalSonetEcr2PouzitRs232", _terminalSonetEcr2PouzitRs232, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other port settings, this one is a text value of up to 20 characters, not an
    ''' integer.
    ''' </summary>
    Private _terminalSonetEcr2Rs232Port As String
    <Size(20)>
    Public Property TerminalSonetEcr2Rs232Port As String
        Get
            Return _terminalSonetEcr2Rs232Port
        End Get
        Set(value As String)
            SetPropertyValue("TerminalSonetEcr2Rs232Port", _terminalSonetEcr2Rs232Port, value)
        End Set
    End Property

    ''' <summary>
    ''' A server string of the default length.
    ''' </summary>
    Private _terminalSonetEcr2LanServer As String
    Public Property TerminalSonetEcr2LanServer As String
        Get
            Return _terminalSonetEcr2LanServer
        End Get
        Set(value As String)
            SetPropertyValue("TerminalSonetEcr2LanServer", _terminalSonetEcr2LanServer, value)
        End Set
    End Property

    ''' <summary>
    ''' This ID becomes part of a file name in TerminalSonetEcr2ConfigSuborPreMojeDkpRespID, so it
    ''' may only contain characters that are valid in file names.
    ''' </summary>
    Private _terminalSonetEcr2MojeDkp As String
    Public Property TerminalSonetEcr2MojeDkp As String
        Get
            Return _terminalSonetEcr2MojeDkp
        End Get
        Set(value As String)
            SetPropertyValue("TerminalSonetEcr2MojeDkp", _terminalSonetEcr2MojeDkp, value)
        End Set
    End Property

    ''' <summary>
    ''' The template configuration file in the application folder; its name is fixed.
    ''' </summary>
    Public ReadOnly Property TerminalSonetEcr2ConfigSuborVzor As String
        Get
            Return IO.Path.Combine(AplikaciaDataEcoSun.Cesty.Adresar, "hcterm_vzor.ini")
        End Get
    End Property

    ''' <summary>
    ''' Builds the configuration file path for this computer's terminal ID. For example, ID "K01"
    ''' gives "hctermK01.ini" in the application folder. It validates as it builds: an empty ID
    ''' either returns String.Empty or throws, depending on TerminalTyp, and an ID with invalid
    ''' file-name characters always throws.
    ''' </summary>
    Public ReadOnly Property TerminalSonetEcr2ConfigSuborPreMojeDkpRespID As String
        Get
            ' This branch is taken when the extension method IsEmpty reports the ID as empty.
            If TerminalSonetEcr2MojeDkp.IsEmpty() Then
                ' Computers not using this terminal type get String.Empty instead of an error, so
                ' the property is harmless to read there.
                If TerminalTyp <> FiscalEcoSun.eTypTerminal.SonetECR2 Then Return String.Empty
                Dim sprava As String = "Nie je možné nájsť Sonet konfiguračný súbor pre tento PC: v nastaveniach -> SHOP -> Sonet musí byť vyplnené DKP/akékoľvek vlastné ID terminálu."
                ' The message is prefixed with the constant
                ' GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace before
                ' it is thrown.
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & sprava)
            End If
            ' IndexOfAny returns -1 when no invalid file-name character occurs. The check is not
            ' limited to the terminal type, so a bad ID throws on any computer.
            If Not (TerminalSonetEcr2MojeDkp.IndexOfAny(IO.Path.GetInvalidFileNameChars()) < 0) Then
                ' Lists each offending character once, joined by ", ". For example, the ID "A/B/C"
                ' yields "/", because Distinct removes the repeat.
                Dim neplatneZnaky As String = String.Join(Of Char)(", ", TerminalSonetEcr2MojeDkp.Where(Function(znak As Char) IO.Path.GetInvalidFileNameChars().Contains(znak)).Distinct())
                Dim sprava As String = String.Format("Nie je možné použiť aktuálne ID - obsahuje znaky ({0}) nepoužiteľné v názvoch súborov - upravte v nastaveniach -> SHOP -> Sonet musí byť vyplnené DKP/akékoľvek vlastné ID terminálu.", neplatneZnaky)
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & sprava)
            End If
            ' Reached only when the ID is non-empty and has only file-name-safe characters, so the
            ' combined name is a plain file in the application folder.
            Return IO.Path.Combine(AplikaciaDataEcoSun.Cesty.Adresar, String.Format("hcterm{0}.ini", TerminalSonetEcr2MojeDkp))
        End Get
    End Property

    ''' <summary>
    ''' The log folder for this terminal, always ending in the directory separator. For example, a
    ''' LogDir of "X:\log" gives "X:\log\Sonet\".
    ''' </summary>
    Public ReadOnly Property TerminalSonetEcr2LogFileSonetSubDir As String
        Get
            Dim adresar As String = IO.Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "Sonet")
            ' Path.Combine does not add a trailing separator. Appending it means a file name can
            ' be joined to the result by plain concatenation and still land inside the folder.
            If Not adresar.EndsWith(IO.Path.DirectorySeparatorChar) Then adresar &= IO.Path.DirectorySeparatorChar
            Return adresar
        End Get
    End Property

    ''' <summary>
    ''' The currency as free text of the default length.
    ''' </summary>
    Private _terminalSonetEcr2Mena As String
    Public Property TerminalSonetEcr2Mena As String
        Get
            Return _terminalSonetEcr2Mena
        End Get
        Set(value As String)
            SetPropertyValue("TerminalSonetEcr2Mena", _terminalSonetEcr2Mena, value)
        End Set
    End Property

    Private _terminalSonetEcr2Logovanie As Boolean
    Public Property TerminalSonetEcr2Logovanie As Boolean
        Get
            Return _terminalSonetEcr2Logovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalSonetEcr2Logovanie", _terminalSonetEcr2Logovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' An automatic closing switch for this terminal, separate from TerminalAxaAutoUzavierka.
    ''' </summary>
    Private _terminalSonetEcr2AutoUzavierka As Boolean
    Public Property TerminalSonetEcr2AutoUzavierka As Boolean
        Get
            Return _terminalSonetEcr2AutoUzavierka
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalSonetEcr2AutoUzavierka", _terminalSonetEcr2AutoUzavierka, value)
        End Set
    End Property

    ''' <summary>
    ''' A Boolean, False by default, stored independently of TerminalSonetEcr2AutoUzavierka.
    ''' </summary>
    Private _terminalSonetEcr2UzavierkuTlacitZEcosunu As Boolean
    Public Property TerminalSonetEcr2UzavierkuTlacitZEcosunu As Boolean
        Get
            Return _terminalSonetEcr2UzavierkuTlacitZEcosunu
        End Get
        Set(value As Boolean)
            SetPropertyValue("TerminalSonetEcr2UzavierkuTlacitZEcosunu", _terminalSonetEcr2UzavierkuTlacitZEcosunu, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Switches deposit tracking on. ZalohyNeskladovaOid is stored even when this is False.
    ''' </summary>
    Private _zalohyZapnute As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "ZalohyZapnute", "Povolená evidencia záloh")>
    Public Property ZalohyZapnute As Boolean
        Get
            Return _zalohyZapnute
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZalohyZapnute", _zalohyZapnute, value)
        End Set
    End Property

    ''' <summary>
    ''' Stores the card's Guid key, not an object reference. When it is unset the value is
    ''' Guid.Empty, and nothing here checks that a card with this key exists.
    ''' </summary>
    Private _zalohyNeskladovaOid As Guid
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "ZalohyNeskladovaOid", "Neskladová karta pre evidenciu záloh")>
    Public Property ZalohyNeskladovaOid As Guid
        Get
            Return _zalohyNeskladovaOid
        End Get
        Set(value As Guid)
            SetPropertyValue("ZalohyNeskladovaOid", _zalohyNeskladovaOid, value)
        End Set
    End Property

    ''' <summary>
    ''' False by default, so the card's no-discount flag is respected unless this is turned on.
    ''' </summary>
    Private _uplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy As Boolean
    <DXDisplayName(GetType(tNastaveniaShopPocitac), "EcoSunDataRes", "UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy", "Zľavy uplatniť aj na položky, ktorých karta má zapnutý príznak ""Neuplatňovať zľavy""")>
    Public Property UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy As Boolean
        Get
            Return _uplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue("UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy", _uplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy, value)
        End Set
    End Property

#Region "Výpočet a kontroly"

    ''' <summary>
    ''' True only for Zapnute (1) and ZapnutePovinne (2). Vypnute (0) and any other stored integer
    ''' give False, so the required and optional modes both count as asking for the seller.
    ''' </summary>
    Public Function ZadatPredavaca() As Boolean
        Return VyziadatPredavaca = eVyziadatPredavaca.Zapnute OrElse VyziadatPredavaca = eVyziadatPredavaca.ZapnutePovinne
    End Function

#End Region

#Region "LogString"
    ''' <summary>
    ''' Returns the computer ID as the record's log text, so log entries can be matched to a
    ''' computer. A record whose ID is not yet set logs as Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return PocitacID
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The explicit integers are what the CislovanieDennaUzavierkaDL column stores, so existing
    ''' rows depend on them staying fixed. Browsable(False) hides the value 2 from property grids,
    ''' but it remains a valid stored value.
    ''' </summary>
    Public Enum eCislovanieDennaUzavierkaDL As Integer
        ''' <summary>
        ''' Value 0 is also the default of a newly constructed record.
        ''' </summary>
        <Description("Podľa dennej uzávierky"), DescriptionEN("By daily closing")>
        PodlaDU = 0
        <Description("Podľa typu dokladu"), DescriptionEN("By document type")>
        PodlaTypuDokladu = 1
        ' s18c: the other version's numbering 002's ShopUzavierkaDenna tests (the delivery note takes the closing's number); hidden, next free value
        <System.ComponentModel.Browsable(False)> ManualneCisloDURovnakeAkoDennaUzavierka = 2
    End Enum

    ''' <summary>
    ''' Choices for what happens after a 202 document is saved. 0 is the starting value, so
    ''' Automaticky applies unless changed.
    ''' </summary>
    Public Enum ePoUlozeni202 As Integer
        <Description("Automaticky"), DescriptionEN("Automatically")>
        Automaticky = 0
        <Description("Na otázku"), DescriptionEN("Ask")>
        NaOtazku = 1
        <Description("Nevytvárať"), DescriptionEN("Do not create")>
        Nevytvarat = 2
    End Enum

    ''' <summary>
    ''' ZadatPredavaca treats 1 and 2 alike as on. Only 2 carries the "required" meaning, which
    ''' ZadatPredavaca does not tell apart from 1.
    ''' </summary>
    Public Enum eVyziadatPredavaca As Integer
        <Description("Vypnuté"), DescriptionEN("Disabled")>
        Vypnute = 0
        <Description("Zapnuté"), DescriptionEN("Enabled")>
        Zapnute = 1
        <Description("Povinne zadať"), DescriptionEN("Required entry")>
        ZapnutePovinne = 2
    End Enum

End Class
