' Stores one persisted record of global accounting settings. It holds references to tUcetAnalytika
' accounts and tDruhUctDokladu document types, decimal percentages and residual bounds, text
' analytics with their Boolean companion flags, integer options, many Boolean switches, and stored
' API token strings with their validity dates. Every property follows one pattern: the getter
' returns a private backing field, and the setter passes through SetPropertyValue, so the session
' that owns the object tracks the change. The only logic is OnSaving. Just before the record is
' written, it fills empty account and document-type references from the database, unless
' application logic is switched off.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

''' <summary>
''' The attributes tag the class with the EcoSunWin application type, Ciselnik.Nie, the name
''' "NastaveniaPuGlobal" given twice, and eZachovat.Nezachovavat. The class body does not read these
''' values.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunWin)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NazovTabulky("NastaveniaPuGlobal", "NastaveniaPuGlobal")>
<ZachovatPriCisteni(eZachovat.Nezachovavat)>
Public Class tNastaveniaPuGlobal
    Inherits XpoEcoSun

    ''' <summary>
    ''' A persistent object must belong to a session, so every instance is created inside a
    ''' UnitOfWorkEcoSun, which is handed to the base class. OnSaving later looks up its default
    ''' accounts through that same unit of work.
    ''' </summary>
    Public Sub New(Session As UnitOfWorkEcoSun)
        MyBase.New(Session)
    End Sub

    ''' <summary>
    ''' The account reference fields start as Nothing. Five of them (UcetHV, UcetPriebeznejZavierky,
    ''' UcetSuvahovyZaciatocny, UcetSuvahovyKonecny, UcetSchvalovanieHV) are filled by OnSaving when
    ''' still empty. The others stay Nothing until a caller assigns them.
    ''' </summary>
    Private _ucetHV As tUcetAnalytika
    Private _koeficientUseknutNaStotiny As Boolean
    Private _koeficientUcetNakladovy As tUcetAnalytika
    Private _koeficientUcetVynosovy As tUcetAnalytika
    Private _koeficientUcetAnalyticky As tUcetAnalytika
    Private _kratenieUcetAnalyticky As tUcetAnalytika
    Private _kratenieUcetZaklad As tUcetAnalytika
    Private _kratenieBZUcetAnalyticky As tUcetAnalytika
    ''' <summary>
    ''' Unlike the two batch document types below, this document type gets no default in OnSaving.
    ''' It remains Nothing until it is set explicitly.
    ''' </summary>
    Private _koeficientDruhDokladu As tDruhUctDokladu
    Private _ucetPriebeznejZavierky As tUcetAnalytika
    Private _ucetSuvahovyZaciatocny As tUcetAnalytika
    Private _ucetSuvahovyKonecny As tUcetAnalytika
    Private _ucetPodsuvahovaEvidencia As tUcetAnalytika
    Private _ucetSchvalovanieHV As tUcetAnalytika

    ''' <summary>
    ''' Of these three document-type fields, OnSaving fills the closing and opening batch types when
    ''' they are empty. The third field is exposed under the property name DruhDokladuOdpisyMajetok.
    ''' </summary>
    Private _druhDokladuUzatvDavka As tDruhUctDokladu
    Private _druhDokladuOtvDavka As tDruhUctDokladu
    Private _DruhDokladuPohybMajetok As tDruhUctDokladu

    ''' <summary>
    ''' The Decimal fields start at 0 on a new object. The setters store any value as given, so
    ''' percentages are neither bounded nor rounded here.
    ''' </summary>
    Private _kratenieDphPercento As Decimal
    Private _kratenieDphPercentoZaklad As Decimal
    ''' <summary>
    ''' The text fields start as Nothing, not as an empty string. Code that reads them must handle
    ''' both Nothing and "".
    ''' </summary>
    Private _kratenieAnalytikaZaklad As String
    Private _kratenieAnalytikaDph As String
    ''' <summary>
    ''' Each Check… flag sits next to a text field with a similar name. The two are stored
    ''' independently, and no code here keeps them consistent.
    ''' </summary>
    Private _checkkratenieAnalytikaDph As Boolean
    Private _checkKratenieAnalytikaZaklad As Boolean
    Private _koeficientAnalytikaDph As String
    Private _checkkoeficientAnalytikaDph As Boolean
    Private _kratenieDphPercentoBezZkladu As Decimal
    Private _kratenieAnalytikaDphBezZakladu As String
    Private _checkkratenieAnalytikaDphBezZakladu As Boolean

    ''' <summary>
    ''' These Boolean switches all start as False on a new object. A loaded record replaces that
    ''' with its stored value.
    ''' </summary>
    Private _GenDavNaUzivatela As Boolean
    Private _genDavNezlucovatPolozkyPok As Boolean
    Private _genDavPriamoDoDennika As Boolean
    Private _Odstranit0zVS As Boolean
    Private _generovatDavkuBezValidacie As Boolean
    Private _dovolitOpravuGenerovanych As Boolean
    Private _VypnutaOptimalizaciaGenDavok As Boolean
    Private _vypnutaOptimalizaciaVykazuDPH As Boolean

    Private _nekontrolovatSuladDennikHK As Boolean

    ''' <summary>
    ''' Only this field has a non-zero initializer. A new settings record therefore starts at 8,
    ''' while a loaded record takes whatever is stored. The setter does not enforce the 3 to 100
    ''' range named in the display text.
    ''' </summary>
    Private _ucetAnalytikaMaxSize As Integer = 8

    Private _zmenaUdajovZauctPoklDoklad As Boolean

    ''' <summary>
    ''' Starts at 0. The description lists 0, 1 and 2 as the meaningful values, but the setter
    ''' accepts any integer.
    ''' </summary>
    Private _poznamkyZaokruhlenie As Integer

    ''' <summary>
    ''' Starts at 0, which is neither of the two choices (1 and 2) named in the property's display
    ''' text.
    ''' </summary>
    Private _nastavitDatumSEPA As Integer

    ''' <summary>
    ''' Starts at 0 until a year is entered. The setter stores any integer without validation.
    ''' </summary>
    Private _rokKontrolyZKR As Integer
    Private _nepamatatDatumBV As Boolean
    Private _sledovatHkPoHs As Boolean
    Private _vyzadovatHS As Boolean
    Private _uctovanieMajetku As Boolean
    ''' <summary>
    ''' Like any enum field, this starts at the zero-valued member of eMajetokZaokruhlovanie until
    ''' it is assigned.
    ''' </summary>
    Private _zaokruhlenieUctovnychOdpisov As eMajetokZaokruhlovanie
    Private _pokladnaPamatatPoslednyDatum As Boolean
    ''' <summary>
    ''' ZostatokOd and ZostatokDo both start at 0. They are stored independently, so nothing here
    ''' stops Od from being larger than Do.
    ''' </summary>
    Private _ZostatokOd As Decimal
    Private _ZostatokDo As Decimal

#Region "APITB parametre"

    ''' <summary>
    ''' These fields hold the token strings and their expiry dates. The Date fields start at
    ''' Date.MinValue until the first token exchange stores real values.
    ''' </summary>
    Private _APITB_AccessToken As String
    Private _APITB_RefreshToken As String
    Private _APITB_DatumPlatnostiAT As Date
    Private _APITB_DatumPlatnostiRT As Date
    Private _APITB_VerziaApiTB As String
    Private _APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie As Boolean

#End Region

    ''' <summary>
    ''' Left empty, this account is set by OnSaving to the account whose Ucet is "710", provided
    ''' such a record exists.
    ''' </summary>
    Public Property UcetHV As tUcetAnalytika
        Get
            Return _ucetHV
        End Get
        Set(value As tUcetAnalytika)
            ' SetPropertyValue compares the new value with the backing field. It assigns the field
            ' and raises a change notification only when they differ, so the session records the
            ' change for saving. Every setter in this class relies on the same call.
            SetPropertyValue(NameOf(UcetHV), _ucetHV, value)
        End Set
    End Property

    Public Property KoeficientUseknutNaStotiny As Boolean
        Get
            Return _koeficientUseknutNaStotiny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KoeficientUseknutNaStotiny), _koeficientUseknutNaStotiny, value)
        End Set
    End Property

    ''' <summary>
    ''' The three Koeficient account references and KoeficientDruhDokladu get no defaults anywhere
    ''' in this class.
    ''' </summary>
    Public Property KoeficientUcetNakladovy As tUcetAnalytika
        Get
            Return _koeficientUcetNakladovy
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(KoeficientUcetNakladovy), _koeficientUcetNakladovy, value)
        End Set
    End Property

    Public Property KoeficientUcetVynosovy As tUcetAnalytika
        Get
            Return _koeficientUcetVynosovy
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(KoeficientUcetVynosovy), _koeficientUcetVynosovy, value)
        End Set
    End Property

    Public Property KoeficientUcetAnalyticky As tUcetAnalytika
        Get
            Return _koeficientUcetAnalyticky
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(KoeficientUcetAnalyticky), _koeficientUcetAnalyticky, value)
        End Set
    End Property

    ''' <summary>
    ''' The Kratenie account references have no defaults either. They remain Nothing unless
    ''' assigned, so readers must check them before use.
    ''' </summary>
    Public Property KratenieUcetAnalyticky As tUcetAnalytika
        Get
            Return _kratenieUcetAnalyticky
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(KratenieUcetAnalyticky), _kratenieUcetAnalyticky, value)
        End Set
    End Property

    Public Property KratenieUcetZaklad As tUcetAnalytika
        Get
            Return _kratenieUcetZaklad
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(KratenieUcetZaklad), _kratenieUcetZaklad, value)
        End Set
    End Property

    Public Property KratenieBZUcetAnalyticky As tUcetAnalytika
        Get
            Return _kratenieBZUcetAnalyticky
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(KratenieBZUcetAnalyticky), _kratenieBZUcetAnalyticky, value)
        End Set
    End Property

    Public Property KoeficientDruhDokladu As tDruhUctDokladu
        Get
            Return _koeficientDruhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(NameOf(KoeficientDruhDokladu), _koeficientDruhDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' An empty value is filled by OnSaving with the account whose Ucet is "431".
    ''' UcetSchvalovanieHV receives the same lookup, so both can end up pointing at one record.
    ''' </summary>
    Public Property UcetPriebeznejZavierky As tUcetAnalytika
        Get
            Return _ucetPriebeznejZavierky
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetPriebeznejZavierky), _ucetPriebeznejZavierky, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving defaults this to the account with Ucet "701", and UcetSuvahovyKonecny to the one
    ''' with Ucet "702".
    ''' </summary>
    Public Property UcetSuvahovyZaciatocny As tUcetAnalytika
        Get
            Return _ucetSuvahovyZaciatocny
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSuvahovyZaciatocny), _ucetSuvahovyZaciatocny, value)
        End Set
    End Property

    Public Property UcetSuvahovyKonecny As tUcetAnalytika
        Get
            Return _ucetSuvahovyKonecny
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSuvahovyKonecny), _ucetSuvahovyKonecny, value)
        End Set
    End Property

    ''' <summary>
    ''' This account is not defaulted in OnSaving.
    ''' </summary>
    Public Property UcetPodsuvahovaEvidencia As tUcetAnalytika
        Get
            Return _ucetPodsuvahovaEvidencia
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetPodsuvahovaEvidencia), _ucetPodsuvahovaEvidencia, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled from the same "431" lookup as UcetPriebeznejZavierky when empty. After a first save
    ''' with both unset, the two properties reference the same object.
    ''' </summary>
    Public Property UcetSchvalovanieHV As tUcetAnalytika
        Get
            Return _ucetSchvalovanieHV
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSchvalovanieHV), _ucetSchvalovanieHV, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving defaults this to the document type whose Druh is "KS". DruhDokladuOtvDavka gets the
    ''' one whose Druh is "PS".
    ''' </summary>
    Public Property DruhDokladuUzatvDavka As tDruhUctDokladu
        Get
            Return _druhDokladuUzatvDavka
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhDokladuUzatvDavka), _druhDokladuUzatvDavka, value)
        End Set
    End Property

    Public Property DruhDokladuOtvDavka As tDruhUctDokladu
        Get
            Return _druhDokladuOtvDavka
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhDokladuOtvDavka), _druhDokladuOtvDavka, value)
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its backing field _DruhDokladuPohybMajetok. Change
    ''' notifications and persistence use the name DruhDokladuOdpisyMajetok, passed through NameOf.
    ''' </summary>
    Public Property DruhDokladuOdpisyMajetok As tDruhUctDokladu
        Get
            Return _DruhDokladuPohybMajetok
        End Get
        Set(value As tDruhUctDokladu)
            ' Because NameOf takes the property name, renaming the property also renames the
            ' persisted member. Renaming the field alone changes nothing outside this class.
            SetPropertyValue(NameOf(DruhDokladuOdpisyMajetok), _DruhDokladuPohybMajetok, value)
        End Set
    End Property

    ''' <summary>
    ''' These three percentage properties are plain Decimals with no scaling. A value entered as 50
    ''' stays 50, and no conversion to 0.5 happens here.
    ''' </summary>
    Public Property KratenieDphPercento As Decimal
        Get
            Return _kratenieDphPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KratenieDphPercento), _kratenieDphPercento, value)
        End Set
    End Property

    Public Property KratenieDphPercentoZaklad As Decimal
        Get
            Return _kratenieDphPercentoZaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KratenieDphPercentoZaklad), _kratenieDphPercentoZaklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) sets the storage width of this text column to 100 characters. The same applies to
    ''' the other text properties marked this way.
    ''' </summary>
    <Size(100)>
    Public Property KratenieAnalytikaZaklad As String
        Get
            Return _kratenieAnalytikaZaklad
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KratenieAnalytikaZaklad), _kratenieAnalytikaZaklad, value)
        End Set
    End Property

    <Size(100)>
    Public Property KratenieAnalytikaDph As String
        Get
            Return _kratenieAnalytikaDph
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KratenieAnalytikaDph), _kratenieAnalytikaDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Companion flag for KratenieAnalytikaDph. Setting or clearing it leaves the text value
    ''' untouched.
    ''' </summary>
    <Size(100)>
    Public Property CheckKratenieAnalytikaDph As Boolean
        Get
            Return _checkkratenieAnalytikaDph
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CheckKratenieAnalytikaDph), _checkkratenieAnalytikaDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Companion flag for KratenieAnalytikaZaklad, stored and changed on its own.
    ''' </summary>
    <Size(100)>
    Public Property CheckKratenieAnalytikaZaklad As Boolean
        Get
            Return _checkKratenieAnalytikaZaklad
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CheckKratenieAnalytikaZaklad), _checkKratenieAnalytikaZaklad, value)
        End Set
    End Property

    <Size(100)>
    Public Property KoeficientAnalytikaDph As String
        Get
            Return _koeficientAnalytikaDph
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KoeficientAnalytikaDph), _koeficientAnalytikaDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Companion flag for KoeficientAnalytikaDph.
    ''' </summary>
    <Size(100)>
    Public Property CheckKoeficientAnalytikaDph As Boolean
        Get
            Return _checkkoeficientAnalytikaDph
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CheckKoeficientAnalytikaDph), _checkkoeficientAnalytikaDph, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field name spells "Zkladu" while the property spells "Zakladu". The persisted
    ''' member follows the property name through NameOf.
    ''' </summary>
    Public Property KratenieDphPercentoBezZakladu As Decimal
        Get
            Return _kratenieDphPercentoBezZkladu
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(KratenieDphPercentoBezZakladu), _kratenieDphPercentoBezZkladu, value)
        End Set
    End Property

    <Size(100)>
    Public Property KratenieAnalytikaDphBezZakladu As String
        Get
            Return _kratenieAnalytikaDphBezZakladu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KratenieAnalytikaDphBezZakladu), _kratenieAnalytikaDphBezZakladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Companion flag for KratenieAnalytikaDphBezZakladu.
    ''' </summary>
    <Size(100)>
    Public Property CheckKratenieAnalytikaDphBezZakladu As Boolean
        Get
            Return _checkkratenieAnalytikaDphBezZakladu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(CheckKratenieAnalytikaDphBezZakladu), _checkkratenieAnalytikaDphBezZakladu, value)
        End Set
    End Property

    ''' <summary>
    ''' The description is looked up in the EcoSunDataRes resources under the given key. The Slovak
    ''' text is the fallback shown when no resource entry is found.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalGenDavNaUzivatela", "EcoSunDataRes", "Účtovnú dávku vytvárať pre každého používateľa samostatne")>
    Public Property GenDavNaUzivatela As Boolean
        Get
            Return _GenDavNaUzivatela
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenDavNaUzivatela), _GenDavNaUzivatela, value)
        End Set
    End Property

    ''' <summary>
    ''' GenDavNezlucovatPolozkyPok and GenDavPriamoDoDennika have no display attributes. Their
    ''' captions come from wherever the property names themselves are shown.
    ''' </summary>
    Public Property GenDavNezlucovatPolozkyPok As Boolean
        Get
            Return _genDavNezlucovatPolozkyPok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenDavNezlucovatPolozkyPok), _genDavNezlucovatPolozkyPok, value)
        End Set
    End Property

    Public Property GenDavPriamoDoDennika As Boolean
        Get
            Return _genDavPriamoDoDennika
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenDavPriamoDoDennika), _genDavPriamoDoDennika, value)
        End Set
    End Property

    ''' <summary>
    ''' DXDisplayName supplies the caption, and DXLocalizedDescription supplies the longer help
    ''' text. Both resolve through the EcoSunDataRes resources, and the last argument is the
    ''' fallback.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "Odstranit0zVS", "Odstrániť nuly z VS")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalOdstranit0zVS", "EcoSunDataRes", "Odstrániť začiatočné nuly z VS pre párovanie s bankovým výpisom.")>
    Public Property Odstranit0zVS As Boolean
        Get
            Return _Odstranit0zVS
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Odstranit0zVS), _Odstranit0zVS, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class reacts to this switch. It only stores the choice for the
    ''' batch-generation code that reads it.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "GenerovatDavkuBezValidacie", "Dovoliť vygenerovať dávku s chybami")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalGenerovatDavkuBezValidacie", "EcoSunDataRes", "Dovoliť vygenerovať účtovnú dávku z OASIS-u, pokladne, banky s chybami (nevyplnené účty, HS, druhy dokladov...)")>
    Public Property GenerovatDavkuBezValidacie As Boolean
        Get
            Return _generovatDavkuBezValidacie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(GenerovatDavkuBezValidacie), _generovatDavkuBezValidacie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "DovolitOpravuGenerovanych", "Dovoliť v denníku opravu generovaných záznamov")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalDovolitOpravuGenerovanych", "EcoSunDataRes", "Dovoliť v denníku a v účtovnej dávke opravu záznamov generovaných z iných agend (faktúry, pokladňa, atď...)")>
    Public Property DovolitOpravuGenerovanych As Boolean
        Get
            Return _dovolitOpravuGenerovanych
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DovolitOpravuGenerovanych), _dovolitOpravuGenerovanych, value)
        End Set
    End Property

    ''' <summary>
    ''' Stores a choice between two generation strategies. The attached description says the slower
    ''' path needs less memory.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "BezOptimalizacieGenerovaniaDavky", "Vypnúť optimalizáciu generovania účtovných dávok")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalVypnutaOptimalizaciaGenDavok", "EcoSunDataRes", "Vypnúť optimalizáciu generovania účtovných dávok z agend (faktúry, pokladňa, atď...). Bude mať za následok pomalšie generovanie dávok, ale s nižšími nárokmi na pamäť.")>
    Public Property VypnutaOptimalizaciaGenDavok As Boolean
        Get
            Return _VypnutaOptimalizaciaGenDavok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VypnutaOptimalizaciaGenDavok), _VypnutaOptimalizaciaGenDavok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "VypnutaOptimalizaciaVykazuDPH", "Vypnúť generovanie kontrolného výkazu DPH na pozadí")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalVypnutaOptimalizaciaVykazuDPH", "EcoSunDataRes", "Vypnúť generovanie kontrolného výkazu DPH na pozadí. Počas generovania kontrolného výkazu DPH nebude možné pracovať s aplikáciou.")>
    Public Property VypnutaOptimalizaciaVykazuDPH As Boolean
        Get
            Return _vypnutaOptimalizaciaVykazuDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VypnutaOptimalizaciaVykazuDPH), _vypnutaOptimalizaciaVykazuDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain flag. Checking the journal against the ledger happens outside this class,
    ''' when the ledger and reports are opened.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "NekontrolovatSuladDennikHK", "Nekontrolovať súlad denníka s hlavnou knihou")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalNekontrolovatSuladDennikHK", "EcoSunDataRes", "Pri otvorení hlavnej knihy a výkazov nekontrolovať súlad denníka s hlavnou knihou")>
    Public Property NekontrolovatSuladDennikHK As Boolean
        Get
            Return _nekontrolovatSuladDennikHK
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NekontrolovatSuladDennikHK), _nekontrolovatSuladDennikHK, value)
        End Set
    End Property

    ''' <summary>
    ''' The display text promises bounds of 3 and 100, but the setter assigns whatever integer
    ''' arrives, including 0 or negative numbers.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "UcetAnalytikaMaxSize", "Maximálny počet znakov ""účtu"" v tabuľke analytických účtov (min. 3, max. 100)")>
    Public Property UcetAnalytikaMaxSize As Integer
        Get
            Return _ucetAnalytikaMaxSize
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(UcetAnalytikaMaxSize), _ucetAnalytikaMaxSize, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "ZmenaUdajovZauctPoklDoklad", "Povoliť zmeniť príznak DPH zjednodušený, ERP, dobropis, číslo pôvodnej FA na zaúčtovaných pokladničných dokladoch")>
    Public Property ZmenaUdajovZauctPoklDoklad As Boolean
        Get
            Return _zmenaUdajovZauctPoklDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZmenaUdajovZauctPoklDoklad), _zmenaUdajovZauctPoklDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any integer. Only 0, 1 and 2 are described, meaning whole units, tenths
    ''' and hundredths.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "PoznamkyZaokruhlenie", "Zaokrúhliť Poznámky Účtovnej závierky")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalPoznamkyZaokruhlenie", "EcoSunDataRes", "Počet desatinných miest pre zaokrúhlenie pri tlači do PDF: 0-celé, 1-desatiny, 2-stotiny")>
    Public Property PoznamkyZaokruhlenie As Integer
        Get
            Return _poznamkyZaokruhlenie
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PoznamkyZaokruhlenie), _poznamkyZaokruhlenie, value)
        End Set
    End Property

    ''' <summary>
    ''' An integer code rather than an enum. The display text lists 1 and 2, while a new record
    ''' holds 0.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "NastavitDatumSEPA", "Nastaviť dátum SEPA: 1-BookgDt, 2-ValDt")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalNastavitDatumSEPA", "EcoSunDataRes", "Nastaviť dátum SEPA pre importe ")>
    Public Property NastavitDatumSEPA As Integer
        Get
            Return _nastavitDatumSEPA
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(NastavitDatumSEPA), _nastavitDatumSEPA, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as an integer year. A value of 0, the default, is stored like any other year.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "RokKontrolyZKR", "Rok, od ktorého sa kontrolujú ZKR")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalRokKontrolyZKR", "EcoSunDataRes", "Rok, od ktorého sa kontrolujú závierkové kurzové rozdiely pri úhradách.")>
    Public Property RokKontrolyZKR As Integer
        Get
            Return _rokKontrolyZKR
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(RokKontrolyZKR), _rokKontrolyZKR, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "NepamatatDatumBV", "Nepamätať dátum na položkách bankového výpisu")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalNepamatatDatumBV", "EcoSunDataRes", "Nepamätať dátum na položkách bankového výpisu.")>
    Public Property NepamatatDatumBV As Boolean
        Get
            Return _nepamatatDatumBV
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NepamatatDatumBV), _nepamatatDatumBV, value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalSledovatHkPoHs", "EcoSunDataRes", "Sledovať hlavnú knihu po HS")>
    Public Property SledovatHkPoHs As Boolean
        Get
            Return _sledovatHkPoHs
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(SledovatHkPoHs), _sledovatHkPoHs, value)
        End Set
    End Property

    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalVyzadovatHS", "EcoSunDataRes", "Na strediskových účtoch vyžadovať zadanie HS")>
    Public Property VyzadovatHS As Boolean
        Get
            Return _vyzadovatHS
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VyzadovatHS), _vyzadovatHS, value)
        End Set
    End Property

    ''' <summary>
    ''' UctovanieMajetku and ZaokruhlenieUctovnychOdpisov carry no display attributes and are stored
    ''' as given.
    ''' </summary>
    Public Property UctovanieMajetku As Boolean
        Get
            Return _uctovanieMajetku
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UctovanieMajetku), _uctovanieMajetku, value)
        End Set
    End Property

    Public Property ZaokruhlenieUctovnychOdpisov As eMajetokZaokruhlovanie
        Get
            Return _zaokruhlenieUctovnychOdpisov
        End Get
        Set(value As eMajetokZaokruhlovanie)
            SetPropertyValue(NameOf(ZaokruhlenieUctovnychOdpisov), _zaokruhlenieUctovnychOdpisov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "PokladnaPamatatPoslednyDatum", "Ponúkať dátum z posledného pokladničného dokladu")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalPokladnaPamatatPoslednyDatum", "EcoSunDataRes", "Na novom pokladničnom doklade ponúkať dátum z posledne zadaného pokladničného dokladu")>
    Public Property PokladnaPamatatPoslednyDatum As Boolean
        Get
            Return _pokladnaPamatatPoslednyDatum
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PokladnaPamatatPoslednyDatum), _pokladnaPamatatPoslednyDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' ZostatokOd is the lower bound of the residual range described below. It is set independently
    ''' of ZostatokDo, so keeping Od at or below Do is the caller's job.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "ZostatokOd", "Zostatok od")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalZostatokOd", "EcoSunDataRes", "Ak bude zostatková cena v rozmedzí OD-DO, tak sa táto hodnota pripočíta ku vypočítanému odpisu a tým pádom bude zostatková cena 0,00 EUR")>
    Public Property ZostatokOd As Decimal
        Get
            Return _ZostatokOd
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZostatokOd), _ZostatokOd, value)
        End Set
    End Property

    ''' <summary>
    ''' Upper bound of the residual range. With the default of 0 for both bounds, the range covers
    ''' only a residual of exactly 0.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "ZostatokDo", "Zostatok do")>
    <DXLocalizedDescription(GetType(tNastaveniaPuGlobal), "NastaveniaOpistNastaveniaPuGlobalZostatokDo", "EcoSunDataRes", "Ak bude zostatková cena v rozmedzí OD-DO, tak sa táto hodnota pripočíta ku vypočítanému odpisu a tým pádom bude zostatková cena 0,00 EUR")>
    Public Property ZostatokDo As Decimal
        Get
            Return _ZostatokDo
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZostatokDo), _ZostatokDo, value)
        End Set
    End Property

    ''' <summary>
    ''' ValueConverter(Encryption) makes the value pass through the Encryption converter when it is
    ''' written to and read from storage. The property itself always holds the unconverted string.
    ''' </summary>
    <ValueConverter(GetType(Encryption))>
    <ShowInGrid(InGrid.ShowAlways)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_AccessToken", "AccessToken")>
    Public Property APITB_AccessToken As String
        Get
            Return _APITB_AccessToken
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(APITB_AccessToken), _APITB_AccessToken, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored through the same converter as the access token. The two are usually replaced together
    ''' by whatever code refreshes the tokens.
    ''' </summary>
    <ValueConverter(GetType(Encryption))>
    <ShowInGrid(InGrid.ShowAlways)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_RefreshToken", "RefreshToken")>
    Public Property APITB_RefreshToken As String
        Get
            Return _APITB_RefreshToken
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(APITB_RefreshToken), _APITB_RefreshToken, value)
        End Set
    End Property

    ''' <summary>
    ''' Paired with APITB_AccessToken. It stays at Date.MinValue until the first token exchange sets
    ''' it, so any comparison against the current time treats an unset date as already past.
    ''' </summary>
    <ShowInGrid(InGrid.ShowAlways)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_DatumPlatnostiAT", "Doba platnosti Access tokenu")>
    Public Property APITB_DatumPlatnostiAT As Date
        Get
            Return _APITB_DatumPlatnostiAT
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(APITB_DatumPlatnostiAT), _APITB_DatumPlatnostiAT, value)
        End Set
    End Property

    ''' <summary>
    ''' Expiry of the refresh token, kept separately from the access token's expiry because the two
    ''' can lapse at different times.
    ''' </summary>
    <ShowInGrid(InGrid.ShowAlways)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_DatumPlatnostiRT", "Doba platnosti Refresh tokenu")>
    Public Property APITB_DatumPlatnostiRT As Date
        Get
            Return _APITB_DatumPlatnostiRT
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(APITB_DatumPlatnostiRT), _APITB_DatumPlatnostiRT, value)
        End Set
    End Property

    ''' <summary>
    ''' InGrid.Skryt marks this and the next property differently from the ShowAlways token and date
    ''' properties above.
    ''' </summary>
    <ShowInGrid(InGrid.Skryt)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_VerziaApiTB", "Verzia API TB")>
    Public Property APITB_VerziaApiTB As String
        Get
            Return _APITB_VerziaApiTB
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(APITB_VerziaApiTB), _APITB_VerziaApiTB, value)
        End Set
    End Property

    ''' <summary>
    ''' A Boolean choice between one API call per payment order and separate calls. This class only
    ''' stores the choice.
    ''' </summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie", "Spojiť všetky platby na jednom príkaze na úhradu do jedného API volania/potvrdenia")>
    <ShowInGrid(InGrid.Skryt)>
    Public Property APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie As Boolean
        Get
            Return _APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie), _APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie, value)
        End Set
    End Property

#Region "Override"

    ''' <summary>
    ''' Always returns String.Empty, so this record contributes no text wherever LogString is
    ''' collected, whatever its property values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Runs just before the object is written. The defaults assigned here therefore become part of
    ''' the same save.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the defaults are skipped entirely, but the base
        ' save still runs so the record is written. Empty references then stay Nothing.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' If(a, b) evaluates b only when a is Nothing, so the database lookup runs only for an
        ' empty reference. For example, UcetHV is Nothing, an account with Ucet "710" exists, and
        ' it gets assigned. If no such account exists, FindObject yields Nothing, the property
        ' stays empty, and the next save tries again.
        UcetHV = If(UcetHV, Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "710")))
        ' This lookup and the one for UcetSchvalovanieHV both search Ucet "431". They are separate
        ' queries, but the same match gets assigned to both empty properties.
        UcetPriebeznejZavierky = If(UcetPriebeznejZavierky, Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431")))
        ' Reassigning an already-filled property to its own value is a no-op for SetPropertyValue.
        ' Saving a fully configured record therefore marks nothing new as changed.
        UcetSuvahovyZaciatocny = If(UcetSuvahovyZaciatocny, Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "701")))
        UcetSuvahovyKonecny = If(UcetSuvahovyKonecny, Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "702")))
        UcetSchvalovanieHV = If(UcetSchvalovanieHV, Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431")))
        ' The document types are matched on their Druh column: "KS" for the closing batch and "PS"
        ' for the opening batch. A missing match leaves the property Nothing.
        DruhDokladuUzatvDavka = If(DruhDokladuUzatvDavka, Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "KS")))
        DruhDokladuOtvDavka = If(DruhDokladuOtvDavka, Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "PS")))
        ' The base OnSaving is called last, so any saving logic in the base class already sees the
        ' filled-in defaults.
        MyBase.OnSaving()
    End Sub

#End Region

End Class
