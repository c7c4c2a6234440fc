' Declares the stored fields of the abstract document class and a few derived read-only values,
' all backed by XPO persistence. Each stored setter goes through SetPropertyValue, so XPO tracks
' the change. The constructor registers a validator for the concrete runtime type. For a newly
' created document, AfterConstruction fills in the creating and responsible user and then applies
' defaults, unless application logic is switched off. OnLoaded takes a snapshot of the type and
' currency as loaded, so later code can compare against them. Each rich-text property mirrors its
' value into a paired plain-text property by name.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Linq
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Workflows

Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie


#Region " Table columns"

    ''' <summary>
    ''' Because the class is MustInherit, Me.GetType() always returns the concrete subclass, so the
    ''' validator is built and registered for that subclass rather than for tDoklad. PridajValidator
    ''' returns the registered ValidatorBase, and InitValidator attaches it to this instance.
    ''' Validation therefore exists from construction onward, for both new and loaded objects.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim validator As ValidatorBase
        validator = ValidatorGlobal.PridajValidator(New tDokladValidator(Me.GetType()))

        InitValidator(validator)

    End Sub

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Koeficient1", "Koeficient 1"),
     GroupField("Príznaky")>
    Public Property Koeficient1() As Decimal
        Get
            Return _koeficient1
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue is the XPO setter. It stores the value in the backing field and
            ' raises a change notification only when the value differs, which marks the object for
            ' saving in the session. Every stored property in this class uses the same pattern.
            SetPropertyValue(Of Decimal)("Koeficient1", _koeficient1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Koeficient2", "Koeficient 2"),
     GroupField("Príznaky")>
    Public Property Koeficient2() As Decimal
        Get
            Return _koeficient2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Koeficient2", _koeficient2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VyberTemp", "Výber"),
     GroupField("Príznaky")>
    Public Property VyberTemp() As Boolean
        Get
            Return _vyberTemp
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyberTemp", _vyberTemp, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for objects loaded from the
    ''' database. Defaults set here therefore never overwrite saved data.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        ' When application logic is switched off, the new object keeps no creator, no responsible
        ' user and none of the defaults below. Code that creates documents in that mode must set
        ' them itself.
        If AplikacnaLogikaVypnuta = True Then Return

        ' The current user is resolved through Uow, so the stored reference belongs to this
        ' object's own session. Both Vytvoril and Zodpovedny start as the same user, and the user
        ' is resolved separately for each.
        Me.Vytvoril = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        Me.Zodpovedny = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)

        ' These two defaults run after the user fields are assigned, and only on the construction
        ' path, never on load.
        Me.NastavDph68d(False)
        Me.NastavDefaultKoeficient1()
    End Sub


#Region " Properties"

    ''' <summary>
    ''' Size(30) limits the stored column to 30 characters. ShowInGrid(InGrid.Nie) keeps the field
    ''' out of grid views even though it is persisted.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CtrlF8", "CtrlF8"),
     GroupField("Príznaky"),
     ShowInGrid(InGrid.Nie),
     Size(30)>
    Public Property CtrlF8() As String
        Get
            Return _ctrlF8
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CtrlF8", _ctrlF8, value)
        End Set
    End Property

    ''' <summary>
    ''' DphVypocet and DphVypocetPF are independent stored enum values. Nothing in this class copies
    ''' one into the other.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphVypocet", "DPH výpočet"),
     GroupField("Príznaky")>
    Public Property DphVypocet() As eDphVypocet
        Get
            Return _dphVypocet
        End Get
        Set(ByVal value As eDphVypocet)
            SetPropertyValue("DphVypocet", _dphVypocet, value)
        End Set
    End Property

#Region "Príznaky pre PF"
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PriznakPF", "Príznak PF"),
     GroupField("Príznaky")>
    Public Property PriznakPF() As Boolean
        Get
            Return _priznakPF
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PriznakPF", _priznakPF, value)
        End Set
    End Property
#End Region

#Region "Príznaky pre OBJ"
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PriznakOBJ", "Príznak OBJ"),
     GroupField("Príznaky")>
    Public Property PriznakOBJ() As Boolean
        Get
            Return _priznakOBJ
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PriznakOBJ", _priznakOBJ, value)
        End Set
    End Property
#End Region

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphVypocetPF", "DPH výpočet na PF"),
     GroupField("Príznaky")>
    Public Property DphVypocetPF() As eDphVypocet
        Get
            Return _dphVypocetPF
        End Get
        Set(ByVal value As eDphVypocet)
            SetPropertyValue("DphVypocetPF", _dphVypocetPF, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "JeKorekcnaPolozka", "Je korekčná položka"),
     GroupField("Príznaky")>
    Public Property JeKorekcnaPolozka() As Boolean
        Get
            Return _jeKorekcnaPolozka
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("JeKorekcnaPolozka", _jeKorekcnaPolozka, value)
        End Set
    End Property

    ''' <summary>
    ''' OidReport is NonPersistent and has no column of its own. It exposes the object's Oid under a
    ''' separate name that is forced visible in grids (PovinneVidiet), so reports and grids can show
    ''' the key without touching Oid itself.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "OidReport", "Oid v reporte"),
    ShowInGrid(InGrid.PovinneVidiet),
    MemberDesignTimeVisibility,
    NonPersistent>
    Public ReadOnly Property OidReport() As Guid
        Get
            Return MyBase.Oid
        End Get
    End Property

    ''' <summary>
    ''' CisloOP is stored with a 250-character limit and is hidden from grids.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CisloOP", "Číslo OP"),
     GroupField("Kategorizácia"),
     ShowInGrid(InGrid.Nie),
     Size(250)>
    Public Property CisloOP() As String
        Get
            Return _CisloOP
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloOP", _CisloOP, value)
        End Set
    End Property

    'Číslo objednávky odberateľa, tlačí sa na faktúre.
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloExternejOBJ", "Číslo externej OBJ"),
    GroupField("Čísla"),
    NekopirovatAttribute,
    System.ComponentModel.[Description]("Číslo objednávky odberateľa" & vbCrLf & "Bude sa tlačit na faktúre"),
    Size(SizeAttribute.Unlimited)>
    Public Property CisloExternejOBJ() As String
        Get
            Return _cisloExternejOBJ
        End Get
        Set(ByVal Value As String)
            ' Size(SizeAttribute.Unlimited) maps this field to an unlimited-length text column, so
            ' long external order numbers are not cut off.
            SetPropertyValue(Of String)("CisloExternejOBJ", _cisloExternejOBJ, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Vytvoril", "Vytvoril")>
    Public Property Vytvoril() As tUzivatel
        Get
            Return _vytvoril
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Vytvoril", _vytvoril, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VytvorilFA", "Vytvoril FA")>
    Public Property VytvorilFA() As tUzivatel
        Get
            Return _vytvorilFA
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("VytvorilFA", _vytvorilFA, value)
        End Set
    End Property

    ''' <summary>
    ''' Prevzal has no DXDisplayName, so the UI falls back to the property name. Its value is
    ''' limited to 100 characters.
    ''' </summary>
    <Size(100)>
    Public Property Prevzal() As String
        Get
            Return _prevzal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Prevzal", _prevzal, value)
        End Set
    End Property

    ' Dopravca meno
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DopravcaMeno", "Dopravca meno"),
     Size(100)>
    Public Property DopravcaMeno() As String
        Get
            Return _dopravcaMeno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DopravcaMeno", _dopravcaMeno, value)
        End Set
    End Property

    ' Dopravca mobil
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DopravcaMobil", "Dopravca mobil"),
     Size(100)>
    Public Property DopravcaMobil() As String
        Get
            Return _dopravcaMobil
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DopravcaMobil", _dopravcaMobil, value)
        End Set
    End Property

    'Kontrola prevzatia materialu
    Public Property KontrolaPrevzatiaMaterialu() As EnumKontrolaPrevzalMaterial
        Get
            Return _kontrolaPrevzatiaMaterialu
        End Get
        Set(value As EnumKontrolaPrevzalMaterial)
            ' KontrolaPrevzatiaMaterialu and DatumPrevzatia are stored independently. Setting one
            ' does not update the other.
            SetPropertyValue(Of EnumKontrolaPrevzalMaterial)("KontrolaPrevzatiaMaterialu", _kontrolaPrevzatiaMaterialu, value)
        End Set
    End Property

    'DatumPrevzatia
    Public Property DatumPrevzatia() As Date
        Get
            Return _datumPrevzatia
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumPrevzatia", _datumPrevzatia, value)
        End Set
    End Property

    ''' <summary>
    ''' Poznamka2 is capped at 255 characters.
    ''' </summary>
    <Size(255)>
    Public Property Poznamka2() As String
        Get
            Return _poznamka2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka2", _poznamka2, value)
        End Set
    End Property

    ''' <summary>
    ''' The XPO attribute NoForeignKey stores the reference to the mobile device without a database
    ''' foreign-key constraint. Deleting the device row is then not blocked by documents that still
    ''' point to it.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VytvorilZdroj", "Vytvoril zdroj")>
    <NoForeignKey, Nekopirovat>
    Public Property VytvorilZdroj() As tMobilneZariadenia
        Get
            Return _vytvorilZdroj
        End Get
        Set(ByVal value As tMobilneZariadenia)
            SetPropertyValue(Of tMobilneZariadenia)("VytvorilZdroj", _vytvorilZdroj, value)
        End Set
    End Property

    ''' <summary>
    ''' XPDelayedProperty holds a value that XPO loads only on first access, not together with the
    ''' document. This keeps large RTF content out of list queries. The string in
    ''' Delayed("TextVrchnyData") must match this field's name exactly, so rename both together.
    ''' </summary>
    Private TextVrchnyData As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextVrchny", "Text vrchný"),
     GroupField("Texty"),
     RtfObsahAttribute,
     Size(SizeAttribute.Unlimited),
     Delayed("TextVrchnyData")>
    Public Property TextVrchny() As String
        Get
            Return CType(TextVrchnyData.Value, String)
        End Get
        Set(ByVal value As String)
            ' The RTF value is stored first. SetRtfText then writes into the property named
            ' "TextVrchnyText", which is presumably the plain-text counterpart. If that string
            ' stops matching a property name, the companion text is no longer kept in step.
            TextVrchnyData.Value = value
            SetRtfText("TextVrchnyText", value)
        End Set
    End Property

    ''' <summary>
    ''' The plain-text companion's setter writes only to its own delayed field and calls nothing
    ''' back. Assigning it therefore causes no loop, but it also leaves the RTF value unchanged.
    ''' </summary>
    Private TextVrchnyDataText As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextVrchnyText", "Text vrchný text"),
     GroupField("Texty"),
     Size(SizeAttribute.Unlimited),
     Delayed("TextVrchnyDataText")>
    Public Property TextVrchnyText() As String
        Get
            Return CType(TextVrchnyDataText.Value, String)
        End Get
        Set(ByVal value As String)
            TextVrchnyDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' TextSpodny follows the same pattern as TextVrchny, pairing its RTF value with TextSpodnyText
    ''' through SetRtfText.
    ''' </summary>
    Private TextSpodnyData As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextSpodny", "Text spodný"),
     GroupField("Texty"),
     RtfObsahAttribute,
     Size(SizeAttribute.Unlimited),
     Delayed("TextSpodnyData")>
    Public Property TextSpodny() As String
        Get
            Return CType(TextSpodnyData.Value, String)
        End Get
        Set(ByVal value As String)
            TextSpodnyData.Value = value
            SetRtfText("TextSpodnyText", value)
        End Set
    End Property

    Private TextSpodnyDataText As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextSpodnyText", "Text spodný text"),
     GroupField("Texty"),
     Size(SizeAttribute.Unlimited),
     Delayed("TextSpodnyDataText")>
    Public Property TextSpodnyText() As String
        Get
            Return CType(TextSpodnyDataText.Value, String)
        End Get
        Set(ByVal value As String)
            TextSpodnyDataText.Value = value
        End Set
    End Property

#Region "DL"

    ''' <summary>
    ''' The DL texts are a separate pair of RTF and plain-text fields with the same delayed loading
    ''' and SetRtfText mirroring. They are independent of the general TextVrchny and TextSpodny
    ''' values.
    ''' </summary>
    Private TextVrchnyDLData As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextVrchnyDL", "Text vrchný na DL"),
     GroupField("Texty"),
     RtfObsahAttribute,
     Size(SizeAttribute.Unlimited),
     Delayed("TextVrchnyDLData")>
    Public Property TextVrchnyDL() As String
        Get
            Return CType(TextVrchnyDLData.Value, String)
        End Get
        Set(ByVal value As String)
            TextVrchnyDLData.Value = value
            ' The target name "TextVrchnyDLText" must match the property declared below.
            SetRtfText("TextVrchnyDLText", value)
        End Set
    End Property

    Private TextVrchnyDLDataText As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextVrchnyDLText", "Text vrchný text na DL"),
     GroupField("Texty"),
     Size(SizeAttribute.Unlimited),
     Delayed("TextVrchnyDLDataText")>
    Public Property TextVrchnyDLText() As String
        Get
            Return CType(TextVrchnyDLDataText.Value, String)
        End Get
        Set(ByVal value As String)
            TextVrchnyDLDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' The lower DL text mirrors into TextSpodnyDLText in the same way.
    ''' </summary>
    Private TextSpodnyDLData As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextSpodnyDL", "Text spodný na DL"),
     GroupField("Texty"),
     RtfObsahAttribute,
     Size(SizeAttribute.Unlimited),
     Delayed("TextSpodnyDLData")>
    Public Property TextSpodnyDL() As String
        Get
            Return CType(TextSpodnyDLData.Value, String)
        End Get
        Set(ByVal value As String)
            TextSpodnyDLData.Value = value
            ' As with the other RTF setters, the delayed RTF value is written before the
            ' plain-text companion is derived from it.
            SetRtfText("TextSpodnyDLText", value)
        End Set
    End Property

    Private TextSpodnyDLDataText As New XPDelayedProperty
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TextSpodnyDLText", "Text spodný text na DL"),
     GroupField("Texty"),
     Size(SizeAttribute.Unlimited),
     Delayed("TextSpodnyDLDataText")>
    Public Property TextSpodnyDLText() As String
        Get
            Return CType(TextSpodnyDLDataText.Value, String)
        End Get
        Set(ByVal value As String)
            TextSpodnyDLDataText.Value = value
        End Set
    End Property

    Private PoznamkaData As New XPDelayedProperty

#End Region

    ''' <summary>
    ''' Persistent("Kat1") maps this property to the column Kat1 rather than to the property name.
    ''' Renaming the property leaves the database column unchanged, and Kategoria2 to Kategoria6
    ''' follow the same Kat2 to Kat6 scheme.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria1", "Kategória 1"),
     GroupField("Kategorizácia"),
     Persistent("Kat1")>
    Public Property Kategoria1() As tKategoriaDokladu
        Get
            Return _kategoria1
        End Get
        Set(ByVal value As tKategoriaDokladu)
            SetPropertyValue("Kategoria1", _kategoria1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria2", "Kategória 2"),
     GroupField("Kategorizácia"),
     Persistent("Kat2")>
    Public Property Kategoria2() As tKategoriaDokladu
        Get
            Return _kategoria2
        End Get
        Set(ByVal value As tKategoriaDokladu)
            SetPropertyValue("Kategoria2", _kategoria2, value)
        End Set
    End Property

    ''' <summary>
    ''' Each of the six category slots is an independent reference to tKategoriaDokladu. Nothing
    ''' here prevents the same category from appearing in several slots.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria3", "Kategória 3"),
     GroupField("Kategorizácia"),
     Persistent("Kat3")>
    Public Property Kategoria3() As tKategoriaDokladu
        Get
            Return _kategoria3
        End Get
        Set(ByVal value As tKategoriaDokladu)
            SetPropertyValue("Kategoria3", _kategoria3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria4", "Kategória 4"),
     GroupField("Kategorizácia"),
     Persistent("Kat4")>
    Public Property Kategoria4() As tKategoriaDokladu
        Get
            Return _kategoria4
        End Get
        Set(ByVal value As tKategoriaDokladu)
            SetPropertyValue("Kategoria4", _kategoria4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria5", "Kategória 5"),
     GroupField("Kategorizácia"),
     Persistent("Kat5")>
    Public Property Kategoria5() As tKategoriaDokladu
        Get
            Return _kategoria5
        End Get
        Set(ByVal value As tKategoriaDokladu)
            SetPropertyValue("Kategoria5", _kategoria5, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria6", "Kategória 6"),
     GroupField("Kategorizácia"),
     Persistent("Kat6")>
    Public Property Kategoria6() As tKategoriaDokladu
        Get
            Return _kategoria6
        End Get
        Set(ByVal value As tKategoriaDokladu)
            SetPropertyValue("Kategoria6", _kategoria6, value)
        End Set
    End Property

    ''' <summary>
    ''' Oddelenie also uses NoForeignKey, so the stored department reference has no database
    ''' constraint behind it.
    ''' </summary>
    <NoForeignKey,
    GroupField("Kategorizácia")>
    Public Property Oddelenie As tOddelenie
        Get
            Return _oddelenie
        End Get
        Set(ByVal value As tOddelenie)
            SetPropertyValue(Of tOddelenie)("Oddelenie", _oddelenie, value)
        End Set
    End Property

    '********** Objem *************
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Objem", "Objem (m3)"),
     GroupField("Rozvoz")>
    Public Property Objem() As Decimal
        Get
            ' Objem, Hmotnost and Plocha are values entered and stored directly on the document.
            ' None of them is computed from the items.
            Return _objem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Objem", _objem, value)
        End Set
    End Property

    '********** Hmotnost *************

    <PersistentAlias("[Polozky].Sum(iif(IsNull(SkladKarta), 0m, (Prijem_mj + Vydaj_mj) * SkladKarta.Katalog.Hmotnost))")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "HmotnostAkoMnozstvoPolozkyKratKatalogHmotnost", "Hmotnosť")>
    Public ReadOnly Property HmotnostAkoMnozstvoPolozkyKratKatalogHmotnost() As Decimal
        Get
            ' EvaluateAlias evaluates the PersistentAlias expression over Polozky. An item with no
            ' SkladKarta adds 0. Any other item adds (Prijem_mj + Vydaj_mj) times the catalog
            ' weight. For example, one item with Prijem_mj 0, Vydaj_mj 3 and weight 2.5 adds 7.5,
            ' and a second item without a card adds 0, giving 7.5. The 0m literal keeps the result
            ' Decimal, which matches the DirectCast.
            Return DirectCast(EvaluateAlias("HmotnostAkoMnozstvoPolozkyKratKatalogHmotnost"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Hmotnost", "Hmotnosť (kg)"),
     GroupField("Rozvoz")>
    Public Property Hmotnost() As Decimal
        Get
            ' This stored Hmotnost is separate from the computed alias above. Nothing in this
            ' class copies the computed weight into it.
            Return _hmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Hmotnost", _hmotnost, value)
        End Set
    End Property

    '********** Plocha *************
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Plocha", "Plocha (m2)"),
     GroupField("Rozvoz")>
    Public Property Plocha() As Decimal
        Get
            Return _plocha
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Plocha", _plocha, value)
        End Set
    End Property

    ' Trvanie vykladky v minutach
    ''' <summary>
    ''' The duration is a Decimal in minutes, so fractional values such as 7.5 are kept as they are.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TrvanieVykladkyVMin", "Trvanie vykládky (min.)"),
     GroupField("Rozvoz"),
     Description("Trvanie vykládky v minútach" & vbCrLf & "Údaj je dôležitý pri plánovaní rozvozov")>
    Public Property TrvanieVykladkyVMin() As Decimal
        Get
            Return _trvanieVykladkyVMin
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("TrvanieVykladkyVMin", _trvanieVykladkyVMin, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "NezobrazitVSkeneri", "Nezobrazovať doklad v skeneri")>
    Public Property NezobrazitVSkeneri() As Boolean
        Get
            ' NezobrazitVSkeneri is a plain stored flag. No logic in this class reads it.
            Return _nezobrazitVSkeneri
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NezobrazitVSkeneri", _nezobrazitVSkeneri, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO calls OnLoaded after an existing object is read from the database, so _TypPred and
    ''' MenaPred record the type and currency as they were saved. For a new object this override
    ''' does not run, so TypPred keeps its default value until the document is loaded again.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()

        _TypPred = Me.Typ
        MenaPred = Mena
    End Sub

    Public ReadOnly Property ZakazkaPred As tPripad
        Get
            ' The previous value of Zakazka is asked for by property name, with Nothing as the
            ' second argument. If the string no longer matches the property, this lookup goes
            ' stale.
            Return Me.GetOldValue("Zakazka", Nothing)
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "StaryTyp", "Starý typ"),
     Size(100),
     GroupField("Typ pred zmenou")>
    Public Property StaryTyp() As String
        Get
            ' StaryTyp, ZmenuVykonal, StareCisloFa and StareCisloDL are ordinary stored fields
            ' grouped under the type-change heading. Nothing in this class fills them in.
            Return _StaryTyp
        End Get
        Set(ByVal value As String)
            SetPropertyValue("StaryTyp", _StaryTyp, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZmenuVykonal", "Zmenu vykonal"),
     Size(40),
     GroupField("Typ pred zmenou")>
    Public Property ZmenuVykonal() As String
        Get
            Return _zmenuVykonal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ZmenuVykonal", _zmenuVykonal, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "StareCisloFa", "Staré číslo Fa"),
     ShowInGrid(InGrid.Nie), GroupField("Typ pred zmenou")>
    Public Property StareCisloFa() As Long
        Get
            Return _StareCisloFa
        End Get
        Set(ByVal value As Long)
            ' StareCisloFa and StareCisloDL are Long and hidden from grids, so they default to 0
            ' until something assigns them.
            SetPropertyValue("StareCisloFa", _StareCisloFa, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "StareCisloDL", "Staré číslo DL"),
     ShowInGrid(InGrid.Nie), GroupField("Typ pred zmenou")>
    Public Property StareCisloDL() As Long
        Get
            Return _StareCisloDL
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("StareCisloDL", _StareCisloDL, value)
        End Set
    End Property

    ''' <summary>
    ''' TypPred has no setter. Within this class, only OnLoaded assigns _TypPred, so it reflects the
    ''' type at load time rather than the current Typ.
    ''' </summary>
    Public ReadOnly Property TypPred() As tDokladTyp
        Get
            Return _TypPred
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VlastnyBU", "Vlastný BU")>
    Public Property VlastnyBU() As tBankovyUcet
        Get
            ' VlastnyBU and BankovyUcet are two separate tBankovyUcet references. Nothing here
            ' checks which organization either account belongs to.
            Return _vlastnyBU
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue("VlastnyBU", _vlastnyBU, value)
        End Set
    End Property

#Region " Bankove ucty partnera"

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "BankovyUcet", "Bankový účet")>
    Public Property BankovyUcet() As tBankovyUcet
        Get
            Return _bankovyUcet
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue("BankovyUcet", _bankovyUcet, value)
        End Set
    End Property

#End Region

    <NoForeignKey,
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Doprava", "Doprava")>
    Public Property Doprava() As tDoprava
        Get
            ' Doprava is stored without a database foreign-key constraint, because of
            ' NoForeignKey.
            Return _doprava
        End Get
        Set(ByVal value As tDoprava)
            SetPropertyValue("Doprava", _doprava, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    Public Property Zamestnanec As tOsoba
        Get
            ' Zamestnanec and Osoba both reference tOsoba but are stored independently. Either can
            ' be empty or point to the same person.
            Return _zamestnanec
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tOsoba
        Get
            Return _osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue("Osoba", _osoba, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _zariadenie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Partner", "Partner"),
    GroupField("Kategorizácia")>
    Public Property Partner() As tOrganizacia
        Get
            Return _partner
        End Get
        Set(ByVal value As tOrganizacia)
            ' Setting Partner here does not change Prevadzka, FakturacnaAdresa or AdresaDorucenia.
            ' Those references are each stored on their own.
            SetPropertyValue("Partner", _partner, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka() As tPrevadzka
        Get
            Return _prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue("Prevadzka", _prevadzka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "FakturacnaAdresa", "Fakturačná adresa"),
     GroupField("Adresy")>
    Public Property FakturacnaAdresa() As tAdresa
        Get
            Return _FakturacnaAdresa
        End Get
        Set(ByVal value As tAdresa)
            ' The billing and delivery addresses are independent references. Nothing prevents both
            ' from pointing to the same tAdresa.
            SetPropertyValue("FakturacnaAdresa", _FakturacnaAdresa, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "AdresaDorucenia", "Adresa doručenia"),
     GroupField("Adresy")>
    Public Property AdresaDorucenia() As tAdresa
        Get
            Return _AdresaDorucenia
        End Get
        Set(ByVal value As tAdresa)
            SetPropertyValue("AdresaDorucenia", _AdresaDorucenia, value)
        End Set
    End Property

#End Region

End Class
