' Stores one set of device and client settings for a computer as a persistent XPO object.
' PocitacID links the row to a computer, and a free-join alias reads that computer's name from the
' tPocitac records for display. Nearly every property follows one pattern: the getter reads a
' private backing field, and the setter writes it through SetPropertyValue, so the unit of work
' sees the change and saves it on commit. The three simulation flags break this pattern and keep
' their values in Shared fields, so one value serves every instance in the process. The nested
' enums list the choices for the key field and for the optional card, header and item fields, and
' the enum-typed properties store those members as integers.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' These class-level attributes carry the singular and plural table captions, the EcoSun
''' application value and the settings table type. Nothing in this class reads them, so changing
''' them has no effect on the properties below.
''' </summary>
<NazovTabulky("Nastavenia počítača pre EcoSun", "Nastavenia počítačov pre EcoSun")>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.nastavenia)>
Public Class tNastaveniaEcoSunPocitac
    Inherits XpoEcoSun

#Region "Brinotia"
    ''' <summary>
    ''' Backing field for PocitacID. It is Nothing on a new object until assigned, and both the name
    ''' alias and LogString depend on it.
    ''' </summary>
    Private _pocitacID As String

    ''' <summary>
    ''' The object is bound to the unit of work passed in and is tracked and saved through that
    ''' session. Create it with the same unit of work that will commit it, or its changes are not
    ''' part of that commit.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The column is limited to 50 characters and indexed, because the name alias below matches
    ''' tPocitac rows on this value. The index is not declared unique, so this class does not stop
    ''' two settings rows from carrying the same computer ID.
    ''' </summary>
    <Size(50)>
    <DXDisplayName(GetType(tNastaveniaEcoSunPocitac), "EcoSunDataRes", "PocitacID", "Počítač ID")>
    <Indexed()>
    Public Property PocitacID As String
        Get
            Return _pocitacID
        End Get
        Set(value As String)
            ' SetPropertyValue assigns the field and raises the change notification that marks the
            ' object as modified. Writing the field directly would skip the notification, and an
            ' already saved object changed that way would not be flagged for saving.
            SetPropertyValue(NameOf(PocitacID), _pocitacID, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is a free join: it takes tPocitac rows whose PocitacID equals this object's
    ''' PocitacID, where ^ refers to this outer object, and returns Nazov of the single match. The
    ''' same expression can be evaluated in a query, and EvaluateAlias evaluates it for a loaded
    ''' object.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("[<tPocitac>][PocitacID = ^.PocitacID].Single(Nazov)")>
    Private ReadOnly Property PocitacNazovLeftJoin As String
        Get
            ' Convert.ToString turns a Nothing result, as when no tPocitac row matches, into an
            ' empty string. PocitacNazov relies on this so it never has to test for Nothing.
            Return Convert.ToString(Me.EvaluateAlias(NameOf(PocitacNazovLeftJoin)))
        End Get
    End Property

    ''' <summary>
    ''' Display form of the computer name, built on the private alias above. When the alias gives
    ''' nothing usable, it returns a fixed placeholder instead of a blank.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tNastaveniaEcoSunPocitac), "EcoSunDataRes", "PocitacNazov", "Počítač názov")>
    Public ReadOnly Property PocitacNazov As String
        Get
            Dim sRet As String = Me.PocitacNazovLeftJoin
            ' Example: if PocitacID is "PC7" and no tPocitac row has that ID, the alias yields ""
            ' and the result is "---". If the matching row's Nazov is "Front desk", that text is
            ' returned unchanged.
            Return If(sRet.IsNotEmpty, sRet, "---")
        End Get
    End Property
#End Region

#Region "Brinotia HT+"
    ''' <summary>
    ''' Enable flag for this region. It is False on a new object, so the feature starts switched off
    ''' until a user sets it.
    ''' </summary>
    Private _brinotiaHT682Zapnuty As Boolean

    ''' <summary>
    ''' Persistent maps this property to the BrinotiaZapnuty column instead of a column named after
    ''' the property. Renaming the property keeps reading the same data, but editing the attribute
    ''' text would point it at a different column.
    ''' </summary>
    <Persistent("BrinotiaZapnuty")>
    Public Property BrinotiaHT682Zapnuty As Boolean
        Get
            Return _brinotiaHT682Zapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(BrinotiaHT682Zapnuty), _brinotiaHT682Zapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' Strings in this region have no Size attribute, so XPO gives their columns its default string
    ''' mapping length. That is 100 characters unless configured otherwise, and a longer value would
    ''' not fit the column.
    ''' </summary>
    Private _brinotiaMSU As String
    Public Property BrinotiaMSU As String
        Get
            Return _brinotiaMSU
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BrinotiaMSU), _brinotiaMSU, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a string exactly as typed. No path or existence check happens in this class, so
    ''' readers must handle Nothing, empty or invalid values themselves.
    ''' </summary>
    Private _brinotiaAdresar As String
    Public Property BrinotiaAdresar As String
        Get
            Return _brinotiaAdresar
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BrinotiaAdresar), _brinotiaAdresar, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as eAkaCenaTyp, so the column holds that enum's integer value. A new object holds the
    ''' member with value 0, and reordering that enum would change the meaning of rows already
    ''' saved.
    ''' </summary>
    Private _brinotiaCena As eAkaCenaTyp
    Public Property BrinotiaCena As eAkaCenaTyp
        Get
            Return _brinotiaCena
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue(NameOf(BrinotiaCena), _brinotiaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and the next one are independent columns. Nothing here makes the second depend on
    ''' the first, so any such rule has to be enforced where they are read.
    ''' </summary>
    Private _brinotiaKumulovat As Boolean
    Public Property BrinotiaKumulovat As Boolean
        Get
            Return _brinotiaKumulovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(BrinotiaKumulovat), _brinotiaKumulovat, value)
        End Set
    End Property

    Private _brinotiaKumulovatDalsieMJ As Boolean
    Public Property BrinotiaKumulovatDalsieMJ As Boolean
        Get
            Return _brinotiaKumulovatDalsieMJ
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(BrinotiaKumulovatDalsieMJ), _brinotiaKumulovatDalsieMJ, value)
        End Set
    End Property
#End Region

#Region "Brinotia HT630"
    ''' <summary>
    ''' Unlike the enable flag in the previous region, this one has no Persistent attribute, so its
    ''' column takes the property name.
    ''' </summary>
    Private _brinotiaHT630Zapnuty As Boolean
    Public Property BrinotiaHT630Zapnuty As Boolean
        Get
            Return _brinotiaHT630Zapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(BrinotiaHT630Zapnuty), _brinotiaHT630Zapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' Key field choices, used both by this region and by the Android settings. After EAN = 0 the
    ''' values are implicit, so Cislo is 1 and GTIN is 2. Because saved rows hold these integers,
    ''' new members must go at the end to keep existing settings meaning the same member.
    ''' </summary>
    Public Enum eKlucovePole
        <Description("EAN"), DescriptionEN("EAN")> EAN = 0
        <Description("Číslo karty"), DescriptionEN("Product number")> Cislo
        <Description("GTIN"), DescriptionEN("GTIN")> GTIN
    End Enum

    ''' <summary>
    ''' A new object starts with EAN here, because EAN is the 0 member and enum fields default to 0.
    ''' </summary>
    Private _brinotiaKlucovePole As eKlucovePole
    Public Property BrinotiaKlucovePole As eKlucovePole
        Get
            Return _brinotiaKlucovePole
        End Get
        Set(value As eKlucovePole)
            SetPropertyValue(NameOf(BrinotiaKlucovePole), _brinotiaKlucovePole, value)
        End Set
    End Property


    ''' <summary>
    ''' The COM port is a plain integer with no range check here. It is 0 on a new object, and any
    ''' value, including 0 or a negative number, is saved as given.
    ''' </summary>
    Private _brinotiaComPort As Integer
    Public Property BrinotiaComPort As Integer
        Get
            Return _brinotiaComPort
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(BrinotiaComPort), _brinotiaComPort, value)
        End Set
    End Property

    ''' <summary>
    ''' An address kept as free text. The setter applies no format validation, so a malformed value
    ''' is stored unchanged.
    ''' </summary>
    Private _brinotiaAdresa As String
    Public Property BrinotiaAdresa As String
        Get
            Return _brinotiaAdresa
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(BrinotiaAdresa), _brinotiaAdresa, value)
        End Set
    End Property
#End Region

#Region "Mettler Toledo"
    ''' <summary>
    ''' As in the first region, this enable flag is mapped by Persistent to a column whose name
    ''' differs from the property name. The attribute text, not the property name, decides which
    ''' stored value is read.
    ''' </summary>
    Private _mettlerToledoFreshWayZapnuty As Boolean
    <Persistent("MettlerToledoZapnuty")>
    Public Property MettlerToledoFreshWayZapnuty As Boolean
        Get
            Return _mettlerToledoFreshWayZapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(MettlerToledoFreshWayZapnuty), _mettlerToledoFreshWayZapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' A second, separate enable flag in the same region. Nothing here makes the two flags
    ''' exclusive, so both can be True at once.
    ''' </summary>
    Private _mettlerToledobPlusZapnuty As Boolean
    Public Property MettlerToledobPlusZapnuty As Boolean
        Get
            Return _mettlerToledobPlusZapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(MettlerToledobPlusZapnuty), _mettlerToledobPlusZapnuty, value)
        End Set
    End Property

    Private _mettlerToledoTransUC3 As String
    Public Property MettlerToledoTransUC3 As String
        Get
            Return _mettlerToledoTransUC3
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MettlerToledoTransUC3), _mettlerToledoTransUC3, value)
        End Set
    End Property

    Private _mettlerToledoTransArchOne As String
    Public Property MettlerToledoTransArchOne As String
        Get
            Return _mettlerToledoTransArchOne
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MettlerToledoTransArchOne), _mettlerToledoTransArchOne, value)
        End Set
    End Property

    ''' <summary>
    ''' Server and port are stored separately. The port is 0 on a new object until set, and neither
    ''' value is checked here.
    ''' </summary>
    Private _mettlerToledoLanServer As String
    Public Property MettlerToledoLanServer As String
        Get
            Return _mettlerToledoLanServer
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MettlerToledoLanServer), _mettlerToledoLanServer, value)
        End Set
    End Property

    Private _mettlerToledoLanPort As Integer
    Public Property MettlerToledoLanPort As Integer
        Get
            Return _mettlerToledoLanPort
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(MettlerToledoLanPort), _mettlerToledoLanPort, value)
        End Set
    End Property

    ''' <summary>
    ''' Another free-text string with the default column length, stored without validation.
    ''' </summary>
    Private _mettlerToledoAdresar As String
    Public Property MettlerToledoAdresar As String
        Get
            Return _mettlerToledoAdresar
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MettlerToledoAdresar), _mettlerToledoAdresar, value)
        End Set
    End Property

    ''' <summary>
    ''' A prefix string kept exactly as entered, including an empty value.
    ''' </summary>
    Private _mettlerToledoPrefix As String
    Public Property MettlerToledoPrefix As String
        Get
            Return _mettlerToledoPrefix
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MettlerToledoPrefix), _mettlerToledoPrefix, value)
        End Set
    End Property

    Private _mettlerToledoCena As eAkaCenaTyp
    Public Property MettlerToledoCena As eAkaCenaTyp
        Get
            Return _mettlerToledoCena
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue(NameOf(MettlerToledoCena), _mettlerToledoCena, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean switch, False on a new object.
    ''' </summary>
    Private _mettlerToledoOffline As Boolean
    Public Property MettlerToledoOffline As Boolean
        Get
            Return _mettlerToledoOffline
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(MettlerToledoOffline), _mettlerToledoOffline, value)
        End Set
    End Property
#End Region

#Region "TScale 2"
    ''' <summary>
    ''' Enable flag for this device; False on a new object, like the other enable flags.
    ''' </summary>
    Private _tScaleZapnuty As Boolean
    Public Property TScaleZapnuty As Boolean
        Get
            Return _tScaleZapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TScaleZapnuty), _tScaleZapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer port number, 0 until set, with no range check in this class.
    ''' </summary>
    Private _tScaleComPort As Integer
    Public Property TScaleComPort As Integer
        Get
            Return _tScaleComPort
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(TScaleComPort), _tScaleComPort, value)
        End Set
    End Property

    ''' <summary>
    ''' NonPersistent keeps this flag out of the database. Its value lives in the Shared field
    ''' declared after End Property, so setting it on one settings object changes it for every
    ''' instance in the process, and it is False again whenever the process starts.
    ''' </summary>
    <NonPersistent>
    Public Property TScaleSimulacia As Boolean
        Get
            Return _TScaleSimulacia
        End Get
        Set(value As Boolean)
            ' The setter writes the Shared field directly rather than through SetPropertyValue. So
            ' no change notification is raised, and the object is not marked as modified by this
            ' assignment.
            _TScaleSimulacia = value
        End Set
    End Property : Private Shared _TScaleSimulacia As Boolean
#End Region

#Region "Data Logic"
    ''' <summary>
    ''' Enable flag for this region, saved through SetPropertyValue like the persisted settings.
    ''' </summary>
    Private _dataLogicZapnuty As Boolean
    Public Property DataLogicZapnuty As Boolean
        Get
            Return _dataLogicZapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DataLogicZapnuty), _dataLogicZapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer port, 0 on a new object, unchecked.
    ''' </summary>
    Private _dataLogicComPort As Integer
    Public Property DataLogicComPort As Integer
        Get
            Return _dataLogicComPort
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(DataLogicComPort), _dataLogicComPort, value)
        End Set
    End Property

    ''' <summary>
    ''' Like TScaleSimulacia, this keeps its value in a Shared field, so it is one value for the
    ''' whole process, not one per computer row. Its setter also skips SetPropertyValue, so
    ''' assigning it raises no change notification.
    ''' </summary>
    Public Property DataLogicSimulacia As Boolean
        Get
            Return _dataLogicSimulacia
        End Get
        Set(value As Boolean)
            _dataLogicSimulacia = value
        End Set
    End Property
    ''' <summary>
    ''' The Shared field behind DataLogicSimulacia. It starts as False in each process.
    ''' </summary>
    <NonPersistent()>
    Private Shared _dataLogicSimulacia As Boolean
#End Region

#Region "MartesNT"
    Private _martesNTZapnuty As Boolean
    Public Property MartesNTZapnuty As Boolean
        Get
            Return _martesNTZapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(MartesNTZapnuty), _martesNTZapnuty, value)
        End Set
    End Property

    Private _martesNTComPort As Integer
    Public Property MartesNTComPort As Integer
        Get
            Return _martesNTComPort
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(MartesNTComPort), _martesNTComPort, value)
        End Set
    End Property

    ''' <summary>
    ''' This follows the same Shared pattern as the other simulation flags. Example: setting
    ''' MartesNTSimulacia to True on the settings object of one computer makes the property read
    ''' True on any other settings object loaded in the same process.
    ''' </summary>
    <NonPersistent>
    Public Property MartesNTSimulacia As Boolean
        Get
            Return _MartesNTSimulacia
        End Get
        Set(value As Boolean)
            _MartesNTSimulacia = value
        End Set
    End Property : Private Shared _MartesNTSimulacia As Boolean
#End Region

#Region "Zebra MP7001 modul"
    ''' <summary>
    ''' This region stores only an enable flag, with no further settings for the module.
    ''' </summary>
    Private _zebraMP7001Zapnuty As Boolean
    Public Property ZebraMP7001Zapnuty As Boolean
        Get
            Return _zebraMP7001Zapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ZebraMP7001Zapnuty), _zebraMP7001Zapnuty, value)
        End Set
    End Property
#End Region

#Region "Digineo DSP800"
    ''' <summary>
    ''' Enable flag for the group of connection settings that follows.
    ''' </summary>
    Private _DigiDSP800Zapnuty As Boolean
    Public Property DigiDSP800Zapnuty As Boolean
        Get
            Return _DigiDSP800Zapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DigiDSP800Zapnuty), _DigiDSP800Zapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' The server, database, user, password and machine number below are plain strings with the
    ''' default column length. This class does not validate or transform them before saving.
    ''' </summary>
    Private _DigiDSP800Server As String
    Public Property DigiDSP800Server As String
        Get
            Return _DigiDSP800Server
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DigiDSP800Server), _DigiDSP800Server, value)
        End Set
    End Property

    Private _DigiDSP800Databaza As String
    Public Property DigiDSP800Databaza As String
        Get
            Return _DigiDSP800Databaza
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DigiDSP800Databaza), _DigiDSP800Databaza, value)
        End Set
    End Property

    Private _DigiDSP800Uzivatel As String
    Public Property DigiDSP800Uzivatel As String
        Get
            Return _DigiDSP800Uzivatel
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DigiDSP800Uzivatel), _DigiDSP800Uzivatel, value)
        End Set
    End Property

    Private _DigiDSP800Heslo As String
    Public Property DigiDSP800Heslo As String
        Get
            Return _DigiDSP800Heslo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DigiDSP800Heslo), _DigiDSP800Heslo, value)
        End Set
    End Property

    ''' <summary>
    ''' The machine number is kept as a string, so leading zeros and non-digit characters survive as
    ''' typed.
    ''' </summary>
    Private _DigiDSP800MachineNumber As String
    Public Property DigiDSP800MachineNumber As String
        Get
            Return _DigiDSP800MachineNumber
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DigiDSP800MachineNumber), _DigiDSP800MachineNumber, value)
        End Set
    End Property
#End Region

#Region "Android mobilný denník"
    ''' <summary>
    ''' Most settings in this region carry the KopirovanieNastaveniaPreDorraTix attribute.
    ''' AndroidDorraTixAutomatika, AndroidDorraTixAutomatikaExport and the six flags from
    ''' AndroidDorraTixObchodnePripady to AndroidDorraTixSchvalovaciePripady do not, so a lookup by
    ''' that attribute leaves them out. Decide whether to mark each new setting added here.
    ''' </summary>
    Private _androidDorraTixZapnuty As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixZapnuty As Boolean
        Get
            Return _androidDorraTixZapnuty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixZapnuty), _androidDorraTixZapnuty, value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same eKlucovePole as BrinotiaKlucovePole but stores its own column, so the two key
    ''' fields can differ. A new object starts at EAN, the 0 member.
    ''' </summary>
    Private _androidDorraTixKlucovePole As eKlucovePole
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixKlucovePole As eKlucovePole
        Get
            Return _androidDorraTixKlucovePole
        End Get
        Set(value As eKlucovePole)
            SetPropertyValue(NameOf(AndroidDorraTixKlucovePole), _androidDorraTixKlucovePole, value)
        End Set
    End Property

    Private _androidDorraTixAdresar As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixAdresar As String
        Get
            Return _androidDorraTixAdresar
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixAdresar), _androidDorraTixAdresar, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and the next one carry no KopirovanieNastaveniaPreDorraTix attribute, unlike their
    ''' neighbours. Both are False on a new object.
    ''' </summary>
    Private _androidDorraTixAutomatika As Boolean
    Public Property AndroidDorraTixAutomatika As Boolean
        Get
            Return _androidDorraTixAutomatika
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixAutomatika), _androidDorraTixAutomatika, value)
        End Set
    End Property

    Private _AndroidDorraTixAutomatikaExport As Boolean
    Public Property AndroidDorraTixAutomatikaExport As Boolean
        Get
            Return _AndroidDorraTixAutomatikaExport
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixAutomatikaExport), _AndroidDorraTixAutomatikaExport, value)
        End Set
    End Property


    ''' <summary>
    ''' eAkaCenaTyp is stored as an integer here, independent of the other price type settings in
    ''' this class.
    ''' </summary>
    Private _androidDorraTixCena As eAkaCenaTyp
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixCena As eAkaCenaTyp
        Get
            Return _androidDorraTixCena
        End Get
        Set(value As eAkaCenaTyp)
            SetPropertyValue(NameOf(AndroidDorraTixCena), _androidDorraTixCena, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and the next one are independent columns. Nothing here requires the first to be
    ''' True before the second is used.
    ''' </summary>
    Private _androidDorraTixKumulovat As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixKumulovat As Boolean
        Get
            Return _androidDorraTixKumulovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixKumulovat), _androidDorraTixKumulovat, value)
        End Set
    End Property

    Private _androidDorraTixKumulovatDalsieMJ As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixKumulovatDalsieMJ As Boolean
        Get
            Return _androidDorraTixKumulovatDalsieMJ
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixKumulovatDalsieMJ), _androidDorraTixKumulovatDalsieMJ, value)
        End Set
    End Property

    Private _androidDorraTixKontrolaViacZariadeni As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixKontrolaViacZariadeni As Boolean
        Get
            Return _androidDorraTixKontrolaViacZariadeni
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixKontrolaViacZariadeni), _androidDorraTixKontrolaViacZariadeni, value)
        End Set
    End Property

    Private _AndroidDorraTixDokladyExportNeskladove As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixDokladyExportNeskladove As Boolean
        Get
            Return _AndroidDorraTixDokladyExportNeskladove
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixDokladyExportNeskladove), _AndroidDorraTixDokladyExportNeskladove, value)
        End Set
    End Property

    Private _AndroidDorraTixZoznamyAktualizovatSklad As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixZoznamyAktualizovatSklad As Boolean
        Get
            Return _AndroidDorraTixZoznamyAktualizovatSklad
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixZoznamyAktualizovatSklad), _AndroidDorraTixZoznamyAktualizovatSklad, value)
        End Set
    End Property

    ''' <summary>
    ''' The only Android string with unlimited size, so its length is not capped by the column. This
    ''' class does not define or check the format of the text.
    ''' </summary>
    Private _androidDorraTixSklady As String
    <KopirovanieNastaveniaPreDorraTix>
    <Size(SizeAttribute.Unlimited)>
    Public Property AndroidDorraTixSklady As String
        Get
            Return _androidDorraTixSklady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixSklady), _androidDorraTixSklady, value)
        End Set
    End Property

    ''' <summary>
    ''' Choices for the two optional card fields. The implicit values run from Nedefinovane = 0 to
    ''' SkladovaPozicia = 9, so a stored 3 means CenaNakupnaBez and a stored 7 means MjPrijmova.
    ''' Inserting a member mid-list would shift every later stored meaning.
    ''' </summary>
    Public Enum eAndroidDorratixVolitelnePoleKarty
        <Description("Žiadna funkcia"), DescriptionEN("No function")> Nedefinovane = 0
        <Description("Predajná cena bez DPH"), DescriptionEN("VAT-exclusive sales price")> CenaPredajnaBez
        <Description("Predajná cena s DPH"), DescriptionEN("VAT-inclusive sales price")> CenaPredajna
        <Description("Nákupná cena bez DPH"), DescriptionEN("VAT-exclusive purchase price")> CenaNakupnaBez
        <Description("Nákupná cena s DPH"), DescriptionEN("VAT-inclusive purchase price")> CenaNakupna
        <Description("Priemerná skladová cena"), DescriptionEN("Average inventory cost")> CenaSkladova
        <Description("JKPOV"), DescriptionEN("JKPOV")> JKPOV
        <Description("MJ pre príjem (konštanta z balenia)"), DescriptionEN("Receipt unit (pack size factor)")> MjPrijmova
        <Description("MJ pre výdaj (konštanta z balenia)"), DescriptionEN("Issue unit (pack size factor)")> MjVydajova
        <Description("Skladová pozícia"), DescriptionEN("Warehouse location")> SkladovaPozicia
    End Enum

    ''' <summary>
    ''' Header field choices: Nedefinovane is 0 and TypDokladu is 1. All header slots on a new
    ''' object start at Nedefinovane.
    ''' </summary>
    Public Enum eAndroidDorratixVolitelnePoleHlavicka
        <Description("Žiadna funkcia"), DescriptionEN("No function")> Nedefinovane = 0
        <Description("Typ dokladu"), DescriptionEN("Document type")> TypDokladu
    End Enum

    ''' <summary>
    ''' The OrderByValue numbers differ from the stored integers, which follow declaration order.
    ''' Sarza is stored as 3 with OrderByValue 7, and EAN is stored as 7 with OrderByValue 3. Moving
    ''' a line therefore changes what saved rows mean, even if its OrderByValue is kept.
    ''' </summary>
    Public Enum eAndroidDorratixVolitelnePolePolozka
        <OrderByValue(0), Description("Žiadna funkcia"), DescriptionEN("No function")> Nedefinovane = 0
        <OrderByValue(1), Description("Cena bez DPH"), DescriptionEN("VAT-exclusive price")> CenaBezDPH
        <OrderByValue(2), Description("Cena s DPH"), DescriptionEN("VAT-inclusive price")> CenaDPH
        <OrderByValue(7), Description("Šarža"), DescriptionEN("Batch")> Sarza
        <OrderByValue(4), Description("EAN - vždy nový"), DescriptionEN("EAN - always new")> NovyEAN
        <OrderByValue(6), Description("Skladová pozícia"), DescriptionEN("Warehouse location")> SkladovaPozicia
        <OrderByValue(5), Description("JKPOV"), DescriptionEN("JKPOV")> JKPOV
        <OrderByValue(3), Description("EAN"), DescriptionEN("EAN")> EAN
    End Enum

    ''' <summary>
    ''' Card slot 1. Slot 2 below uses the same enum, and nothing here stops both slots from picking
    ''' the same choice.
    ''' </summary>
    Private _androidDorraTixVP1Karty As eAndroidDorratixVolitelnePoleKarty
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixVP1Karty As eAndroidDorratixVolitelnePoleKarty
        Get
            Return _androidDorraTixVP1Karty
        End Get
        Set(value As eAndroidDorratixVolitelnePoleKarty)
            SetPropertyValue(NameOf(AndroidDorraTixVP1Karty), _androidDorraTixVP1Karty, value)
        End Set
    End Property

    Private _androidDorraTixVP2Karty As eAndroidDorratixVolitelnePoleKarty
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixVP2Karty As eAndroidDorratixVolitelnePoleKarty
        Get
            Return _androidDorraTixVP2Karty
        End Get
        Set(value As eAndroidDorratixVolitelnePoleKarty)
            SetPropertyValue(NameOf(AndroidDorraTixVP2Karty), _androidDorraTixVP2Karty, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and the four after it are independent switches, each False on a new object and
    ''' each marked with the attribute.
    ''' </summary>
    Private _androidDorraTixOdberatelia As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixOdberatelia As Boolean
        Get
            Return _androidDorraTixOdberatelia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixOdberatelia), _androidDorraTixOdberatelia, value)
        End Set
    End Property

    Private _androidDorraTixDodavatelia As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixDodavatelia As Boolean
        Get
            Return _androidDorraTixDodavatelia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixDodavatelia), _androidDorraTixDodavatelia, value)
        End Set
    End Property

    Private _androidDorraTixZakaznickeKarty As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixZakaznickeKarty As Boolean
        Get
            Return _androidDorraTixZakaznickeKarty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixZakaznickeKarty), _androidDorraTixZakaznickeKarty, value)
        End Set
    End Property

    Private _androidDorraTixSarze As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixSarze As Boolean
        Get
            Return _androidDorraTixSarze
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixSarze), _androidDorraTixSarze, value)
        End Set
    End Property

    Private _androidDorraTixUzivatelia As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixUzivatelia As Boolean
        Get
            Return _androidDorraTixUzivatelia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixUzivatelia), _androidDorraTixUzivatelia, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and the five after it have no KopirovanieNastaveniaPreDorraTix attribute. Each is
    ''' an independent switch and False by default.
    ''' </summary>
    Private _AndroidDorraTixObchodnePripady As Boolean
    Public Property AndroidDorraTixObchodnePripady As Boolean
        Get
            Return _AndroidDorraTixObchodnePripady
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixObchodnePripady), _AndroidDorraTixObchodnePripady, value)
        End Set
    End Property

    Private _AndroidDorraTixProjekty As Boolean
    Public Property AndroidDorraTixProjekty As Boolean
        Get
            Return _AndroidDorraTixProjekty
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixProjekty), _AndroidDorraTixProjekty, value)
        End Set
    End Property

    Private _AndroidDorraTixServisnePripady As Boolean
    Public Property AndroidDorraTixServisnePripady As Boolean
        Get
            Return _AndroidDorraTixServisnePripady
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixServisnePripady), _AndroidDorraTixServisnePripady, value)
        End Set
    End Property

    Private _AndroidDorraTixZakazky As Boolean
    Public Property AndroidDorraTixZakazky As Boolean
        Get
            Return _AndroidDorraTixZakazky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixZakazky), _AndroidDorraTixZakazky, value)
        End Set
    End Property

    Private _AndroidDorraTixReklamacie As Boolean
    Public Property AndroidDorraTixReklamacie As Boolean
        Get
            Return _AndroidDorraTixReklamacie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixReklamacie), _AndroidDorraTixReklamacie, value)
        End Set
    End Property

    Private _AndroidDorraTixSchvalovaciePripady As Boolean
    Public Property AndroidDorraTixSchvalovaciePripady As Boolean
        Get
            Return _AndroidDorraTixSchvalovaciePripady
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixSchvalovaciePripady), _AndroidDorraTixSchvalovaciePripady, value)
        End Set
    End Property

#Region "Výdaj"
    ''' <summary>
    ''' The document-type code is free text with the default column length. Each document region
    ''' below repeats one layout: a type string, two header slots and three item slots. Výdaj and
    ''' Príjem add a Fa flag, the ObjD group adds a flag and a warehouse string, and the Prev and
    ''' Inv groups add neither.
    ''' </summary>
    Private _androidDorraTixTypVydaj As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypVydaj As String
        Get
            Return _androidDorraTixTypVydaj
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixTypVydaj), _androidDorraTixTypVydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent Boolean stored next to the type code. It is not checked against the type code
    ''' here.
    ''' </summary>
    Private _androidDorraTixTypVydajFa As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypVydajFa As Boolean
        Get
            Return _androidDorraTixTypVydajFa
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixTypVydajFa), _androidDorraTixTypVydajFa, value)
        End Set
    End Property

    ''' <summary>
    ''' Header slots 1 and 2 are separate columns. With only two enum members, both can be set to
    ''' TypDokladu at the same time, since nothing here prevents it.
    ''' </summary>
    Private _androidDorratixVPH1Vydaj As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH1Vydaj As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH1Vydaj
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH1Vydaj), _androidDorratixVPH1Vydaj, value)
        End Set
    End Property

    Private _androidDorratixVPH2Vydaj As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH2Vydaj As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH2Vydaj
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH2Vydaj), _androidDorratixVPH2Vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' The first of three item slots. A new object leaves all three at Nedefinovane, the 0 member.
    ''' </summary>
    Private _androidDorratixVPP1Vydaj As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP1Vydaj As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP1Vydaj
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP1Vydaj), _androidDorratixVPP1Vydaj, value)
        End Set
    End Property

    Private _androidDorratixVPP2Vydaj As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP2Vydaj As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP2Vydaj
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP2Vydaj), _androidDorratixVPP2Vydaj, value)
        End Set
    End Property

    Private _androidDorratixVPP3Vydaj As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP3Vydaj As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP3Vydaj
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP3Vydaj), _androidDorratixVPP3Vydaj, value)
        End Set
    End Property
#End Region

#Region "Príjem"
    ''' <summary>
    ''' Same layout as Výdaj, but stored in its own columns, so the two document kinds are
    ''' configured independently.
    ''' </summary>
    Private _androidDorraTixTypPrijem As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypPrijem As String
        Get
            Return _androidDorraTixTypPrijem
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixTypPrijem), _androidDorraTixTypPrijem, value)
        End Set
    End Property

    Private _androidDorraTixTypPrijemFa As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypPrijemFa As Boolean
        Get
            Return _androidDorraTixTypPrijemFa
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixTypPrijemFa), _androidDorraTixTypPrijemFa, value)
        End Set
    End Property

    Private _androidDorratixVPH1Prijem As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH1Prijem As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH1Prijem
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH1Prijem), _androidDorratixVPH1Prijem, value)
        End Set
    End Property

    Private _androidDorratixVPH2Prijem As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH2Prijem As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH2Prijem
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH2Prijem), _androidDorratixVPH2Prijem, value)
        End Set
    End Property

    Private _androidDorratixVPP1Prijem As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP1Prijem As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP1Prijem
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP1Prijem), _androidDorratixVPP1Prijem, value)
        End Set
    End Property

    Private _androidDorratixVPP2Prijem As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP2Prijem As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP2Prijem
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP2Prijem), _androidDorratixVPP2Prijem, value)
        End Set
    End Property

    Private _androidDorratixVPP3Prijem As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP3Prijem As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP3Prijem
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP3Prijem), _androidDorratixVPP3Prijem, value)
        End Set
    End Property
#End Region

#Region "Objednávka dodávateľa"
    ''' <summary>
    ''' Type code for the ObjD group, with the same default-length string column as the other type
    ''' codes.
    ''' </summary>
    Private _androidDorraTixTypObjD As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypObjD As String
        Get
            Return _androidDorraTixTypObjD
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixTypObjD), _androidDorraTixTypObjD, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO takes the column name from the property name. Renaming this property, whose name reads
    ''' ObjDP rather than ObjD, would leave existing data in the old column.
    ''' </summary>
    Private _androidDorraTixTypObjDPFa As Boolean
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypObjDPFa As Boolean
        Get
            Return _androidDorraTixTypObjDPFa
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(AndroidDorraTixTypObjDPFa), _androidDorraTixTypObjDPFa, value)
        End Set
    End Property

    ''' <summary>
    ''' A warehouse identifier that only the ObjD group stores. It is free text with no lookup or
    ''' validation here.
    ''' </summary>
    Private _androidDorraTixSkladObjD As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixSkladObjD As String
        Get
            Return _androidDorraTixSkladObjD
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixSkladObjD), _androidDorraTixSkladObjD, value)
        End Set
    End Property

    ''' <summary>
    ''' The header and item slots below use the same enums as the other document groups, each with
    ''' its own columns.
    ''' </summary>
    Private _androidDorratixVPH1ObjD As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH1ObjD As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH1ObjD
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH1ObjD), _androidDorratixVPH1ObjD, value)
        End Set
    End Property

    Private _androidDorratixVPH2ObjD As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH2ObjD As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH2ObjD
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH2ObjD), _androidDorratixVPH2ObjD, value)
        End Set
    End Property

    Private _androidDorratixVPP1ObjD As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP1ObjD As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP1ObjD
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP1ObjD), _androidDorratixVPP1ObjD, value)
        End Set
    End Property

    Private _androidDorratixVPP2ObjD As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP2ObjD As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP2ObjD
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP2ObjD), _androidDorratixVPP2ObjD, value)
        End Set
    End Property

    Private _androidDorratixVPP3ObjD As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP3ObjD As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP3ObjD
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP3ObjD), _androidDorratixVPP3ObjD, value)
        End Set
    End Property
#End Region

#Region "Prevod"
    ''' <summary>
    ''' The Prev group has only a type code and the slot properties, with no Fa flag.
    ''' </summary>
    Private _androidDorraTixTypPrev As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypPrev As String
        Get
            Return _androidDorraTixTypPrev
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixTypPrev), _androidDorraTixTypPrev, value)
        End Set
    End Property

    Private _androidDorratixVPH1Prev As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH1Prev As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH1Prev
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH1Prev), _androidDorratixVPH1Prev, value)
        End Set
    End Property

    Private _androidDorratixVPH2Prev As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH2Prev As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH2Prev
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH2Prev), _androidDorratixVPH2Prev, value)
        End Set
    End Property

    Private _androidDorratixVPP1Prev As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP1Prev As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP1Prev
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP1Prev), _androidDorratixVPP1Prev, value)
        End Set
    End Property

    Private _androidDorratixVPP2Prev As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP2Prev As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP2Prev
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP2Prev), _androidDorratixVPP2Prev, value)
        End Set
    End Property

    Private _androidDorratixVPP3Prev As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP3Prev As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP3Prev
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP3Prev), _androidDorratixVPP3Prev, value)
        End Set
    End Property
#End Region

#Region "Inventúra"
    ''' <summary>
    ''' The Inv group mirrors Prev: a type code, two header slots and three item slots.
    ''' </summary>
    Private _androidDorraTixTypInv As String
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorraTixTypInv As String
        Get
            Return _androidDorraTixTypInv
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AndroidDorraTixTypInv), _androidDorraTixTypInv, value)
        End Set
    End Property

    Private _androidDorratixVPH1Inv As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH1Inv As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH1Inv
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH1Inv), _androidDorratixVPH1Inv, value)
        End Set
    End Property

    Private _androidDorratixVPH2Inv As eAndroidDorratixVolitelnePoleHlavicka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPH2Inv As eAndroidDorratixVolitelnePoleHlavicka
        Get
            Return _androidDorratixVPH2Inv
        End Get
        Set(value As eAndroidDorratixVolitelnePoleHlavicka)
            SetPropertyValue(NameOf(AndroidDorratixVPH2Inv), _androidDorratixVPH2Inv, value)
        End Set
    End Property

    Private _androidDorratixVPP1Inv As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP1Inv As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP1Inv
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP1Inv), _androidDorratixVPP1Inv, value)
        End Set
    End Property

    Private _androidDorratixVPP2Inv As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP2Inv As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP2Inv
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP2Inv), _androidDorratixVPP2Inv, value)
        End Set
    End Property

    Private _androidDorratixVPP3Inv As eAndroidDorratixVolitelnePolePolozka
    <KopirovanieNastaveniaPreDorraTix>
    Public Property AndroidDorratixVPP3Inv As eAndroidDorratixVolitelnePolePolozka
        Get
            Return _androidDorratixVPP3Inv
        End Get
        Set(value As eAndroidDorratixVolitelnePolePolozka)
            SetPropertyValue(NameOf(AndroidDorratixVPP3Inv), _androidDorratixVPP3Inv, value)
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base LogString with PocitacID, so log text identifies the row by its computer
    ''' ID. It is Nothing on a new object until the ID is set, and two rows sharing an ID give the
    ''' same string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.PocitacID
        End Get
    End Property

#End Region
#End Region

#Region "#Tlač pre jednotlivé zariadenia"
    ''' <summary>
    ''' Printer strings in this region have unlimited size, so long printer names or paths are not
    ''' capped by the column. Each is Nothing on a new object until set.
    ''' </summary>
    Private _TlaciarenCalririo As String
    <Size(SizeAttribute.Unlimited)>
    Public Property TlaciarenCalririo As String
        Get
            Return _TlaciarenCalririo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TlaciarenCalririo), _TlaciarenCalririo, value)
        End Set
    End Property

    ''' <summary>
    ''' Another printer setting with an unlimited column, separate from the others, so each output
    ''' can target a different printer.
    ''' </summary>
    Private _Tlaciaren123 As String
    <Size(SizeAttribute.Unlimited)>
    Public Property Tlaciaren123 As String
        Get
            Return _Tlaciaren123
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tlaciaren123), _Tlaciaren123, value)
        End Set
    End Property

    Private _TlaciarenSDS As String
    <Size(SizeAttribute.Unlimited)>
    Public Property TlaciarenSDS As String
        Get
            Return _TlaciarenSDS
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TlaciarenSDS), _TlaciarenSDS, value)
        End Set
    End Property

    Private _TlaciarenGLS As String
    <Size(SizeAttribute.Unlimited)>
    Public Property TlaciarenGLS As String
        Get
            Return _TlaciarenGLS
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TlaciarenGLS), _TlaciarenGLS, value)
        End Set
    End Property

    ''' <summary>
    ''' The description and display name are looked up in the EcoSunDataRes resources under the
    ''' given keys, with the quoted texts as fallbacks. Unlike the printer strings above, this
    ''' property has no Size attribute, so it gets the default column length.
    ''' </summary>
    <DXLocalizedDescription(GetType(tNastaveniaEcoSunPocitac), "NastaveniaOpistNastaveniaEcoSunPocitacPredvolenaTlaciaren", "EcoSunDataRes", "Názov predvolenej tlačiarne")>
    <DXDisplayName(GetType(tNastaveniaEcoSunPocitac), "EcoSunDataRes", "PredvolenaTlaciaren", "Tlačiareň")>
    Public Property PredvolenaTlaciaren As String
        Get
            Return _predvolenaTlaciaren
        End Get
        Set(value As String)
            ' The backing field is declared after End Property on the same line, which VB allows.
            ' The setter still goes through SetPropertyValue, so changes are tracked like the
            ' other settings.
            SetPropertyValue(NameOf(PredvolenaTlaciaren), _predvolenaTlaciaren, value)
        End Set
    End Property : Private _predvolenaTlaciaren As String
#End Region

End Class
