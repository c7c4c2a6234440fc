' Defines an XPO persistent object that records one motor vehicle: identification, engine and
' weight data, consumption rates, odometer and tank readings, tax-related flags and enums, and
' references to its holder, kind, fuel, responsible person and depreciated asset. Most members are
' plain stored values written through SetPropertyValue, while SpzNazov and CelyNazovVozidla are
' PersistentAlias expressions that are evaluated in memory and can also be used in queries.
' AktualnyStavNadrze sums the kilometres from service trips and the fuel drawn for this vehicle,
' then hands both to SpocitajAktualnyStavNadrze, which applies the consumption rule. Vyuzitie
' reads usage records from a unit of work chosen by the non-persistent RokVyuzitie, so that
' property must be set before Vyuzitie is read whenever another year's data is wanted. The nested
' FieldsClass, reached through the shared Fields property that is created on first use, builds
' typed criteria operands for the stored properties.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports Validator, DevExpress.Data.Filtering
Imports System.ComponentModel, DevExpress.Xpo.Metadata

''' <summary>
''' These attributes tie the class to the SpotrebaElEn application type, mark its table as a
''' Ciselnik-type table, and give the two display names used for the table.
''' </summary>
<Aplikacia(eAplikaciaTyp.SpotrebaElEn)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Motorové vozidlo", "Motorové vozidlá")>
Public Class tMotoroveVozidlo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all instances and excluded from mapping by NonPersistent, so assigning a form type
    ''' here never changes the table schema or any saved row.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Like EditForm, this is a shared Type that is not persisted. It holds the grid form type for
    ''' the whole class, not for a single vehicle.
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Every construction, whether of a new vehicle or of one loaded by the session, creates a
    ''' fresh tMotoroveVozidloValidator and registers it globally before this object uses it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Whatever PridajValidator returns, rather than the new instance itself, is what
        ' InitValidator receives, so the global registration decides which validator object this
        ' vehicle ends up bound to.
        Dim validator = ValidatorGlobal.PridajValidator(New tMotoroveVozidloValidator)
        InitValidator(validator)
    End Sub

    ''' <summary>
    ''' The alias joins plate, one space and name, with null or empty parts replaced by ''. For
    ''' example, plate 'AB12' and name 'Van' give 'AB12 Van'; an empty plate with name 'Van' gives '
    ''' Van', and the separating space is always present.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(VozidloSpz),'',VozidloSpz),' ',IIf(IsNullOrEmpty(VozidloNazov),'',VozidloNazov))")>
    <ShowInGrid(InGrid.Predvolene), DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "SpzNazov", "ŠPZ+Názov")>
    Public ReadOnly Property SpzNazov As String
        Get
            ' EvaluateAlias runs the alias expression against the current in-memory values, so
            ' unsaved edits to VozidloSpz or VozidloNazov show up at once; a Nothing result
            ' becomes String.Empty instead of failing in ToString.
            Dim vysl = EvaluateAlias("SpzNazov")
            If Not (vysl Is Nothing) Then
                Return vysl.ToString
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Úložný objem
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "UloznyObjem", "Úložný objem")>
    Public Property UloznyObjem() As Decimal
        Get
            Return _uloznyObjem
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue writes the backing field and raises XPO's change notification so
            ' the object is marked modified and bound editors refresh. Every stored property below
            ' follows this same getter and setter pattern.
            SetPropertyValue(Of Decimal)(NameOf(UloznyObjem), _uloznyObjem, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal backing field: an unset value reads as 0, never Nothing.
    ''' </summary>
    Private _uloznyObjem As Decimal

    ''' <summary>
    ''' Nosnosť
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "Nosnost", "Nosnosť")>
    Public Property Nosnost() As Decimal
        Get
            Return _Nosnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Nosnost), _Nosnost, value)
        End Set
    End Property

    Private _Nosnost As Decimal

    ''' <summary>
    ''' ŠPZ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Size(10)>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloSpz", "ŠPZ")>
    Public Property VozidloSpz() As String
        Get
            Return _vozidloSpz
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloSpz), _vozidloSpz, value)
        End Set
    End Property

    ''' <summary>
    ''' Backs VozidloSpz, whose Size(10) attribute limits the database column to 10 characters. The
    ''' value also feeds SpzNazov, CelyNazovVozidla and LogString, so any change in its format shows
    ''' up in all three.
    ''' </summary>
    Private _vozidloSpz As String

    ''' <summary>
    ''' Názov
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloNazov", "Názov vozidla")>
    Public Property VozidloNazov() As String
        Get
            Return _vozidloNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloNazov), _vozidloNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Backs VozidloNazov, the second input to SpzNazov, CelyNazovVozidla and LogString; it has no
    ''' Size attribute, so it takes XPO's default string column length.
    ''' </summary>
    Private _vozidloNazov As String

    ''' <summary>
    ''' Typ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloTyp", "Typ vozidla")>
    Public Property VozidloTyp() As String
        Get
            Return _vozidloTyp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloTyp), _vozidloTyp, value)
        End Set
    End Property

    Private _vozidloTyp As String

    ''' <summary>
    ''' Objem motora
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DevExpress.Xpo.DisplayName("Objem motora")>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloObjemMotora", "Objem motora")>
    Public Property VozidloObjemMotora() As Decimal
        Get
            Return _vozidloObjemMotora
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloObjemMotora), _vozidloObjemMotora, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal, so engine volume accepts fractional values; it is stored as entered, with no unit
    ''' conversion in this class.
    ''' </summary>
    Private _vozidloObjemMotora As Decimal

    ''' <summary>
    ''' Výkon motora
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DevExpress.Xpo.DisplayName("Vykon motora")>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloVykonMotora", "Výkon motora")>
    Public Property VozidloVykonMotora() As Decimal
        Get
            Return _vozidloVykonMotora
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloVykonMotora), _vozidloVykonMotora, value)
        End Set
    End Property

    Private _vozidloVykonMotora As Decimal

    ''' <summary>
    ''' Hmotnosť vozidla
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DevExpress.Xpo.DisplayName("Hmotnost vozidla")>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloHmotnost", "Hmotnosť vozidla")>
    Public Property VozidloHmotnost() As Decimal
        Get
            Return _vozidloHmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloHmotnost), _vozidloHmotnost, value)
        End Set
    End Property

    Private _vozidloHmotnost As Decimal

    ''' <summary>
    ''' Hmotnosť vozidla súpravy
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DevExpress.Xpo.DisplayName("Hmotnost vozidla")>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloHmotnostSupravy", "Hmotnosť vozidla súpravy")>
    Public Property VozidloHmotnostSupravy() As Decimal
        Get
            Return _vozidloHmotnostSupravy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloHmotnostSupravy), _vozidloHmotnostSupravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from VozidloHmotnost; nothing in this class computes one from the other.
    ''' </summary>
    Private _vozidloHmotnostSupravy As Decimal

    ''' <summary>
    ''' Počet náprav
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DevExpress.Xpo.DisplayName("PocetNaprav")>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloPocetNaprav", "Počet náprav")>
    Public Property VozidloPocetNaprav() As Integer
        Get
            Return _vozidloPocetNaprav
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VozidloPocetNaprav), _vozidloPocetNaprav, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer axle count, defaulting to 0 when never set.
    ''' </summary>
    Private _vozidloPocetNaprav As Integer

    ''' <summary>
    ''' Priemerná spotreba
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
 <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloSpotrebaPriemer", "Priemerná spotreba")>
    Public Property VozidloSpotrebaPriemer() As Decimal
        Get
            Return _vozidloSpotrebaPriemer
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloSpotrebaPriemer), _vozidloSpotrebaPriemer, value)
        End Set
    End Property

    ''' <summary>
    ''' Average consumption per 100 km. SpocitajAktualnyStavNadrze multiplies it by kilometres
    ''' divided by 100 whenever PocitatSkutSp is False, so this is the rate the tank estimate
    ''' normally uses.
    ''' </summary>
    Private _vozidloSpotrebaPriemer As Decimal

    ''' <summary>
    ''' Priemerná spotreba v meste
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloSpotrebaMesto", "Priemerná spotreba v meste")>
    Public Property VozidloSpotrebaMesto() As Decimal
        Get
            Return _vozidloSpotrebaMesto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloSpotrebaMesto), _vozidloSpotrebaMesto, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored for display and editing only; the tank calculation in this class reads neither this
    ''' value nor VozidloSpotrebaIna.
    ''' </summary>
    Private _vozidloSpotrebaMesto As Decimal

    ''' <summary>
    ''' Priemerná spotreba iná
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloSpotrebaIna", "Priemerná spotreba iná")>
    Public Property VozidloSpotrebaIna() As Decimal
        Get
            Return _vozidloSpotrebaIna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloSpotrebaIna), _vozidloSpotrebaIna, value)
        End Set
    End Property

    Private _vozidloSpotrebaIna As Decimal

    ''' <summary>
    ''' VIN kód
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
   <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloVIN", "VIN kód")>
    Public Property VozidloVIN() As String
        Get
            Return _vozidloVIN
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloVIN), _vozidloVIN, value)
        End Set
    End Property

    Private _vozidloVIN As String

    ''' <summary>
    ''' Číslo motora
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
 <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloCisloMotora", "Číslo motora")>
    Public Property VozidloCisloMotora() As String
        Get
            Return _vozidloCisloMotora
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloCisloMotora), _vozidloCisloMotora, value)
        End Set
    End Property

    Private _vozidloCisloMotora As String

    ''' <summary>
    ''' Objem palivovej nádrže
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloObjemPhl", "Objem palivovej nádrže")>
    Public Property VozidloObjemPhl() As Integer
        Get
            Return _vozidloObjemPhl
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VozidloObjemPhl), _vozidloObjemPhl, value)
        End Set
    End Property

    ''' <summary>
    ''' Tank capacity as an Integer, so only whole units are stored. The tank estimate does not cap
    ''' its result at this value.
    ''' </summary>
    Private _vozidloObjemPhl As Integer

    ''' <summary>
    ''' Objem olejovej náplne
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloObjemOlej", "Objem olejovej náplne")>
    Public Property VozidloObjemOlej() As Decimal
        Get
            Return _vozidloObjemOlej
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VozidloObjemOlej), _vozidloObjemOlej, value)
        End Set
    End Property

    Private _vozidloObjemOlej As Decimal

    ''' <summary>
    ''' Typ mororového oleja
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloTypOlej", "Typ motorového oleja")>
    Public Property VozidloTypOlej() As String
        Get
            Return _vozidloTypOlej
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloTypOlej), _vozidloTypOlej, value)
        End Set
    End Property

    ''' <summary>
    ''' Free-text oil type with no length limit set here.
    ''' </summary>
    Private _vozidloTypOlej As String

    ''' <summary>
    ''' Rozmer disku
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloRozmerDisku", "Rozmer disku")>
    Public Property VozidloRozmerDisku() As String
        Get
            Return _vozidloRozmerDisku
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloRozmerDisku), _vozidloRozmerDisku, value)
        End Set
    End Property

    Private _vozidloRozmerDisku As String

    ''' <summary>
    ''' Rozmer pneumetiky
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloRozmerPneu", "Rozmer pneumetiky")>
    Public Property VozidloRozmerPneu() As String
        Get
            Return _vozidloRozmerPneu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VozidloRozmerPneu), _vozidloRozmerPneu, value)
        End Set
    End Property

    Private _vozidloRozmerPneu As String

    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloHs", "Priradené k HS")>
    Public Property VozidloHs() As tHS
        Get
            Return _vozidloHs
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)(NameOf(VozidloHs), _vozidloHs, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tHS object. FieldsClass exposes it as tHS.FieldsClass, so criteria can reach
    ''' the referenced object's own fields through this property.
    ''' </summary>
    Private _vozidloHs As tHS

    ''' <summary>
    ''' Služobné vozidlo
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloSluzobne", "Služobné vozidlo")>
    Public Property VozidloSluzobne() As Boolean
        Get
            Return _vozidloSluzobne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloSluzobne), _vozidloSluzobne, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean flags default to False for a new vehicle until they are set.
    ''' </summary>
    Private _vozidloSluzobne As Boolean

    ''' <summary>
    ''' Ťahač
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloTahac", "Ťahač")>
    Public Property VozidloTahac() As Boolean
        Get
            Return _vozidloTahac
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloTahac), _vozidloTahac, value)
        End Set
    End Property

    Private _vozidloTahac As Boolean

    ''' <summary>
    ''' Náves
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloNaves", "Náves")>
    Public Property VozidloNaves() As Boolean
        Get
            Return _vozidloNaves
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloNaves), _vozidloNaves, value)
        End Set
    End Property

    Private _vozidloNaves As Boolean

    ''' <summary>
    ''' Hybridný pohon
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloHybridnyPohon", "Hybridný pohon")>
    Public Property VozidloHybridnyPohon() As Boolean
        Get
            Return _vozidloHybridnyPohon
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloHybridnyPohon), _vozidloHybridnyPohon, value)
        End Set
    End Property

    Private _vozidloHybridnyPohon As Boolean

    ''' <summary>
    ''' Plynový pohon
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloPlynovyPohon", "Plynový pohon")>
    Public Property VozidloPlynovyPohon() As Boolean
        Get
            Return _vozidloPlynovyPohon
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloPlynovyPohon), _vozidloPlynovyPohon, value)
        End Set
    End Property

    Private _vozidloPlynovyPohon As Boolean

    ''' <summary>
    ''' Vodíkový pohon
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloVodikovyPohon", "Vodíkový pohon")>
    Public Property VozidloVodikovyPohon() As Boolean
        Get
            Return _vozidloVodikovyPohon
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloVodikovyPohon), _vozidloVodikovyPohon, value)
        End Set
    End Property

    Private _vozidloVodikovyPohon As Boolean

    ''' <summary>
    ''' Elektrický pohon
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloElektrickyPohon", "Elektrický pohon")>
    Public Property VozidloElektrickyPohon() As Boolean
        Get
            Return _vozidloElektrickyPohon
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloElektrickyPohon), _vozidloElektrickyPohon, value)
        End Set
    End Property

    Private _vozidloElektrickyPohon As Boolean

    ''' <summary>
    ''' Náhrada
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloNahradaPocitat", "Počítať náhradu")>
    Public Property VozidloNahradaPocitat() As Boolean
        Get
            Return _vozidloNahradaPocitat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VozidloNahradaPocitat), _vozidloNahradaPocitat, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain stored flag; nothing in this class reads it when computing values.
    ''' </summary>
    Private _vozidloNahradaPocitat As Boolean

    ''' <summary>
    ''' Stav tachometra
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloStavTachometer", "Stav odometra")>
    Public Property VozidloStavTachometer() As Integer
        Get
            Return _vozidloStavTachometer
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VozidloStavTachometer), _vozidloStavTachometer, value)
        End Set
    End Property

    ''' <summary>
    ''' Odometer reading as an Integer; it is kept apart from the kilometres AktualnyStavNadrze sums
    ''' from service trips.
    ''' </summary>
    Private _vozidloStavTachometer As Integer

    ''' <summary>
    ''' Dátum posledne evidencie tachometra
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloTachometerDatum", "Dátum stavu odometra")>
    Public Property VozidloTachometerDatum() As Date
        Get
            Return _vozidloTachometerDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(VozidloTachometerDatum), _vozidloTachometerDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset value is Date.MinValue rather than Nothing; code that
    ''' reads it must treat MinValue as meaning no date was recorded.
    ''' </summary>
    Private _vozidloTachometerDatum As Date

    ''' <summary>
    ''' Počet palív v nádrži
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloTachometerPhl", "Stav palivovej nádrže")>
    Public Property VozidloTachometerPhl() As Integer
        Get
            Return _vozidloTachometerPhl
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VozidloTachometerPhl), _vozidloTachometerPhl, value)
        End Set
    End Property

    ''' <summary>
    ''' Tank level recorded with the odometer reading. AktualnyStavNadrze converts it with CDec and
    ''' uses it as the starting level, so it is the base that trip consumption is subtracted from.
    ''' </summary>
    Private _vozidloTachometerPhl As Integer

    ''' <summary>
    ''' Dátum prvej evidencie
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloDatumPrvaEvidencia", "Dátum prvej evidencie")>
    Public Property VozidloDatumPrvaEvidencia() As Date
        Get
            Return _vozidloDatumPrvaEvidencia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(VozidloDatumPrvaEvidencia), _vozidloDatumPrvaEvidencia, value)
        End Set
    End Property

    ''' <summary>
    ''' Same value-type rule as the other dates: an unset value is Date.MinValue.
    ''' </summary>
    Private _vozidloDatumPrvaEvidencia As Date

    ''' <summary>
    ''' Vznik daňovej povinnosti
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloDatumVznikDanPov", "Dátum vzniku daňovej povinnosti")>
    Public Property VozidloDatumVznikDanPov() As Date
        Get
            Return _vozidloDatumVznikDanPov
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(VozidloDatumVznikDanPov), _vozidloDatumVznikDanPov, value)
        End Set
    End Property

    Private _vozidloDatumVznikDanPov As Date

    ''' <summary>
    ''' Zánik daňovej povinnosti
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
 <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloDatumZanikDanPov", "Dátum zániku daňovej povinnosti")>
    Public Property VozidloDatumZanikDanPov() As Date
        Get
            Return _vozidloDatumZanikDanPov
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(VozidloDatumZanikDanPov), _vozidloDatumZanikDanPov, value)
        End Set
    End Property

    ''' <summary>
    ''' Together with VozidloDatumVznikDanPov it bounds a period, but nothing in this class checks
    ''' that the end date falls after the start date.
    ''' </summary>
    Private _vozidloDatumZanikDanPov As Date

    ''' <summary>
    ''' Oslobodenie celý rok na dani z motorových vozidiel
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "dmvOslobodeneCelyRok", "Oslobodené celý rok od daňovej povinnosti")>
    Public Property DmvOslobodeneCelyRok() As Boolean
        Get
            Return _dmvOslobodeneCelyRok
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(DmvOslobodeneCelyRok), _dmvOslobodeneCelyRok, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored flag only; no computation in this class reads it.
    ''' </summary>
    Private _dmvOslobodeneCelyRok As Boolean

    ''' <summary>
    ''' Vozidlo v kombinovanej doprave
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "DmvKombinovanaDoprava", "Kombinovaná doprava")>
    Public Property DmvKombinovanaDoprava() As Boolean
        Get
            Return _dmvKombinovanaDoprava
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(DmvKombinovanaDoprava), _dmvKombinovanaDoprava, value)
        End Set
    End Property

    Private _dmvKombinovanaDoprava As Boolean
    ''' <summary>
    ''' Kategória vozidla
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "DmvKategoria", "Kategória vozidla")>
    Public Property DmvKategoria() As eDmvKategoria
        Get
            Return _dmvKategoria
        End Get
        Set(ByVal value As eDmvKategoria)
            SetPropertyValue(Of eDmvKategoria)(NameOf(DmvKategoria), _dmvKategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed property: an unset value holds the enum's zero value, and it is persisted as that
    ''' enum's underlying number.
    ''' </summary>
    Private _dmvKategoria As eDmvKategoria

    ''' <summary>
    ''' Druh karosérie
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "DmvKategoria", "Druh karosérie")>
    Public Property DruhKaroserie() As eDmvDruhKaroserie
        Get
            Return _druhKaroserie
        End Get
        Set(ByVal value As eDmvDruhKaroserie)

            SetPropertyValue(Of eDmvDruhKaroserie)(NameOf(DruhKaroserie), _druhKaroserie, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed backing field, defaulting to the enum's zero value.
    ''' </summary>
    Private _druhKaroserie As eDmvDruhKaroserie

    ''' <summary>
    ''' Typ hnacích náprav
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "TypHnacichNaprav", "Typ hnacích náprav")>
    Public Property TypHnacichNaprav() As eDmvTypHnacichNaprav
        Get
            Return _typHnacichNaprav
        End Get
        Set(ByVal value As eDmvTypHnacichNaprav)
            SetPropertyValue(Of eDmvTypHnacichNaprav)(NameOf(TypHnacichNaprav), _typHnacichNaprav, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed backing field, defaulting to the enum's zero value like the other enum
    ''' properties.
    ''' </summary>
    Private _typHnacichNaprav As eDmvTypHnacichNaprav

    ''' <summary>
    ''' Daňovník podľa paragarfu 3
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "DmvDanovnikPar3", "Daňovník podľa §3")>
    Public Property DmvDanovnikPar3() As eDmvParagraf3dan
        Get
            Return _dmvDanovnikPar3
        End Get
        Set(ByVal value As eDmvParagraf3dan)
            SetPropertyValue(Of eDmvParagraf3dan)(NameOf(DmvDanovnikPar3), _dmvDanovnikPar3, value)
        End Set
    End Property

    Private _dmvDanovnikPar3 As eDmvParagraf3dan

    ''' <summary>
    ''' Oslobodenie paragraf 4 písm. 1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "DmvOslobodeniePar4", "Oslobodenie podľa §4 písm.1")>
    Public Property DmvOslobodeniePar4() As eDmvParagraf4oslob
        Get
            Return _dmvOslobodeniePar4
        End Get
        Set(ByVal value As eDmvParagraf4oslob)
            SetPropertyValue(Of eDmvParagraf4oslob)(NameOf(DmvOslobodeniePar4), _dmvOslobodeniePar4, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed backing field, defaulting to the enum's zero value.
    ''' </summary>
    Private _dmvOslobodeniePar4 As eDmvParagraf4oslob

    ''' <summary>
    ''' Druh vozidla
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloDruh", "Druh vozidla")>
    Public Property VozidloDruh() As tDruhVozidla
        Get
            Return _vozidloDruh
        End Get
        Set(ByVal value As tDruhVozidla)
            SetPropertyValue(Of tDruhVozidla)(NameOf(VozidloDruh), _vozidloDruh, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tDruhVozidla object; FieldsClass.VozidloDruh lets criteria navigate into its
    ''' fields.
    ''' </summary>
    Private _vozidloDruh As tDruhVozidla

    ''' <summary>
    ''' Druh paliva
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
  <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "VozidloPalivo", "Druh paliva")>
    Public Property VozidloPalivo() As tPalivo
        Get
            Return _vozidloPalivo
        End Get
        Set(ByVal value As tPalivo)
            SetPropertyValue(Of tPalivo)(NameOf(VozidloPalivo), _vozidloPalivo, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a tPalivo object, also exposed for nested criteria through
    ''' FieldsClass.VozidloPalivo.
    ''' </summary>
    Private _vozidloPalivo As tPalivo

    ''' <summary>
    ''' Počítať skutočnú spotrebu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
 <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "PocitatSkutSp", "Počítať skutočnú spotrebu")>
    Public Property PocitatSkutSp() As Boolean

        Get
            Return _pocitatSkutSp
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PocitatSkutSp), _pocitatSkutSp, value)
        End Set

    End Property

    ''' <summary>
    ''' When True, SpocitajAktualnyStavNadrze ignores VozidloSpotrebaPriemer and uses the fixed rate
    ''' 11 per 100 km instead.
    ''' </summary>
    Private _pocitatSkutSp As Boolean


    ''' <summary>
    ''' Popisný názov vozidla
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <PersistentAlias("Concat(iif(IsNullOrEmpty(VozidloNazov),'',trim(VozidloNazov)), iif(IsNullOrEmpty(VozidloNazov),'',' '), iif(IsNullOrEmpty(VozidloSpz),'',trim(VozidloSpz)), iif(IsNullOrEmpty(VozidloSpz),'',' '))")>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "CelyNazovVozidla", "Celý názov vozidla")>
    <ShowInGrid(InGrid.Vsetky)>
    Public ReadOnly Property CelyNazovVozidla() As String
        Get
            ' The alias puts the trimmed name first and the trimmed plate second, each followed by
            ' a space, and skips both the part and its space when that source is null or empty.
            ' Name ' Van ' with plate 'AB12' gives 'Van AB12 ' with a trailing space. When both
            ' are empty the result is ''. ToString is called on the evaluated result directly.
            Return EvaluateAlias("CelyNazovVozidla").ToString
        End Get
    End Property

    ''' <summary>
    ''' Persisted Int64 number, defaulting to 0 for a new vehicle.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpEvidCislo", "Evidenčné číslo z VFP")>
    Public Property VfpEvidCislo() As Int64
        Get
            Return _VfpEvidCislo
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue(Of Int64)(NameOf(VfpEvidCislo), _VfpEvidCislo, value)
        End Set
    End Property
    Private _VfpEvidCislo As Int64

    ''' <summary>
    ''' Prepojenie na odpisom a majetkom
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Vsetky)>
    Public ReadOnly Property Majetok As tOdpisovanyMajetok
        Get
            ' Loaded lazily: the first read queries tOdpisovanyMajetok for the first asset whose
            ' Vozidlo is this object, and the result is kept in _Majetok. If no asset matches, the
            ' field stays Nothing and every later read runs the query again. If several match,
            ' FirstOrDefault returns whichever the query yields first.
            If _Majetok Is Nothing Then
                _Majetok = (From m As tOdpisovanyMajetok In Uow.Query(Of tOdpisovanyMajetok)()
                            Where m.Vozidlo Is Me
                            ).FirstOrDefault
            End If
            ' Once an asset has been found it is returned from the field for the life of this
            ' object; nothing in this class clears the field.
            Return _Majetok
        End Get
    End Property

    ''' <summary>
    ''' Cache for Majetok only. It is read-only and has no Persistent attribute, so XPO does not map
    ''' it.
    ''' </summary>
    Private _Majetok As tOdpisovanyMajetok


    ''' <summary>
    ''' Kto je zodpovedný pri vozidle - má právo prehliadzať ho
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ZodpovednaOsoba As tOsoba
        Get
            Return _zodpovednaOsoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)(NameOf(ZodpovednaOsoba), _zodpovednaOsoba, value)
        End Set
    End Property
    ''' <summary>
    ''' Reference to a tOsoba object, stored through the same SetPropertyValue pattern as the other
    ''' references.
    ''' </summary>
    Private _zodpovednaOsoba As tOsoba

    ''' <summary>
    ''' Non-persistent and held only in memory. Vyuzitie reads it on every access to decide which
    ''' year's unit of work to query, so it must be set before Vyuzitie is read.
    ''' </summary>
    <NonPersistent>
    Public Property RokVyuzitie As String

    ''' <summary>
    ''' Each read builds a new collection, and when RokVyuzitie is set it also opens a new unit of
    ''' work, so callers should keep the result rather than read the property repeatedly.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDmvVyuzitieVozidla))>
    Public ReadOnly Property Vyuzitie As XPCollectionSun
        Get
            ' Defaults to the vehicle's own unit of work; this is used whenever RokVyuzitie
            ' reports empty.
            Dim uowRoka As UnitOfWorkEcoSun = Uow
            If Not RokVyuzitie.IsEmpty Then
                Dim app As AppRok = Nothing
                ' When RokVyuzitie is a key in HlavneRoky and that year is not calendar-based, the
                ' year's unit of work is opened for the application in ROT.Aplikacia. In every
                ' other case, including a key that is missing, the else branch below runs.
                If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokVyuzitie, app) AndAlso Not app.JeKalendarny Then
                    uowRoka = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokVyuzitie, Uow.AplikaciaData.ROT.Aplikacia, "1")
                Else
                    ' This branch converts RokVyuzitie with CInt and opens a RocneFinancie unit of
                    ' work, so a non-numeric RokVyuzitie that was not found in HlavneRoky throws
                    ' here.
                    uowRoka = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokVyuzitie), eAplikaciaTyp.RocneFinancie, "1")
                End If
            End If
            ' Filtering by Oid through the ? parameter, rather than by the object itself, lets the
            ' criteria match rows in uowRoka even when that is a different session from the one
            ' that loaded this vehicle.
            Dim kolekcia As New XPCollectionSun(CType(uowRoka, DevExpress.Xpo.Session), GetType(tDmvVyuzitieVozidla), CriteriaOperator.Parse("Vozidlo.Oid = ?", Me.Oid))
            Return kolekcia
        End Get
    End Property

    ''' <summary>
    ''' Used as the log label. VB's + treats a Nothing string as empty, so a plate of Nothing with
    ''' name 'Van' gives ' Van'. Unlike the aliases, nothing is trimmed and the space is always
    ''' present.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return VozidloSpz + " " + VozidloNazov
        End Get
    End Property

    ''' <summary>
    ''' Holds the single shared FieldsClass instance for the class, created on first access through
    ''' Fields.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused by every caller. ReferenceEquals checks for
            ' Nothing by identity only.
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds typed criteria operands. Each property wraps its field name through GetNestedName,
    ''' which adds the prefix given to the propertyName constructor. For example, new
    ''' FieldsClass("Vozidlo").VozidloSpz yields the operand 'Vozidlo.VozidloSpz', while
    ''' Fields.VozidloSpz yields plain 'VozidloSpz'.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' The parameterless constructor gives operands without a prefix, which is what the shared
        ''' Fields instance uses.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Used when this class is reached from another object's FieldsClass; propertyName becomes
        ''' the path prefix for every operand built here.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' These constants must match the property names exactly, because criteria built from them
        ''' are resolved against the class metadata by name.
        ''' </summary>
        Public Const VozidloSpzFieldName As String = "VozidloSpz"
        Public Const VozidloNazovFieldName As String = "VozidloNazov"
        Public Const VozidloTypFieldName As String = "VozidloTyp"
        Public Const VozidloObjemMotoraFieldName As String = "VozidloObjemMotora"
        Public Const VozidloSpotrebaPriemerFieldName As String = "VozidloSpotrebaPriemer"
        Public Const VozidloSpotrebaMestoFieldName As String = "VozidloSpotrebaMesto"
        Public Const VozidloSpotrebaInaFieldName As String = "VozidloSpotrebaIna"
        Public Const VozidloVINFieldName As String = "VozidloVIN"
        Public Const VozidloCisloMotoraFieldName As String = "VozidloCisloMotora"
        Public Const VozidloObjemPhlFieldName As String = "VozidloObjemPhl"
        Public Const VozidloObjemOlejFieldName As String = "VozidloObjemOlej"
        Public Const VozidloTypOlejFieldName As String = "VozidloTypOlej"
        Public Const VozidloRozmerDiskuFieldName As String = "VozidloRozmerDisku"
        Public Const VozidloRozmerPneuFieldName As String = "VozidloRozmerPneu"
        Public Const VozidloSluzobneFieldName As String = "VozidloSluzobne"
        Public Const VozidloNahradaPocitatFieldName As String = "VozidloNahradaPocitat"
        Public Const VozidloStavTachometerFieldName As String = "VozidloStavTachometer"
        Public Const VozidloTachometerDatumFieldName As String = "VozidloTachometerDatum"
        Public Const VozidloTachometerPhlFieldName As String = "VozidloTachometerPhl"

        ''' <summary>
        ''' Each call returns a new OperandProperty, so operands can be combined into criteria
        ''' without sharing state.
        ''' </summary>
        Public ReadOnly Property VozidloSpz() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloSpzFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloTyp() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloTypFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloObjemMotora() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloObjemMotoraFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloSpotrebaPriemer() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloSpotrebaPriemerFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloSpotrebaMesto() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloSpotrebaMestoFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloSpotrebaIna() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloSpotrebaInaFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloVIN() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloVINFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloCisloMotora() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloCisloMotoraFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloObjemPhl() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloObjemPhlFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloObjemOlej() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloObjemOlejFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloTypOlej() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloTypOlejFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloRozmerDisku() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloRozmerDiskuFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloRozmerPneu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloRozmerPneuFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns the referenced type's own FieldsClass, prefixed with 'VozidloHs', so
        ''' Fields.VozidloHs can go on to name tHS fields. It uses a literal string instead of a
        ''' constant, so renaming the property means editing it here as well.
        ''' </summary>
        Public ReadOnly Property VozidloHs() As tHS.FieldsClass
            Get
                Return New tHS.FieldsClass(GetNestedName("VozidloHs"))
            End Get
        End Property


        Public ReadOnly Property VozidloSluzobne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloSluzobneFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloNahradaPocitat() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloNahradaPocitatFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloStavTachometer() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloStavTachometerFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloTachometerDatum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloTachometerDatumFieldName))
            End Get
        End Property

        Public ReadOnly Property VozidloTachometerPhl() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VozidloTachometerPhlFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Same nesting pattern as VozidloHs, for the tDruhVozidla reference.
        ''' </summary>
        Public ReadOnly Property VozidloDruh() As tDruhVozidla.FieldsClass
            Get
                Return New tDruhVozidla.FieldsClass(GetNestedName("VozidloDruh"))
            End Get
        End Property

        ''' <summary>
        ''' Same nesting pattern, for the tPalivo reference.
        ''' </summary>
        Public ReadOnly Property VozidloPalivo() As tPalivo.FieldsClass
            Get
                Return New tPalivo.FieldsClass(GetNestedName("VozidloPalivo"))
            End Get
        End Property

        Public Const CelyNazovVozidlaFieldName As String = "CelyNazovVozidla"
        ''' <summary>
        ''' Lets criteria use the CelyNazovVozidla alias expression by name, just as they use a
        ''' stored field.
        ''' </summary>
        Public ReadOnly Property CelyNazovVozidla() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelyNazovVozidlaFieldName))
            End Get
        End Property

        Public Const CerpaniePhmFieldName As String = "CerpaniePhm"
        Public ReadOnly Property CerpaniePhm() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CerpaniePhmFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Aktuálny stav nádrže
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <ShowInGrid(InGrid.Predvolene)>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "AktualnyStavNadrze", "Aktuálny stav nádrže")>
    Public ReadOnly Property AktualnyStavNadrze As Decimal
        Get
            ' Assumes the object's session is a UnitOfWorkSun; the CType throws an
            ' InvalidCastException if it is some other session type.
            Dim uowSun As UnitOfWorkSun = CType(Me.Session, UnitOfWorkSun)
            Dim vozidla As XPCollectionSun = New XPCollectionSun(uowSun, GetType(tMotoroveVozidlo))

            ' Passing True makes the query also see trips that have been created or changed in
            ' this session but not yet committed, so the estimate reflects unsaved edits.
            Dim kolekciaSluzCest As New XPQuery(Of tSluzobnaCesta)(uowSun, True)
            ' Total kilometres over all service trips whose SCVozidlo has this vehicle's Oid,
            ' converted to Integer with Convert.ToInt32.
            Dim sumaKm As Integer = Convert.ToInt32(Aggregate s In kolekciaSluzCest.Where(Function(k) k.SCVozidlo.Oid = Me.Oid) _
                                                        Into Sum(s.SCPocetKM))

            Dim kolekciaNakladSC As New XPQuery(Of tNakladSC)(uowSun, True)
            ' Total fuel drawn for this vehicle across tNakladSC records, read with the same
            ' in-transaction query as the trips.
            Dim sumaNakSC As Decimal = Aggregate nsc In kolekciaNakladSC.Where(Function(k) k.SCVozidlo.Oid = Me.Oid) _
                                           Into Sum(nsc.CerpaniePHL)
            Dim vysledokStavNadrze As Decimal = 0

            ' Vypočítam spotrebu na ktorú sa ide z aktuálneho stavu nádrže 
            If sumaKm > 0 Then
                ' This runs only when trips with kilometres exist. With no kilometres the property
                ' returns 0 rather than the stored VozidloTachometerPhl, even if fuel was drawn.
                Dim hodnotaStavuPHL As Decimal = CDec(Me.VozidloTachometerPhl)
                ' Example: VozidloTachometerPhl 40, 250 km, PocitatSkutSp False,
                ' VozidloSpotrebaPriemer 6 and 20 drawn gives 40 - 2.5*6 + 20 = 45.
                vysledokStavNadrze = Me.SpocitajAktualnyStavNadrze(hodnotaStavuPHL, Me, sumaKm, sumaNakSC)
            End If
            ' The value is already rounded in SpocitajAktualnyStavNadrze; rounding it again to 2
            ' places leaves it unchanged.
            Return Math.Round(vysledokStavNadrze, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes these child records owned by the vehicle, so XPO deletes them together with
    ''' it. The association name must match the one declared on the tNakladOstatnySC side.
    ''' </summary>
    <Aggregated>
    <Association("Vozidlo-OstatneNaklady", GetType(tNakladOstatnySC))>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "CerpaniePhm", "CerpaniePhm")>
    Public Overridable ReadOnly Property OstatNakladVozidla() As XPCollectionSun
        Get
            ' The name passed to GetCollection must equal the property name, or XPO cannot resolve
            ' the association member.
            Return CType(GetCollection("OstatNakladVozidla"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated collection of tNakladSC rows linked through 'Vozidlo-CerpaniePHL'. These rows are
    ''' the same type whose CerpaniePHL values AktualnyStavNadrze sums, although that sum filters by
    ''' SCVozidlo rather than by this association.
    ''' </summary>
    <Aggregated>
    <Association("Vozidlo-CerpaniePHL", GetType(tNakladSC))>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "CerpaniePHL", "Čerpanie PHL")>
    Public Overridable ReadOnly Property CerpaniePHL() As XPCollectionSun
        Get
            Return CType(GetCollection("CerpaniePHL"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association with tUloha, so maintenance tasks are deleted along with the vehicle.
    ''' </summary>
    <Aggregated>
    <Association("Vozidlo-Udrzba", GetType(tUloha))>
    <DXDisplayNameAttribute(GetType(tMotoroveVozidlo), "EcoSunDataRes", "Udrzba", "Údržba vozidla")>
    Public Overridable ReadOnly Property Udrzba() As XPCollectionSun
        Get
            Return CType(GetCollection("Udrzba"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Returns lastLevel - (km / 100) * rate + fuelDrawn, rounded to 2 places with midpoint values
    ''' rounded away from zero. Rate and flag come from in_MotoroveVozidlo, not from the instance
    ''' the method is called on. For example, 40, 250 km, PocitatSkutSp True and nothing drawn gives
    ''' 40 - 27.5 = 12.5. The result is not clamped, so it can go negative.
    ''' </summary>
    Public Function SpocitajAktualnyStavNadrze(ByVal in_PoslednyStavNadrze As Decimal, ByRef in_MotoroveVozidlo As tMotoroveVozidlo, ByVal in_PocetKM As Decimal, Optional ByVal in_CerpanePHL As Decimal = 0) As Decimal
        Dim sumaSpotreby As Decimal = 0 ' Počítaná spotreba od posledného stavu nádrže

        If in_MotoroveVozidlo.PocitatSkutSp Then
            ' Decimal division keeps the km/100 step exact: 250 km becomes 2.5, times the fixed 11
            ' gives 27.5.
            sumaSpotreby = (in_PocetKM / 100) * 11
        Else
            ' With PocitatSkutSp False the vehicle's average consumption is the rate; if it was
            ' never set it is 0, and the level then only rises by the fuel drawn.
            sumaSpotreby = (in_PocetKM / 100) * in_MotoroveVozidlo.VozidloSpotrebaPriemer
        End If

        Dim novyStavNadrze As Decimal = in_PoslednyStavNadrze - sumaSpotreby + in_CerpanePHL ' Aktuálny stav nádrže

        ' MidpointRounding.AwayFromZero turns 12.345 into 12.35 instead of the banker's-rounding
        ' result 12.34.
        Return Math.Round(novyStavNadrze, 2, MidpointRounding.AwayFromZero)
    End Function

End Class
