Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Dbf.Import



''' <summary>
''' Persistent subclass of tUloha. The custom attributes set its singular and plural captions, mark
''' it as not a catalogue table and scope it to one application type. The inherited task members
''' Datum, Termin, Dokoncene, Zariadenie and Cena drive most of the logic below.
''' </summary>
<NazovTabulky("Prehliadka", "Prehliadky"), TypTabulky(TypTabulkyAttribute.Ciselnik.False)>
<Aplikacia(eAplikaciaTyp.SpravaPreZakaznikov)>
Public Class tPrehliadka
    Inherits tUloha

    ''' <summary>
    ''' Shared form types for editing and listing this class. Because they are Shared, one
    ''' assignment applies to every instance. This class only declares them.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type

    Private _vtz As Boolean

#Region "Konštruktor a Destruktor"
    ''' <summary>
    ''' XPO calls this constructor both for new objects and for objects loaded from the database,
    ''' and loaded values are assigned afterwards. The defaults set here therefore only survive on
    ''' newly created records.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        _vtz = False
        ' A new record starts with TypReviznejSpravy = 1 rather than the Integer default 0. Loaded
        ' records keep whatever value is stored.
        _typReviznejSpravy = 1
    End Sub

#End Region

#Region "Properties"

#Region "Prehliadka"
    Private _druhVtz As EnumDruhVTZ
    <Persistent()> _
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return Me._druhVtz
        End Get
        Set(ByVal value As EnumDruhVTZ)
            ' Every setter in this class goes through SetPropertyValue, so a real change raises
            ' change notification and reaches OnChanged below with the property name as a string.
            ' Renaming a property must keep the string passed here in step with the names tested
            ' in OnChanged.
            SetPropertyValue("DruhVtz", Me._druhVtz, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-valued type kept separately from the DruhPrehliadky reference. OnSaving never
    ''' overwrites it, so it holds whatever the user or caller set.
    ''' </summary>
    Private _TypPrehliadky As EnumDruhPrehliadky

    <Persistent>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TypPrehliadky", "Typ prehliadky")>
    Public Property TypPrehliadky As EnumDruhPrehliadky
        Get
            Return _TypPrehliadky
        End Get
        Set(value As EnumDruhPrehliadky)
            SetPropertyValue("TypPrehliadky", Me._TypPrehliadky, value)
        End Set
    End Property



    ''' <summary>
    ''' OnSaving overwrites this reference with DefiniciaPrehliadky.Definicia.DruhPrehliadky on
    ''' every save whenever a definition is linked. A manual value sticks only on records without a
    ''' definition.
    ''' </summary>
    Private _druhPrehliadky As tDruhPrehliadky
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DruhPrehliadky", "Druh prehliadky")>
    Public Property DruhPrehliadky As tDruhPrehliadky
        Get
            Return Me._druhPrehliadky
        End Get
        Set(ByVal value As tDruhPrehliadky)
            SetPropertyValue("DruhPrehliadky", Me._druhPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Free-text performer field, independent of the VykonavatelPrehliadky reference, which
    ''' OnSaving fills from the definition.
    ''' </summary>
    Private _vykonavatel As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Vykonavatel", "Vykonávateľ")>
    Public Property Vykonavatel As String
        Get
            Return Me._vykonavatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Vykonavatel", Me._vykonavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving replaces this with the definition's VykonavatelPrehliadky whenever
    ''' DefiniciaPrehliadky is set, so edits to it on such records are lost at the next save.
    ''' </summary>
    Private _vykonavatelPrehliadky As tVykonavatelPrehliadky
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Vykonavatelprehliadky", "Vykonávateľ prehliadky")>
    Public Property VykonavatelPrehliadky As tVykonavatelPrehliadky
        Get
            Return Me._vykonavatelPrehliadky
        End Get
        Set(ByVal value As tVykonavatelPrehliadky)
            SetPropertyValue("VykonavatelPrehliadky", Me._vykonavatelPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 100 characters by the Size attribute. OnSaving fills it from the definition's
    ''' Popis only while it is Nothing or empty, so a text typed by the user is never replaced.
    ''' </summary>
    Private _popisPrehliadky As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisPrehliadky", "Popis prehliadky")>
    <Size(100)>
    Public Property PopisPrehliadky As String
        Get
            Return Me._popisPrehliadky
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisPrehliadky", Me._popisPrehliadky, value)
        End Set
    End Property


    ''' <summary>
    ''' Central link for scheduling. It supplies Interval and NasledujuciTermin, the values OnSaving
    ''' copies, and the Interval and Mierka used by PrepocitajTerminNasledujucejPrehliadky. Records
    ''' are grouped by reference equality on this property when the next term is recalculated.
    ''' </summary>
    Private _definiciaPrehliadky As tDefiniciaPrehliadky
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DefiniciaPrehliadky", "Definícia prehliadky")>
    <ClearReference()>
    Public Property DefiniciaPrehliadky As tDefiniciaPrehliadky
        Get
            Return Me._definiciaPrehliadky
        End Get
        Set(ByVal value As tDefiniciaPrehliadky)
            SetPropertyValue("DefiniciaPrehliadky", Me._definiciaPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Reads the interval from the linked definition. It returns 0 when no definition is linked,
    ''' which makes NasledujuciTermin equal to Datum.
    ''' </summary>
    <ShowInGrid(InGrid.Nothing)>
    <NonPersistent()>
    Public ReadOnly Property Interval As Integer
        Get
            Return If(DefiniciaPrehliadky Is Nothing, 0, DefiniciaPrehliadky.Interval)
        End Get
    End Property

    ''' <summary>
    ''' Computed only in memory: Datum shifted by Interval months. For example, a Datum on the 31st
    ''' with Interval 1 gives the last day of the next month when that month is shorter, because
    ''' AddMonths clamps the day.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "NasledujuciTermin", "Nasledujúci termín")>
    Public ReadOnly Property NasledujuciTermin As DateTime
        Get
            ' A Datum still at the DateTime default gives the default back instead of adding
            ' months to year 1.
            If Me.Datum = New DateTime Then Return New DateTime
            Return Me.Datum.AddMonths(Me.Interval)
        End Get
    End Property

    ''' <summary>
    ''' Free-text kind limited to 50 characters. It is unrelated to DruhVtz and DruhPrehliadky,
    ''' which OnSaving manages.
    ''' </summary>
    Private _druh As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Druh", "Druh")>
    <Size(50)>
    Public Property Druh As String
        Get
            Return Me._druh
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Druh", Me._druh, value)
        End Set
    End Property


    Private _stavZariadenia As tStavZariadenia
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavZariadenia", "Stav zariadenia")>
    Public Property StavZariadenia As tStavZariadenia
        Get
            Return Me._stavZariadenia
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue("StavZariadenia", Me._stavZariadenia, value)
        End Set
    End Property


    Private _popisStavu As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return Me._popisStavu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisStavu", Me._popisStavu, value)
        End Set
    End Property


    ''' <summary>
    ''' Alias evaluated by XPO. In criteria and grids it becomes the literal 'Vyhovuje' when
    ''' VyhovujePrevadzke is true and 'Nevyhovuje' otherwise, and EvaluateAlias yields the same
    ''' string in memory.
    ''' </summary>
    <PersistentAlias("Iif(VyhovujePrevadzke = True, 'Vyhovuje', 'Nevyhovuje')")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujePrevadzkeText", "Vyhovuje prevádzke - text")>
    Public ReadOnly Property VyhovujePrevadzkeText As String
        Get
            Return EvaluateAlias("VyhovujePrevadzkeText")
        End Get
    End Property

    ''' <summary>
    ''' Source flag for VyhovujePrevadzkeText. Changing it changes the alias result without any
    ''' extra code.
    ''' </summary>
    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid()>
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return Me._vyhovujePrevadzke
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujePrevadzke", Me._vyhovujePrevadzke, value)

        End Set
    End Property

    Private _vyradene As Boolean
    <ShowInGrid()>
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Vyradene", "Vyradené z prevádzky")>
    Public Property Vyradene As Boolean
        Get
            Return Me._vyradene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Vyradene", Me._vyradene, value)
        End Set
    End Property

    ''' <summary>
    ''' Date fields that start at the DateTime default until set. Nothing in this class derives or
    ''' checks them.
    ''' </summary>
    Private _terminOdstranenia As Date
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TerminOdstranenia", "Termín odstránenia")>
    Public Property TerminOdstranenia As Date
        Get
            Return Me._terminOdstranenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TerminOdstranenia", Me._terminOdstranenia, value)
        End Set
    End Property

    Private _datumOdstranenia As Date
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DatumOdstranenia", "Dátum odstránenia")>
    Public Property DatumOdstranenia As Date
        Get
            Return Me._datumOdstranenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumOdstranenia", Me._datumOdstranenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 30 characters by the Size attribute.
    ''' </summary>
    Private _odstranil As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Odstranil", "Odstránil")>
    <Size(30)>
    Public Property Odstranil As String
        Get
            Return Me._odstranil
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Odstranil", Me._odstranil, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited-length RTF content, flagged by RtfObsah. Its setter also produces the plain-text
    ''' copy kept in PoznamkaText.
    ''' </summary>
    Private _poznamka As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Poznamka", "Poznámka ku prehliadke")>
    <Size(SizeAttribute.Unlimited)>
    <RtfObsah()>
    Public Property Poznamka As String
        Get
            Return Me._poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", Me._poznamka, value)
            ' After storing the RTF, SetRtfText writes a derived text into the property named
            ' PoznamkaText. If that target name changes, the plain-text copy stops being
            ' maintained.
            SetRtfText("PoznamkaText", value)
        End Set
    End Property

    ''' <summary>
    ''' Holder for the delayed PoznamkaText value. XPO loads its content only when first read, so
    ''' listing records does not fetch the unlimited text.
    ''' </summary>
    Private PoznamkaDataText As New XPDelayedProperty()
    ''' <summary>
    ''' The Delayed attribute names the holder field, so the field name and this string must match.
    ''' </summary>
    <Delayed("PoznamkaDataText")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return PoznamkaDataText.Value
        End Get
        Set(value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Limited to 50 characters by the Size attribute.
    ''' </summary>
    Private _pritomny As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Pritomny", "Prítomný")>
    <Size(50)>
    Public Property Pritomny() As String
        Get
            Return Me._pritomny
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Pritomny", Me._pritomny, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored; every read runs GetZariadenie and returns the first non-null tZariadenie
    ''' reference in that method's fixed order.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VtzZariadenie", "VTZ zariadenie")>
    Public ReadOnly Property VtzZariadenie As tZariadenie
        Get
            Return GetZariadenie()
        End Get
    End Property

    ''' <summary>
    ''' Returns a Slovak label for the first set tZariadenie reference, or an empty string when none
    ''' is set. The check order differs from GetZariadenie, and PoziarnaNadrz is checked here but
    ''' not there, so with several references set the label can name a different reference than
    ''' VtzZariadenie returns.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TypZariadenia", "Typ zariadenia")>
    <Size(12)>
    Public ReadOnly Property TypZariadenia As String
        Get
            If Not ZariadenieDraha Is Nothing Then Return "Dráha"
            If Not ZariadenieElektricke Is Nothing Then Return "Elektrické"
            If Not ZariadeniePlynove Is Nothing Then Return "Plynové"
            If Not ZariadenieTlakove Is Nothing Then Return "Tlakové"
            If Not ZariadeniePHP Is Nothing Then Return "PHP"
            If Not PoziarnyUzaver Is Nothing Then Return "Požiarny uzáver"
            If Not PoziarnaNadrz Is Nothing Then Return "Požiarna nádrž"
            If Not ZariadenieHydrant Is Nothing Then Return "Hydrant"
            If Not ZariadenieZdvihacie Is Nothing Then Return "Zdvíhacie"
            If Not ZariadenieNezaradene Is Nothing Then Return "Nezaradené"
            If Not ZariadenieKalibracia Is Nothing Then Return "Kalibrácia"

            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' OnChanged resets this to False when Termin or Zodpovedny changes on a record that is not
    ''' Dokoncene. Code that reads it sees False again after such an edit.
    ''' </summary>
    Private _odoslanyMailBliziSaPrehliadka As Boolean
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "OdoslanyMailBliziSaPrehliadka", "OdoslanyMailBliziSaPrehliadka")>
    Public Property OdoslanyMailBliziSaPrehliadka As Boolean
        Get
            Return Me._odoslanyMailBliziSaPrehliadka
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("OdoslanyMailBliziSaPrehliadka", Me._odoslanyMailBliziSaPrehliadka, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored date with no logic in this class. It stays at the DateTime default until something
    ''' assigns it.
    ''' </summary>
    Private _datumPoslednejNotifikacie As Date
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DatumPoslednehoUpozornenia", "Dátum posledného upozornenia")>
    Public Property DatumPoslednejNotifikacie As Date
        Get
            Return Me._datumPoslednejNotifikacie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumPoslednejNotifikacie", Me._datumPoslednejNotifikacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Alias that calls the custom criteria function registered as 'UpozornovatDniCislo' with
    ''' argument 0. Evaluation, in memory or in a query, needs that function to be registered.
    ''' </summary>
    <ShowInGrid(InGrid.Nothing)>
    <PersistentAlias("Custom('UpozornovatDniCislo', 0)")>
    Public ReadOnly Property UpozornovatDni As Integer
        Get
            Return EvaluateAlias("UpozornovatDni")
        End Get
    End Property


    ''' <summary>
    ''' Number of linked Nedostatky. The Iif only maps an empty collection to 0, which the count
    ''' already yields, so the result equals the collection's Count.
    ''' </summary>
    <PersistentAlias("Iif(Nedostatky.Count()>0,Nedostatky.Count,0)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PocetNedostatkov", "Počet nedostatkov")>
    Public ReadOnly Property PocetNedostatkov As Integer
        Get
            Return EvaluateAlias("PocetNedostatkov")
        End Get
    End Property

    ''' <summary>
    ''' Counts only the Nedostatky whose NedostatokOdstraneny is true. For example, 5 defects with 2
    ''' marked removed give 2, while PocetNedostatkov gives 5.
    ''' </summary>
    <PersistentAlias("Nedostatky[NedostatokOdstraneny = True].Count")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PocetOdstranenychNedostatkov", "Počet odstránených nedostatkov")>
    Public ReadOnly Property PocetOdstranenychNedostatkov As Integer
        Get
            Return EvaluateAlias("PocetOdstranenychNedostatkov")
        End Get
    End Property


    ''' <summary>
    ''' Has no Persistent attribute, but XPO maps public read-write properties by default, so it is
    ''' still stored. The same holds for PocetRevidovanychKusov, PrvaPrehliadka, KlucoveSlovo,
    ''' TypReviznejSpravy-style members and VykonalOsoba.
    ''' </summary>
    Private _ZapisanyStavPoloziek As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "ZapisanyStavPoloziek", "Zapísaný stav položiek")>
    Public Property ZapisanyStavPoloziek As Boolean
        Get
            Return Me._ZapisanyStavPoloziek
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZapisanyStavPoloziek", Me._ZapisanyStavPoloziek, value)
        End Set
    End Property


    ''' <summary>
    ''' Numerator of PracaSpoluKsZaHod, so changing it changes the pieces-per-hour figure.
    ''' </summary>
    Private _pocetRevidovanychKusov As Integer
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PocetRevidovanychKusov", "Počet revidovaných kusov")>
    Public Property PocetRevidovanychKusov As Integer
        Get
            Return _pocetRevidovanychKusov
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetRevidovanychKusov", _pocetRevidovanychKusov, value)
        End Set
    End Property


    Private _prvaPrehliadka As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PrvaPrehliadka", "Prvá prehliadka")>
    Public Property PrvaPrehliadka As Boolean
        Get
            Return _prvaPrehliadka
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrvaPrehliadka", _prvaPrehliadka, value)
        End Set
    End Property


    ''' <summary>
    ''' Today() is evaluated when the alias runs, in the database for server-side criteria or
    ''' locally through EvaluateAlias, so the value changes from day to day for the same record.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "AktualnyDatum", "Aktuálny dátum")>
    <PersistentAlias("Today()")>
    Public ReadOnly Property AktualnyDatum As Date
        Get
            Return EvaluateAlias("AktualnyDatum")
        End Get
    End Property


    ''' <summary>
    ''' These three split Today() into year, month and day as separate integers, so grids can group
    ''' or filter by each part.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "AktualnyRok", "Aktuálny rok")>
    <PersistentAlias("GetYear(Today())")>
    Public ReadOnly Property AktualnyRok As Integer
        Get
            Return EvaluateAlias("AktualnyRok")
        End Get
    End Property


    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "AktualnyMesiac", "Aktuálny mesiac")>
    <PersistentAlias("GetMonth(Today())")>
    Public ReadOnly Property AktualnyMesiac As Integer
        Get
            Return EvaluateAlias("AktualnyMesiac")
        End Get
    End Property

    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "AktualnyDen", "Aktuálny deň")>
    <PersistentAlias("GetDay(Today())")>
    Public ReadOnly Property AktualnyDen As Integer
        Get
            Return EvaluateAlias("AktualnyDen")
        End Get
    End Property


    ''' <summary>
    ''' Year, month and day of the inherited Termin. A Termin at the DateTime default yields year 1,
    ''' month 1, day 1.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TerminRok", "Termín (rok)")>
    <PersistentAlias("GetYear(Termin)")>
    Public ReadOnly Property TerminRok As Integer
        Get
            Return EvaluateAlias("TerminRok")
        End Get
    End Property

    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TerminMesiac", "Termín (mesiac)")>
    <PersistentAlias("GetMonth(Termin)")>
    Public ReadOnly Property TerminMesiac As Integer
        Get
            Return EvaluateAlias("TerminMesiac")
        End Get
    End Property

    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TerminDen", "Termín (deň)")>
    <PersistentAlias("GetDay(Termin)")>
    Public ReadOnly Property TerminDen As Integer
        Get
            Return EvaluateAlias("TerminDen")
        End Get
    End Property

    ''' <summary>
    ''' String form of the object's Oid. It is always computed and never stored.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PrehliadkaID", "Oid prehliadky")>
    Public ReadOnly Property PrehliadkaID() As String
        Get
            Return Oid.ToString
        End Get
    End Property

    ''' <summary>
    ''' Smallest Hodnota among Veliciny whose Skratka is 'Rpe', or null when there is none. For
    ''' example, two such measurements of 0.5 and 0.3 give 0.3.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Veliciny[Skratka='Rpe'].Count()>0,Veliciny[Skratka='Rpe'].Min(Hodnota),null)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "OdporOchrannehoVodica", "Odpor ochranného vodiča")>
    Public ReadOnly Property OdporOchrannehoVodica As System.Decimal
        Get
            ' EvaluateAlias returns Object. A null result is converted on return to the Decimal
            ' default 0, so callers see 0 both when nothing was measured and when 0 was measured.
            Return EvaluateAlias("OdporOchrannehoVodica")
        End Get
    End Property

    ''' <summary>
    ''' Same minimum-or-null pattern as OdporOchrannehoVodica, but for Skratka 'Ipe'. Null again
    ''' becomes 0 on return.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Veliciny[Skratka='Ipe'].Count()>0,Veliciny[Skratka='Ipe'].Min(Hodnota),null)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PrudOchrannehoVodica", "Prúd pretekajúci ochranným vodičom")>
    Public ReadOnly Property PrudOchrannehoVodica As System.Decimal
        Get
            Return EvaluateAlias("PrudOchrannehoVodica")
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for Skratka 'Riz'.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Veliciny[Skratka='Riz'].Count()>0,Veliciny[Skratka='Riz'].Min(Hodnota),null)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "IzolacnyOdpor", "Izolačný odpor")>
    Public ReadOnly Property IzolacnyOdpor As System.Decimal
        Get
            Return EvaluateAlias("IzolacnyOdpor")
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for Skratka 'Id'. The match is on the whole Skratka text, so 'Id' does not pick
    ''' up other abbreviations.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Veliciny[Skratka='Id'].Count()>0,Veliciny[Skratka='Id'].Min(Hodnota),null)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "UnikajuciPrud", "Unikajúci prúd")>
    Public ReadOnly Property UnikajuciPrud As System.Decimal
        Get
            Return EvaluateAlias("UnikajuciPrud")
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for Skratka 'Rizp'. The exact-match comparison keeps it apart from 'Riz' and
    ''' 'Rizz'.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Veliciny[Skratka='Rizp'].Count()>0,Veliciny[Skratka='Rizp'].Min(Hodnota),null)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PridavnaIzolacia", "Prídavná izolácia")>
    Public ReadOnly Property PridavnaIzolacia As System.Decimal
        Get
            Return EvaluateAlias("PridavnaIzolacia")
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for Skratka 'Rizz'.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Veliciny[Skratka='Rizz'].Count()>0,Veliciny[Skratka='Rizz'].Min(Hodnota),null)")>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "ZosilnenaIzolacia", "Zosilnená izolácia")>
    Public ReadOnly Property ZosilnenaIzolacia As System.Decimal
        Get
            Return EvaluateAlias("ZosilnenaIzolacia")
        End Get
    End Property

#Region "Kontrola požiarnej uzávery"
    ''' <summary>
    ''' The PU* properties below are independent EnumKontrolaPU results, each stored in its own
    ''' column and hidden from default grids by InGrid.Nothing. No code here combines them into an
    ''' overall result.
    ''' </summary>
    Private _PUCelistvost As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUCelistvost", "PU - celistvosť")>
    Public Property PUCelistvost As EnumKontrolaPU
        Get
            Return Me._PUCelistvost
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUCelistvost", Me._PUCelistvost, value)
        End Set
    End Property

    Private _PUStitok As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUStitok", "PU - štítok")>
    Public Property PUStitok As EnumKontrolaPU
        Get
            Return Me._PUStitok
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUStitok", Me._PUStitok, value)
        End Set
    End Property

    Private _PUOznacenie As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUOznacenie", "PU - označenie")>
    Public Property PUOznacenie As EnumKontrolaPU
        Get
            Return Me._PUOznacenie
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUOznacenie", Me._PUOznacenie, value)
        End Set
    End Property

    Private _PUOznacenieUnik As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUOznacenieUnik", "PU - označenie úniku")>
    Public Property PUOznacenieUnik As EnumKontrolaPU
        Get
            Return Me._PUOznacenieUnik
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUOznacenieUnik", Me._PUOznacenieUnik, value)
        End Set
    End Property

    Private _PUPohybKonstrukcia As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUPohybKonstrukcia", "PU - pohyblivá konštrukcia")>
    Public Property PUPohybKonstrukcia As EnumKontrolaPU
        Get
            Return Me._PUPohybKonstrukcia
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUPohybKonstrukcia", Me._PUPohybKonstrukcia, value)
        End Set
    End Property

    Private _PUZatvorZariadenie As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUZatvorZariadenie", "PU - zatváranie zariadenia")>
    Public Property PUZatvorZariadenie As EnumKontrolaPU
        Get
            Return Me._PUZatvorZariadenie
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUZatvorZariadenie", Me._PUZatvorZariadenie, value)
        End Set
    End Property

    Private _PUOvladacieZariadenie As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUOvladacieZariadenie", "PU - ovládacie zaradenie")>
    Public Property PUOvladacieZariadenie As EnumKontrolaPU
        Get
            Return Me._PUOvladacieZariadenie
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUOvladacieZariadenie", Me._PUOvladacieZariadenie, value)
        End Set
    End Property

    Private _PUKoordinator As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUKoordinator", "PU - koordinator zatvarania")>
    Public Property PUKoordinator As EnumKontrolaPU
        Get
            Return Me._PUKoordinator
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUKoordinator", Me._PUKoordinator, value)
        End Set
    End Property

    Private _PUBezpecMech As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUBezpecMech", "PU - bezpečnostný mechanizmus")>
    Public Property PUBezpecMech As EnumKontrolaPU
        Get
            Return Me._PUBezpecMech
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUBezpecMech", Me._PUBezpecMech, value)
        End Set
    End Property

    Private _PUSpustaciMech As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUSpustaciMech", "PU - spúšťací mechanizmus")>
    Public Property PUSpustaciMech As EnumKontrolaPU
        Get
            Return Me._PUSpustaciMech
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUSpustaciMech", Me._PUSpustaciMech, value)
        End Set
    End Property

    Private _PUSeparacneZar As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUSeparacneZar", "PU - separačné zariadenie")>
    Public Property PUSeparacneZar As EnumKontrolaPU
        Get
            Return Me._PUSeparacneZar
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUSeparacneZar", Me._PUSeparacneZar, value)
        End Set
    End Property

    Private _PUDodavkaEnergie As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUDodavkaEnergie", "PU - dodávka energie")>
    Public Property PUDodavkaEnergie As EnumKontrolaPU
        Get
            Return Me._PUDodavkaEnergie
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUDodavkaEnergie", Me._PUDodavkaEnergie, value)
        End Set
    End Property


    Private _PUSignalizacia As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUSignalizacia", "PU - signalizácia")>
    Public Property PUSignalizacia As EnumKontrolaPU
        Get
            Return Me._PUSignalizacia
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUSignalizacia", Me._PUSignalizacia, value)
        End Set
    End Property


    Private _PUZavesy As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUZavesy", "PU - závesy")>
    Public Property PUZavesy As EnumKontrolaPU
        Get
            Return Me._PUZavesy
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUZavesy", Me._PUZavesy, value)
        End Set
    End Property


    Private _PUZamok As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUZamok", "PU - zámok")>
    Public Property PUZamok As EnumKontrolaPU
        Get
            Return Me._PUZamok
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUZamok", Me._PUZamok, value)
        End Set
    End Property


    Private _PUZastrc As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUZastrc", "PU - zástrč")>
    Public Property PUZastrc As EnumKontrolaPU
        Get
            Return Me._PUZastrc
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUZastrc", Me._PUZastrc, value)
        End Set
    End Property


    Private _PUKlucka As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUKlucka", "PU - kľučka")>
    Public Property PUKlucka As EnumKontrolaPU
        Get
            Return Me._PUKlucka
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUKlucka", Me._PUKlucka, value)
        End Set
    End Property


    Private _PUTesnenia As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUTesnenia", "PU - tesnenia")>
    Public Property PUTesnenia As EnumKontrolaPU
        Get
            Return Me._PUTesnenia
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUTesnenia", Me._PUTesnenia, value)
        End Set
    End Property


    Private _PUNapenPaska As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUNapenPaska", "PU - napeňovacia páska")>
    Public Property PUNapenPaska As EnumKontrolaPU
        Get
            Return Me._PUNapenPaska
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUNapenPaska", Me._PUNapenPaska, value)
        End Set
    End Property


    Private _PUPovrchUprava As EnumKontrolaPU
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PUPovrchUprava", "PU - povrchová úprava")>
    Public Property PUPovrchUprava As EnumKontrolaPU
        Get
            Return Me._PUPovrchUprava
        End Get
        Set(ByVal value As EnumKontrolaPU)
            SetPropertyValue("PUPovrchUprava", Me._PUPovrchUprava, value)
        End Set
    End Property


    ''' <summary>
    ''' Pressure values stored as entered. Nothing in this class compares them or derives
    ''' VyhovujeTlakSkuske from them.
    ''' </summary>
    Private _pracovnyTlak As Decimal
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PracovnyTlak", "Pracovný tlak")>
    Public Property PracovnyTlak As Decimal
        Get
            Return Me._pracovnyTlak
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PracovnyTlak", Me._pracovnyTlak, value)
        End Set
    End Property

    Private _skusobnyTlak As Decimal
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "SkusobnyTlak", "Skúšobný tlak")>
    Public Property SkusobnyTlak As Decimal
        Get
            Return Me._skusobnyTlak
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SkusobnyTlak", Me._skusobnyTlak, value)
        End Set
    End Property

    ''' <summary>
    ''' Pass flag kept by hand. It is not computed from PracovnyTlak or SkusobnyTlak.
    ''' </summary>
    Private _vyhovujeTlakSkuske As Boolean
    <Persistent()> _
    <ShowInGrid(InGrid.Nothing)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujeTlakSkuske", "Vyhovuje tlakovej skúške")>
    Public Property VyhovujeTlakSkuske As Boolean
        Get
            Return Me._vyhovujeTlakSkuske
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujeTlakSkuske", Me._vyhovujeTlakSkuske, value)
        End Set
    End Property

    ''' <summary>
    ''' From here on, each part has a tStavZariadenia reference, a description string and a Boolean
    ''' flag. The three are stored separately and never derived from one another.
    ''' </summary>
    Private _StavZarHadica As tStavZariadenia
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavZarHadica", "Stav zariadenia - hadica")>
    Public Property StavZarHadica As tStavZariadenia
        Get
            Return Me._StavZarHadica
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue("StavZarHadica", Me._StavZarHadica, value)
        End Set
    End Property


    Private _popisHadica As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisHadica", "Popis závady - hadica")>
    Public Property PopisHadica As String
        Get
            Return Me._popisHadica
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisHadica", Me._popisHadica, value)
        End Set
    End Property

    Private _vyhovujeHadica As Boolean
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujeHadica", "Vyhovuje - hadica")>
    Public Property VyhovujeHadica As Boolean
        Get
            Return Me._vyhovujeHadica
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujeHadica", Me._vyhovujeHadica, value)
        End Set
    End Property

    Private _StavZarPrudnica As tStavZariadenia
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavZarPrudnica", "Schopnosť zariadenia - prúdnica")>
    Public Property StavZarPrudnica As tStavZariadenia
        Get
            Return Me._StavZarPrudnica
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue("StavZarPrudnica", Me._StavZarPrudnica, value)
        End Set
    End Property


    Private _popisPrudnica As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisPrudnica", "Popis závady - prúdnica")>
    Public Property PopisPrudnica As String
        Get
            Return Me._popisPrudnica
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisPrudnica", Me._popisPrudnica, value)
        End Set
    End Property


    Private _vyhovujePrudnica As Boolean
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujePrudnica", "Vyhovuje prúdnica")>
    Public Property VyhovujePrudnica As Boolean
        Get
            Return Me._vyhovujePrudnica
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujePrudnica", Me._vyhovujePrudnica, value)
        End Set
    End Property


    Private _stavHlavnyUzaver As tStavZariadenia
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavHlavnyUzaver", "Stav - hlavný uzáver")>
    Public Property StavHlavnyUzaver As tStavZariadenia
        Get
            Return Me._stavHlavnyUzaver
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue("StavHlavnyUzaver", Me._stavHlavnyUzaver, value)
        End Set
    End Property


    Private _popisHlavnyUzaver As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisHlavnyUzaver", "Popis - hlavný uzáver")>
    Public Property PopisHlavnyUzaver As String
        Get
            Return Me._popisHlavnyUzaver
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisHlavnyUzaver", Me._popisHlavnyUzaver, value)
        End Set
    End Property


    Private _vyhovujeHlavnyUzaver As Boolean
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujeHlavnyUzaver", "Vyhovuje - hlavný uzáver")>
    Public Property VyhovujeHlavnyUzaver As Boolean
        Get
            Return Me._vyhovujeHlavnyUzaver
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujeHlavnyUzaver", Me._vyhovujeHlavnyUzaver, value)
        End Set
    End Property


    Private _stavPristup As tStavZariadenia
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavPristup", "Stav - prístup k zariadeniu")>
    Public Property StavPristup As tStavZariadenia
        Get
            Return Me._stavPristup
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue("StavPristup", Me._stavPristup, value)
        End Set
    End Property


    Private _popisPristup As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisPristup", "Popis - prístup k zariadeniu")>
    Public Property PopisPristup As String
        Get
            Return Me._popisPristup
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisPristup", Me._popisPristup, value)
        End Set
    End Property

    Private _vyhovujePristup As Boolean
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujePristup", "Vyhovuje - prístup k zariadeniu")>
    Public Property VyhovujePristup As Boolean
        Get
            Return Me._vyhovujePristup
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujePristup", Me._vyhovujePristup, value)
        End Set
    End Property

    Private _stavOznacenie As tStavZariadenia
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavOznacenie", "Stav označenia")>
    Public Property StavOznacenie As tStavZariadenia
        Get
            Return Me._stavOznacenie
        End Get
        Set(ByVal value As tStavZariadenia)
            SetPropertyValue("StavOznacenie", Me._stavOznacenie, value)
        End Set
    End Property

    Private _popisOznacenie As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "PopisOznacenie", "Popis označenia")>
    Public Property PopisOznacenie As String
        Get
            Return Me._popisOznacenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisOznacenie", Me._popisOznacenie, value)
        End Set
    End Property

    Private _vyhovujeOznacenie As Boolean
    <Persistent()> _
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VyhovujeOznacenie", "Vyhovuje označenie")>
    Public Property VyhovujeOznacenie As Boolean
        Get
            Return Me._vyhovujeOznacenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VyhovujeOznacenie", Me._vyhovujeOznacenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored report number of up to 50 characters. CisloRevSpravyTentoRok and CisloRevSpravySort
    ''' build on it.
    ''' </summary>
    Private _cisloRevSpravy As String
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "CisloRevSpravy", "Číslo revíz.správy")>
    <Size(50)>
    Public Property CisloRevSpravy As String
        Get
            Return Me._cisloRevSpravy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloRevSpravy", Me._cisloRevSpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Passes CisloRevSpravy through only when the year of Datum equals the current year, and
    ''' otherwise gives the string '0'. A record dated in an earlier year therefore shows '0' even
    ''' if it has a number.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "CisloRevSpravyTentoRok", "CisloRevSpravy Tento rok")>
    <PersistentAlias("Iif(GetYear(Datum)=GetYear(Today()), CisloRevSpravy, '0')")>
    Public ReadOnly Property CisloRevSpravyTentoRok As String
        Get
            Return EvaluateAlias("CisloRevSpravyTentoRok")
        End Get
    End Property


    ''' <summary>
    ''' Joins TextNedostatku of each defect, each followed by a CRLF. For example, defects "A" and
    ''' "B" give "A", CRLF, "B", CRLF. With no defects the result is Nothing rather than an empty
    ''' string.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VypisNedostatkovRS", "Výpis nedostatkov RS")>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public ReadOnly Property VypisNedostatkovRS As String
        Get
            Dim vysledok As String = Nothing
            If Nedostatky.Count > 0 Then
                For Each nedostatok As tNedostatok In Nedostatky
                    ' String.Concat treats the initial Nothing as empty, so the first pass needs
                    ' no special case.
                    vysledok = String.Concat(vysledok, String.Format("{0}", nedostatok.TextNedostatku), vbNewLine)
                Next
            End If
            Return vysledok
        End Get
    End Property


    ''' <summary>
    ''' One line per measurement in the form "Nazov (Skratka) - Hodnota Kod", each ending in CRLF.
    ''' With no measurements it returns Nothing.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VypisMeraniaRS", "Výpis meraní RS")>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public ReadOnly Property VypisMeraniaRS As String
        Get
            Dim vysledok As String = Nothing
            If Veliciny.Count > 0 Then
                For Each meranie As tMeranieVelicina In Veliciny
                    ' Hodnota is formatted with the current culture, so the decimal separator
                    ' follows the machine's regional settings. Each measurement needs a
                    ' MernaJednotka, because its Kod is read directly.
                    vysledok = String.Concat(vysledok, String.Format("{0} ({1}) - {2} {3}", meranie.Nazov, meranie.Skratka, meranie.Hodnota, meranie.MernaJednotka.Kod), vbNewLine)
                Next
            End If
            Return vysledok
        End Get
    End Property

    ''' <summary>
    ''' Builds a sortable key from CisloRevSpravyTentoRok. For a value longer than 8 characters it
    ''' drops the first 3 and the last 5 characters and left-pads the rest with '0' to 5 characters.
    ''' For example, "ABC12345WXYZ" (12 chars) takes Substring(3, 4) = "1234" and gives "01234".
    ''' Values of 8 characters or fewer, including '0' for other years, pass through unchanged.
    ''' </summary>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "CisloRevSpravySort", "CisloRevSpravy Sort")>
    <PersistentAlias("Iif(Len(CisloRevSpravyTentoRok)>8, PadLeft(Substring(CisloRevSpravyTentoRok,3,Len(CisloRevSpravyTentoRok)-8), 5, '0'), CisloRevSpravyTentoRok)")>
    Public ReadOnly Property CisloRevSpravySort As String
        Get
            Return EvaluateAlias("CisloRevSpravySort")
        End Get
    End Property

    ''' <summary>
    ''' Size 250 and, like the other attribute-less read-write properties, mapped by XPO's default.
    ''' </summary>
    Private _klucoveSlovo As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "KlucoveSlovo", "Kľúčové slovo alebo výraz")>
    <Size(250)>
    Public Property KlucoveSlovo As String
        Get
            Return Me._klucoveSlovo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KlucoveSlovo", Me._klucoveSlovo, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer report type. The constructor gives new records 1, and no other code here reads it.
    ''' </summary>
    Private _typReviznejSpravy As Integer
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "TypReviznejSpravy", "Typ revíznej správy")>
    Public Property TypReviznejSpravy As Integer
        Get
            Return Me._typReviznejSpravy
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TypReviznejSpravy", Me._typReviznejSpravy, value)
        End Set
    End Property

    Private _stavReviznejSpravy As EnumStavReviznejSpravy
    <Persistent()> _
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "StavReviznejSpravy", "Stav revíznej správy")>
    Public Property StavReviznejSpravy As EnumStavReviznejSpravy
        Get
            Return Me._stavReviznejSpravy
        End Get
        Set(ByVal value As EnumStavReviznejSpravy)
            SetPropertyValue("StavReviznejSpravy", Me._stavReviznejSpravy, value)
        End Set
    End Property

    ''' <summary>
    ''' Person who performed the work. It is linked two ways with the inherited Vykonal user:
    ''' ZmenVykonalOsoba derives it from Vykonal in one mode, and OnSaving derives Vykonal from it
    ''' in the other.
    ''' </summary>
    Private _vykonalOsoba As tOsoba
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VykonalOsoba", "Vykonal - Osoba")>
    Public Property VykonalOsoba As tOsoba
        Get
            Return _vykonalOsoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue("VykonalOsoba", _vykonalOsoba, value)
        End Set
    End Property


    ''' <summary>
    ''' Comma-separated Cislo values of every tOpravneniaOrganizacie whose Organizacia matches the
    ''' performing person's organisation. For example, two entries "A1" and "B2" give "A1, B2".
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "OpravneniaOrganizacia", "Oprávnenia pre organizáciu")>
    Public ReadOnly Property OpravneniaOrganizacia As String
        Get
            Dim text As String = String.Empty
            ' With no person or no organisation, the result is an empty string without any query.
            If Me.VykonalOsoba Is Nothing OrElse Me.VykonalOsoba.Organizacia Is Nothing Then Return text
            ' Each read runs a new collection query, so showing this in a grid costs one query per
            ' row.
            Dim coll As New XPCollectionSun(Me.Session, GetType(tOpravneniaOrganizacie), CriteriaOperator.Parse("Organizacia = ?", Me.VykonalOsoba.Organizacia.Oid))
            For Each opravnenieOrg As tOpravneniaOrganizacie In coll
                If text = String.Empty Then
                    text = opravnenieOrg.Cislo
                Else
                    text = text & ", " & opravnenieOrg.Cislo
                End If
            Next

            Return text
        End Get
    End Property

    ''' <summary>
    ''' Lists the Cislo of the person's certificates that apply to this record's DruhVtz. Electrical
    ''' records match on the training definition. Other kinds must match on the tZariadenie group
    ''' and a granted group authorisation.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "OsvedceniaOsoba", "Osvedčenia pre osobu")>
    Public ReadOnly Property OsvedceniaOsoba As String
        Get
            Dim text As String = String.Empty
            If Me.VykonalOsoba Is Nothing Then Return text
            Dim coll As New XPCollectionSun(Me.Session, GetType(tOsvedcenieOsoba), CriteriaOperator.Parse("Osoba = ?", Me.VykonalOsoba.Oid))
            For Each osvedcenie As tOsvedcenieOsoba In coll

                ' Certificates without an OpakovaneSkolenie definition are skipped entirely.
                Dim definiciaSkolenia As tCisDefiniciaSkolenia = osvedcenie.OpakovaneSkolenie
                If definiciaSkolenia IsNot Nothing Then
                    ' Electrical records accept a certificate only when its definition is the
                    ' tCisDefiniciaSkolenia whose DruhVtz is Elektrické. Group data is not
                    ' consulted in this branch.
                    If Me.DruhVtz = EnumDruhVTZ.Elektrické Then
                        ' This lookup does not depend on the certificate, yet it runs again for
                        ' each certificate in the loop.
                        Dim definiciaSkoleniaEl As Object = Me.Uow.FindObject(GetType(tCisDefiniciaSkolenia), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Elektrické))
                        If definiciaSkolenia.Oid = DirectCast(definiciaSkoleniaEl, tCisDefiniciaSkolenia).Oid Then
                            If text = String.Empty Then
                                text = osvedcenie.Cislo
                            Else
                                text = text & ", " & osvedcenie.Cislo
                            End If
                        End If
                    Else
                        ' For non-electrical kinds this path reads Zariadenie.Skupina.SkupinaKod,
                        ' so both Zariadenie and its Skupina must be set. The group row is first
                        ' looked up by Kod.
                        Dim definiciaSkupiny As Object = Me.Uow.FindObject(GetType(tCisDefSkoleniaSkupina), CriteriaOperator.Parse("DefiniciaSkolenia = ? AND Kod = ?", definiciaSkolenia.Oid, Me.Zariadenie.Skupina.SkupinaKod))
                        If definiciaSkupiny Is Nothing Then
                            ' If no group matches by Kod, the same SkupinaKod is tried against
                            ' Nazov. Group rows identified by name rather than code are found this
                            ' way.
                            definiciaSkupiny = Me.Uow.FindObject(GetType(tCisDefSkoleniaSkupina), CriteriaOperator.Parse("DefiniciaSkolenia = ? AND Nazov = ?", definiciaSkolenia.Oid, Me.Zariadenie.Skupina.SkupinaKod))
                        End If
                        If Not definiciaSkupiny Is Nothing Then
                            ' The certificate counts only through the tSkupinaOpravneniaOsoba that
                            ' links this exact group and certificate.
                            Dim opravnenie As Object = Me.Uow.FindObject(GetType(tSkupinaOpravneniaOsoba), CriteriaOperator.Parse("SkupinaOpravnenia = ? AND OsvedcenieOsoba = ?", DirectCast(definiciaSkupiny, tCisDefSkoleniaSkupina).Oid, osvedcenie.Oid))
                            ' A link row alone is not enough: its MaOpravnenie flag must also be
                            ' true.
                            If opravnenie IsNot Nothing AndAlso DirectCast(opravnenie, tSkupinaOpravneniaOsoba).MaOpravnenie Then
                                If text = String.Empty Then
                                    text = osvedcenie.Cislo
                                Else
                                    text = text & ", " & osvedcenie.Cislo
                                End If
                            End If
                        End If
                    End If
                End If
            Next

            Return text
        End Get
    End Property

    ''' <summary>
    ''' Maps DruhVtz to a fixed Slovak phrase for report text. Kinds without their own Case, such as
    ''' a calibration kind, fall to the generic phrase in Case Else.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DruhVtzJednotneCislo", "Druh VTZ v jednotnom čísle")>
    Public ReadOnly Property DruhVtzJednotneCislo() As String
        Get
            Select Case DruhVtz
                Case EnumDruhVTZ.Dráha
                    Return "zariadení dráhy"
                Case EnumDruhVTZ.Elektrické
                    Return "elektrickom zariadení"
                Case EnumDruhVTZ.Hydrant
                    Return "zariadení hydrantu"
                Case EnumDruhVTZ.Nezaradené
                    Return "nezaradenom zariadení"
                Case EnumDruhVTZ.PHP
                    Return "PHP zariadení"
                Case EnumDruhVTZ.Plynové
                    Return "plynovom zariadení"
                Case EnumDruhVTZ.Tlakové
                    Return "tlakovom zariadení"
                Case EnumDruhVTZ.Uzavery
                    Return "požiarnom uzáveri"
                Case EnumDruhVTZ.Nadrz
                    Return "požiarnej nádrži"
                Case EnumDruhVTZ.Zdvíhacie
                    Return "zdvíhacom zariadení"
                Case Else
                    Return "nešpecifikovanom zariadení"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Two- or three-letter code per DruhVtz. Nezaradené and every unlisted kind both give "NZ", so
    ''' the code alone cannot tell them apart.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "DruhVtzSkratka", "Druh VTZ - skratka")>
    Public ReadOnly Property DruhVtzSkratka() As String
        Get
            Select Case DruhVtz
                Case EnumDruhVTZ.Dráha
                    Return "ZD"
                Case EnumDruhVTZ.Elektrické
                    Return "EZ"
                Case EnumDruhVTZ.Hydrant
                    Return "ZH"
                Case EnumDruhVTZ.Nezaradené
                    Return "NZ"
                Case EnumDruhVTZ.PHP
                    Return "PHP"
                Case EnumDruhVTZ.Plynové
                    Return "PZ"
                Case EnumDruhVTZ.Tlakové
                    Return "TZ"
                Case EnumDruhVTZ.Uzavery
                    Return "UZ"
                Case EnumDruhVTZ.Nadrz
                    Return "PN"
                Case EnumDruhVTZ.Zdvíhacie
                    Return "ZZ"
                Case Else
                    Return "NZ"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Flag stored through XPO's default mapping. No logic in this class reads it.
    ''' </summary>
    Private _kopirovatRevSpravu As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "KopirovatRevSpravu", "Kopírovať rev. správu")>
    Public Property KopirovatRevSpravu As Boolean
        Get
            Return Me._kopirovatRevSpravu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("KopirovatRevSpravu", Me._kopirovatRevSpravu, value)
        End Set
    End Property

    ''' <summary>
    ''' The local is always Nothing when tested, so every read constructs a new PrehliadkaKontrola
    ''' from this session and Oid. Callers that need one result for several checks should keep the
    ''' returned instance.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "VysledokKontroly", "Výsledok kontroly")>
    Public ReadOnly Property VysledokKontroly() As PrehliadkaKontrola
        Get
            Dim kontrola As PrehliadkaKontrola = Nothing
            If kontrola Is Nothing Then
                kontrola = New PrehliadkaKontrola(Me.Session, Me.Oid)
            End If

            Return kontrola
        End Get
    End Property

    ''' <summary>
    ''' Sum of OdpracovanyCas over the inherited Prace collection, or 0 when there is none. The
    ''' caption resource is looked up under tZariadenie, not tPrehliadka.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(Prace[].Count()>0, Prace[].Sum(OdpracovanyCas), 0)")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PracaSpoluHod", "Počet odpracovaných hodín")>
    <GroupField("VTZ")>
    Public ReadOnly Property PracaSpoluHod As Decimal
        Get
            Return EvaluateAlias("PracaSpoluHod")
        End Get
    End Property

    ''' <summary>
    ''' Pieces per hour, guarded so that zero hours gives 0 instead of a division error. For
    ''' example, PocetRevidovanychKusov 12 with PracaSpoluHod 4 gives 3.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("Iif(PracaSpoluHod>0,PocetRevidovanychKusov / PracaSpoluHod, 0)")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PracaSpoluKsZaHod", "Počet kusov za hodinu")>
    <GroupField("VTZ")>
    Public ReadOnly Property PracaSpoluKsZaHod As Decimal
        Get
            Return EvaluateAlias("PracaSpoluKsZaHod")
        End Get
    End Property
#End Region
#End Region

#Region "Ulohy"
    ''' <summary>
    ''' New inspections are placed in the calendar when the Zaldera flag is set in the shared
    ''' application data.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        ' XPO runs AfterConstruction only for objects created in code, not for loaded ones. The
        ' Kalendar default therefore applies to new records only and never overrides a stored
        ' value.
        If Me.Uow.AplikaciaDataEcoSun.SpolocneAppData.Zaldera Then Me.Kalendar = True

    End Sub

    ''' <summary>
    ''' Fills derived fields just before commit, so values copied from the definition or from the
    ''' tZariadenie are current at every save.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' With application logic switched off, only the base save runs and none of the copying
        ' below happens.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        ' Replaces PopisAktivity with the fixed description only while it still equals Zadanie.
        ' Any text the user typed stays untouched.
        If Me.Dokoncene Then
            If Me.PopisAktivity = Me.Zadanie Then Me.PopisAktivity = Konstanty.STR_PopisAktivityPrehliadkyVtz
        End If

        ' Resolves the tZariadenie from the type-specific references and stores it in both
        ' Zariadenie and ZariadeniePrehliadky. Clearing all those references clears both on the
        ' next save.
        Zariadenie = Me.GetZariadenie
        ZariadeniePrehliadky = Zariadenie

        Me.Vtz = True

        ' With a definition, kind, type and performer come from Definicia and overwrite the
        ' current values. Without one, Organizacia and DruhVtz come from the tZariadenie.
        If Not Me.DefiniciaPrehliadky Is Nothing Then
            If String.IsNullOrEmpty(Me.PopisPrehliadky) Then Me.PopisPrehliadky = Me.DefiniciaPrehliadky.Definicia.Popis
            Me.DruhVtz = Me.DefiniciaPrehliadky.Definicia.DruhVtz
            Me.DruhPrehliadky = Me.DefiniciaPrehliadky.Definicia.DruhPrehliadky
            Me.VykonavatelPrehliadky = Me.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky
        Else
            ' Without a definition or a tZariadenie, Organizacia and DruhVtz keep their current
            ' values.
            If Me.Zariadenie IsNot Nothing Then

                Me.Organizacia = Me.Zariadenie.Organizacia
                Me.DruhVtz = Me.Zariadenie.DruhVtz
            End If
        End If
        ' The Charakter is forced on every save regardless of what was set before.
        Me.Charakter = eCharakterUlohy.Prehliadka

        ' Runs only for finished records and only when the mode is not Povinne_pri_vytvarani. In
        ' that mode ZmenVykonalOsoba does the reverse sync, so exactly one direction applies for
        ' any given setting.
        If Me.Dokoncene AndAlso (DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.SposobVykonavaniaPrehliadok <> enumSposobVykonavaniaPrehliadok.Povinne_pri_vytvarani Then
            Dim uzivatel As tUzivatel = Nothing
            ' Finds the user whose Meno and Priezvisko equal those of VykonalOsoba. The link
            ' between a person and a user goes only through these two names.
            If Not Me.VykonalOsoba Is Nothing Then uzivatel = Me.Uow.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Meno=? And Priezvisko=?", Me.VykonalOsoba.Meno, Me.VykonalOsoba.Priezvisko))
            ' Without a person or a name match, the user of the current unit of work is used
            ' instead.
            If uzivatel Is Nothing Then uzivatel = Me.oAplikaciaData.AktualnyUzivatelFromUnit(Me.Uow)
            ' Assigns only on a real change, so an unchanged Vykonal raises no OnChanged. When it
            ' does change, ZmenVykonalOsoba returns at once, because this branch only runs outside
            ' Povinne_pri_vytvarani.
            If Me.Vykonal Is Nothing OrElse Not Me.Vykonal Is uzivatel Then Me.Vykonal = uzivatel
        End If

        ' The base save runs last, so it sees all the values set above.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Repeats the PopisAktivity substitution from OnSaving before handing over to the base
    ''' OnSaved. The guard again skips it when application logic is off.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Return
        End If
        If Me.Dokoncene Then
            If Me.PopisAktivity = Me.Zadanie Then Me.PopisAktivity = Konstanty.STR_PopisAktivityPrehliadkyVtz
        End If
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' Handles edits by property name before the base notification and recalculates the next term
    ''' after it. Property changes made here re-enter this method through SetPropertyValue.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        ' Loaders and bulk operations that switch off application logic get only the base
        ' notification.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' A new Cena is already stored when this runs, so the recomputed total includes it as long
        ' as this record is in the tZariadenie's PrehliadkyZariadenia.
        If propertyName = "Cena" Then
            Me.VyratajSumuPoloziek()
        End If

        ' Keeps VykonalOsoba in step with the chosen user, but only in the mode ZmenVykonalOsoba
        ' accepts.
        If propertyName = "Vykonal" Then
            ZmenVykonalOsoba()
        End If

        ' A rescheduled unfinished record gets OdoslanyMailBliziSaPrehliadka = False, so it no
        ' longer counts as already handled for the old Termin. Finished records keep the flag.
        If propertyName = "Termin" Then
            If Me.Dokoncene = False Then Me.OdoslanyMailBliziSaPrehliadka = False
        End If

        ' Same reset when the responsible person changes on an unfinished record.
        If propertyName = "Zodpovedny" Then
            If Me.Dokoncene = False Then Me.OdoslanyMailBliziSaPrehliadka = False
        End If

        If propertyName = "Dokoncene" Then
            ' Acts only on user or code edits. Values assigned while loading or saving must not
            ' delete generated records.
            If Me.Dokoncene = False AndAlso Not Me.IsLoading AndAlso Not Me.IsSaving Then
                ' Generated open records are removed only when Dokoncene really goes from True to
                ' False. A first assignment with no old value deletes nothing.
                If Not oldValue Is Nothing AndAlso CType(oldValue, Boolean) = True Then Me.ZrusVygenerovaneNevykonanePrehliadky()
                Me.OtvorenaAkoNedokoncena = True
            End If
        End If

        ' The base notification runs before the recalculation, so the new Datum or Dokoncene is
        ' fully applied when the next term is computed.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' Reacts only to Datum and Dokoncene outside loading and saving. Opening a record from the
        ' database therefore never moves other records' Termin.
        If (propertyName = "Datum" OrElse propertyName = "Dokoncene") AndAlso Not Me.IsLoading AndAlso Not Me.IsSaving Then
            Me.PrepocitajTerminNasledujucejPrehliadky()
        End If

    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Rebuilds the tZariadenie's CelkovaCena from scratch: its own Cena plus the Cena of every
    ''' item, every record in PrehliadkyZariadenia and every fault. For example, 100 plus items 20
    ''' and 30, records 10 and faults 5 gives 165. Zariadenie must be set.
    ''' </summary>
    Public Sub VyratajSumuPoloziek()
        ' Starting from Cena, not from the old total, makes repeated calls give the same result
        ' instead of adding the same amounts again.
        Me.Zariadenie.CelkovaCena = Me.Zariadenie.Cena

        For Each polozka As tVtzPolozkaZariadenia In Me.Zariadenie.Polozky
            Me.Zariadenie.CelkovaCena = Me.Zariadenie.CelkovaCena + polozka.Cena
        Next

        For Each prehliadka As tPrehliadka In Me.Zariadenie.PrehliadkyZariadenia
            Me.Zariadenie.CelkovaCena = Me.Zariadenie.CelkovaCena + prehliadka.Cena
        Next

        For Each porucha As tPorucha In Me.Zariadenie.Poruchy
            Me.Zariadenie.CelkovaCena = Me.Zariadenie.CelkovaCena + porucha.Cena
        Next
    End Sub

    ''' <summary>
    ''' Derives VykonalOsoba from Vykonal only in Povinne_pri_vytvarani mode. In every other mode
    ''' OnSaving instead derives Vykonal from VykonalOsoba at save time.
    ''' </summary>
    Public Sub ZmenVykonalOsoba()
        If (DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.SposobVykonavaniaPrehliadok <> enumSposobVykonavaniaPrehliadok.Povinne_pri_vytvarani Then Return

        ' A cleared Vykonal leaves VykonalOsoba unchanged rather than resetting it.
        If Not Me.Vykonal Is Nothing Then Me.VykonalOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(Me.Vykonal, Me.Session, Nothing)
    End Sub

#Region "Prehliadka"
    ''' <summary>
    ''' Parent end of the self-association: the record this one was generated from. ClearReference
    ''' lets that link be cleared when the parent goes away.
    ''' </summary>
    Private _vygenerovanaZPrehliadky As tPrehliadka
    <ClearReference()>
    <Association("Prehliadka-VygenerovanePrehliadky")>
    <ShowInGrid(InGrid.Nothing)>
    Public Property VygenerovanaZPrehliadky() As tPrehliadka
        Get
            Return Me._vygenerovanaZPrehliadky
        End Get
        Set(ByVal value As tPrehliadka)
            SetPropertyValue("VygenerovanaZPrehliadky", Me._vygenerovanaZPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Child end of the same association. ZrusVygenerovaneNevykonanePrehliadky deletes unfinished,
    ''' undated children from it when this record is reopened.
    ''' </summary>
    <Association("Prehliadka-VygenerovanePrehliadky", GetType(tPrehliadka))>
    <ShowInGrid(InGrid.Nothing)>
    Public ReadOnly Property VygenerovanePrehliadky() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("VygenerovanePrehliadky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Association back to the organisation's record list. OnSaving does not set it; it sets the
    ''' inherited Organizacia instead.
    ''' </summary>
    Private _organizaciaPrehliadky As tOrganizacia
    <Association("Organizacia-Prehliadky", GetType(tOrganizacia))>
    Public Property OrganizaciaPrehliadky As tOrganizacia
        Get
            Return _organizaciaPrehliadky
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("OrganizaciaPrehliadky", _organizaciaPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving sets it on every save from GetZariadenie, so manual assignments are replaced by the
    ''' resolved tZariadenie.
    ''' </summary>
    Private _zariadeniePrehliadky As tZariadenie
    <Association("Zariadenie-Prehliadky", GetType(tZariadenie))>
    Public Property ZariadeniePrehliadky As tZariadenie
        Get
            Return _zariadeniePrehliadky
        End Get
        Set(value As tZariadenie)
            SetPropertyValue("ZariadeniePrehliadky", _zariadeniePrehliadky, value)
        End Set
    End Property
#End Region
#Region "VtzZariadenie"
    ''' <summary>
    ''' Each type-specific reference below is one end of its own association. GetZariadenie and
    ''' TypZariadenia use the first one that is set, so normally only one of them should be
    ''' assigned.
    ''' </summary>
    Private _zariadenieNezaradene As tVtzZariadenieNezaradene
    <Association("ZariadenieNezaradene-Prehliadka", GetType(tVtzZariadenieNezaradene))>
    Public Property ZariadenieNezaradene As tVtzZariadenieNezaradene
        Get
            Return _zariadenieNezaradene
        End Get
        Set(value As tVtzZariadenieNezaradene)
            SetPropertyValue("ZariadenieNezaradene", _zariadenieNezaradene, value)
        End Set
    End Property

    Private _zariadenieKalibracia As tVtzZariadenieKalibracia
    <Association("ZariadenieKalibracia-Prehliadka", GetType(tVtzZariadenieKalibracia))>
    Public Property ZariadenieKalibracia As tVtzZariadenieKalibracia
        Get
            Return _zariadenieKalibracia
        End Get
        Set(value As tVtzZariadenieKalibracia)
            SetPropertyValue("ZariadenieKalibracia", _zariadenieKalibracia, value)
        End Set
    End Property

    Private _zariadenieElektricke As tVtzZariadenieElektricke
    <Association("ZariadenieElektricke-Prehliadka", GetType(tVtzZariadenieElektricke))>
    Public Property ZariadenieElektricke As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(value As tVtzZariadenieElektricke)
            SetPropertyValue("ZariadenieElektricke", _zariadenieElektricke, value)
        End Set
    End Property

    Private _zariadenieTlakove As tVtzZariadenieTlakove
    <Association("ZariadenieTlakove-Prehliadka", GetType(tVtzZariadenieTlakove))>
    Public Property ZariadenieTlakove As tVtzZariadenieTlakove
        Get
            Return _zariadenieTlakove
        End Get
        Set(value As tVtzZariadenieTlakove)
            SetPropertyValue("ZariadenieTlakove", _zariadenieTlakove, value)
        End Set
    End Property

    Private _zariadeniePHP As tVtzZariadeniePHP
    <Association("ZariadeniePHP-Prehliadka", GetType(tVtzZariadeniePHP))>
    Public Property ZariadeniePHP As tVtzZariadeniePHP
        Get
            Return _zariadeniePHP
        End Get
        Set(value As tVtzZariadeniePHP)
            SetPropertyValue("ZariadeniePHP", _zariadeniePHP, value)
        End Set
    End Property

    Private _zariadeniePlynove As tVtzZariadeniePlynove
    <Association("ZariadeniePlynove-Prehliadka", GetType(tVtzZariadeniePlynove))>
    Public Property ZariadeniePlynove As tVtzZariadeniePlynove
        Get
            Return _zariadeniePlynove
        End Get
        Set(value As tVtzZariadeniePlynove)
            SetPropertyValue("ZariadeniePlynove", _zariadeniePlynove, value)
        End Set
    End Property

    Private _zariadenieZdvihacie As tVtzZariadenieZdvihacie
    <Association("ZariadenieZdvihacie-Prehliadka", GetType(tVtzZariadenieZdvihacie))>
    Public Property ZariadenieZdvihacie As tVtzZariadenieZdvihacie
        Get
            Return _zariadenieZdvihacie
        End Get
        Set(value As tVtzZariadenieZdvihacie)
            SetPropertyValue("ZariadenieZdvihacie", _zariadenieZdvihacie, value)
        End Set
    End Property

    Private _zariadenieDraha As tVtzZariadenieDraha
    <Association("ZariadenieDraha-Prehliadka", GetType(tVtzZariadenieDraha))>
    Public Property ZariadenieDraha As tVtzZariadenieDraha
        Get
            Return _zariadenieDraha
        End Get
        Set(value As tVtzZariadenieDraha)
            SetPropertyValue("ZariadenieDraha", _zariadenieDraha, value)
        End Set
    End Property

    Private _zariadenieHydrant As tVtzZariadenieHydrant
    <Association("ZariadenieHydrant-Prehliadka", GetType(tVtzZariadenieHydrant))>
    Public Property ZariadenieHydrant As tVtzZariadenieHydrant
        Get
            Return _zariadenieHydrant
        End Get
        Set(value As tVtzZariadenieHydrant)
            SetPropertyValue("ZariadenieHydrant", _zariadenieHydrant, value)
        End Set
    End Property

    Private _poziarnyUzaver As tVtzPoziarnyUzaver
    <Association("PoziarnyUzaver-Prehliadka", GetType(tVtzPoziarnyUzaver))>
    Public Property PoziarnyUzaver As tVtzPoziarnyUzaver
        Get
            Return _poziarnyUzaver
        End Get
        Set(value As tVtzPoziarnyUzaver)
            SetPropertyValue("PoziarnyUzaver", _poziarnyUzaver, value)
        End Set
    End Property

    Private _poziarnaNadrz As tVtzPoziarnaNadrz
    <Association("PoziarnaNadrz-Prehliadka", GetType(tVtzPoziarnaNadrz))>
    Public Property PoziarnaNadrz As tVtzPoziarnaNadrz
        Get
            Return _poziarnaNadrz
        End Get
        Set(value As tVtzPoziarnaNadrz)
            SetPropertyValue("PoziarnaNadrz", _poziarnaNadrz, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The Aggregated collections below are owned children: XPO saves them with this record and
    ''' deletes them with it.
    ''' </summary>
    <Association("Prehliadka-ReviznaSprava", GetType(tReviznaSpravaBase))>
    <Aggregated()>
    Public ReadOnly Property ReviznaSprava() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("ReviznaSprava"), XPCollectionSun)
        End Get
    End Property

    <Association("Prehliadka-Obrazky", GetType(tObrazok))>
    <Aggregated()>
    Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Source of PocetNedostatkov, PocetOdstranenychNedostatkov and VypisNedostatkovRS.
    ''' </summary>
    <Association("Prehliadka-Nedostatky", GetType(tNedostatok))>
    <Aggregated()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Nedostatky", "Nedostatky")>
    Public ReadOnly Property Nedostatky() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("Nedostatky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Source of the minimum-by-Skratka measurement aliases and of VypisMeraniaRS.
    ''' </summary>
    <Association("Prehliadka-Veliciny", GetType(tMeranieVelicina))>
    <Aggregated()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Veliciny", "Veličiny")>
    Public ReadOnly Property Veliciny() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("Veliciny"), XPCollectionSun)
        End Get
    End Property

    <Association("Prehliadka-MeraniaRozvadzaca", GetType(tMeranieRozvadzaca))>
    <Aggregated()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "MeraniaRozvadzaca", "Merania na položkách rozvádzača")>
    Public ReadOnly Property MeraniaRozvadzaca() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("MeraniaRozvadzaca"), XPCollectionSun)
        End Get
    End Property

    <Association("Prehliadka-Kontroly", GetType(tKontrola))>
    <Aggregated()>
    <DXDisplayName(GetType(tPrehliadka), "EcoSunDataRes", "Kontroly", "Kontroly")>
    Public ReadOnly Property Kontroly() As XPCollectionSun
        Get
            Return DirectCast(Me.GetCollection("Kontroly"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Optional link to a batch grouping several records. It is a plain association and not
    ''' aggregated, so deleting this record leaves the batch in place.
    ''' </summary>
    Private _hromadnaPrehliadka As tHromadnaPrehliadka
    <Association("HromadnaPrehliadka-Prehliadky", GetType(tHromadnaPrehliadka))>
    Public Property HromadnaPrehliadka As tHromadnaPrehliadka
        Get
            Return Me._hromadnaPrehliadka
        End Get
        Set(ByVal value As tHromadnaPrehliadka)
            SetPropertyValue("HromadnaPrehliadka", Me._hromadnaPrehliadka, value)
        End Set
    End Property
#End Region

#Region "Fields"
    ''' <summary>
    ''' Typed criteria helper. Each member returns an operand or nested FieldsClass whose path is
    ''' prefixed by GetNestedName. Shadows the base FieldsClass so tPrehliadka.Fields exposes the
    ''' base members and these.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tUloha.FieldsClass

        ''' <summary>
        ''' Name constants used by several operand properties. The other operands pass the property
        ''' name as a literal, so a rename must update both forms.
        ''' </summary>
        Public Const VykonavatelFieldName As String = "Vykonavatel"
        Public Const PopisPrehliadkyFieldName As String = "PopisPrehliadky"
        Public Const OdoslanyMailBliziSaPrehliadkaFieldName As String = "OdoslanyMailBliziSaPrehliadka"
        Public Const PopisHlavnyUzaverFieldName As String = "PopisHlavnyUzaver"
        Public Const PopisPristupFieldName As String = "PopisPristup"
        Public Const PopisOznacenieFieldName As String = "PopisOznacenie"
        Public Const DruhFieldName As String = "Druh"
        Public Const CisloRevSpravyFieldName As String = "CisloRevSpravy"
        Public Const PopisStavuFieldName As String = "PopisStavu"
        Public Const PopisHadicaFieldName As String = "PopisHadica"
        Public Const PopisPrudnicaFieldName As String = "PopisPrudnica"
        Public Const OdstranilFieldName As String = "Odstranil"
        Public Const PoznamkaFieldName As String = "Poznamka"
        Public Const PritomnyFieldName As String = "Pritomny"
        Public Const TypZariadeniaFieldName As String = "TypZariadenia"
        Public Const KopirovatRevSpravuFieldName As String = "KopirovatRevSpravu"
        Public Const ZapisanyStavPoloziekFieldName As String = "ZapisanyStavPoloziek"
        Public Const ObrazkyFieldName As String = "Obrazky"
        Public Const NedostatkyFieldName As String = "Nedostatky"
        Public Const VelicinyFieldName As String = "Veliciny"
        Public Const MeraniaRozvadzacaFieldName As String = "MeraniaRozvadzaca"
        Public Const KontrolyFieldName As String = "Kontroly"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A non-empty propertyName makes every member path nested under it. For example, a
        ''' Prehliadka relation's fields give "Prehliadka.DruhVtz".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Operand for the UpozornovatDni alias. Using it in criteria relies on the custom function
        ''' behind that alias being registered.
        ''' </summary>
        Public ReadOnly Property UpozornovatDni As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("UpozornovatDni"))
            End Get
        End Property

        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DruhVtz"))
            End Get
        End Property

        Public ReadOnly Property TypPrehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypPrehliadky"))
            End Get
        End Property

        Public ReadOnly Property Vykonavatel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VykonavatelFieldName))
            End Get
        End Property

        Public ReadOnly Property PopisPrehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisPrehliadkyFieldName))
            End Get
        End Property

        Public ReadOnly Property OdoslanyMailBliziSaPrehliadka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdoslanyMailBliziSaPrehliadkaFieldName))
            End Get
        End Property

        Public ReadOnly Property PUCelistvost As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUCelistvost"))
            End Get
        End Property

        Public ReadOnly Property PUStitok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUStitok"))
            End Get
        End Property

        Public ReadOnly Property PUOznacenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUOznacenie"))
            End Get
        End Property

        Public ReadOnly Property PUOznacenieUnik As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUOznacenieUnik"))
            End Get
        End Property

        Public ReadOnly Property PUPohybKonstrukcia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUPohybKonstrukcia"))
            End Get
        End Property

        Public ReadOnly Property PUZatvorZariadenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUZatvorZariadenie"))
            End Get
        End Property

        Public ReadOnly Property PUOvladacieZariadenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUOvladacieZariadenie"))
            End Get
        End Property

        Public ReadOnly Property PUKoordinator As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUKoordinator"))
            End Get
        End Property

        Public ReadOnly Property PUBezpecMech As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUBezpecMech"))
            End Get
        End Property

        Public ReadOnly Property PUSpustaciMech As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUSpustaciMech"))
            End Get
        End Property

        Public ReadOnly Property PUSeparacneZar As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUSeparacneZar"))
            End Get
        End Property

        Public ReadOnly Property PUDodavkaEnergie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUDodavkaEnergie"))
            End Get
        End Property

        Public ReadOnly Property PUSignalizacia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUSignalizacia"))
            End Get
        End Property

        Public ReadOnly Property PUZavesy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUZavesy"))
            End Get
        End Property

        Public ReadOnly Property PUZamok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUZamok"))
            End Get
        End Property

        Public ReadOnly Property PUZastrc As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUZastrc"))
            End Get
        End Property

        Public ReadOnly Property PUKlucka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUKlucka"))
            End Get
        End Property

        Public ReadOnly Property PUTesnenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUTesnenia"))
            End Get
        End Property

        Public ReadOnly Property PUNapenPaska As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUNapenPaska"))
            End Get
        End Property

        Public ReadOnly Property PUPovrchUprava As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PUPovrchUprava"))
            End Get
        End Property

        Public ReadOnly Property PracovnyTlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PracovnyTlak"))
            End Get
        End Property

        Public ReadOnly Property SkusobnyTlak As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SkusobnyTlak"))
            End Get
        End Property

        Public ReadOnly Property PocetNedostatkov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PocetNedostatkov"))
            End Get
        End Property

        Public ReadOnly Property PocetOdstranenychNedostatkov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PocetOdstranenychNedostatkov"))
            End Get
        End Property

        Public ReadOnly Property VyhovujeTlakSkuske As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujeTlakSkuske"))
            End Get
        End Property

        ''' <summary>
        ''' Reference members return the target type's FieldsClass, so criteria can reach into it,
        ''' for example the members of StavHlavnyUzaver, with the path built automatically.
        ''' </summary>
        Public ReadOnly Property StavHlavnyUzaver As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavHlavnyUzaver"))
            End Get
        End Property

        Public ReadOnly Property PopisHlavnyUzaver As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisHlavnyUzaverFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujeHlavnyUzaver As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujeHlavnyUzaver"))
            End Get
        End Property

        Public ReadOnly Property StavPristup As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavPristup"))
            End Get
        End Property

        Public ReadOnly Property PopisPristup As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisPristupFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePristup As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePristup"))
            End Get
        End Property

        Public ReadOnly Property StavOznacenie As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavOznacenie"))
            End Get
        End Property

        Public ReadOnly Property DruhPrehliadky As tDruhPrehliadky.FieldsClass
            Get
                Return New tDruhPrehliadky.FieldsClass(GetNestedName("DruhPrehliadky"))
            End Get
        End Property

        Public ReadOnly Property VykonavatelPrehliadky As tVykonavatelPrehliadky.FieldsClass
            Get
                Return New tVykonavatelPrehliadky.FieldsClass(GetNestedName("VykonavatelPrehliadky"))
            End Get
        End Property

        Public ReadOnly Property PopisOznacenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisOznacenieFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujeOznacenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujeOznacenie"))
            End Get
        End Property

        Public ReadOnly Property DefiniciaPrehliadky As tDefiniciaPrehliadky.FieldsClass
            Get
                Return New tDefiniciaPrehliadky.FieldsClass(GetNestedName("DefiniciaPrehliadky"))
            End Get
        End Property

        Public ReadOnly Property Druh As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhFieldName))
            End Get
        End Property

        Public ReadOnly Property CisloRevSpravy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloRevSpravyFieldName))
            End Get
        End Property

        Public ReadOnly Property TypReviznejSpravy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypReviznejSpravy"))
            End Get
        End Property

        Public ReadOnly Property StavReviznejSpravy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StavReviznejSpravy"))
            End Get
        End Property

        Public ReadOnly Property StavZariadenia As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavZariadenia"))
            End Get
        End Property

        Public ReadOnly Property PopisStavu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisStavuFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property Vyradene As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Vyradene"))
            End Get
        End Property

        Public ReadOnly Property StavZarHadica As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavZarHadica"))
            End Get
        End Property

        Public ReadOnly Property PopisHadica As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisHadicaFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujeHadica As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujeHadica"))
            End Get
        End Property

        Public ReadOnly Property StavZarPrudnica As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName("StavZarPrudnica"))
            End Get
        End Property

        Public ReadOnly Property PopisPrudnica As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisPrudnicaFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrudnica As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrudnica"))
            End Get
        End Property

        Public ReadOnly Property TerminOdstranenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TerminOdstranenia"))
            End Get
        End Property

        Public ReadOnly Property DatumOdstranenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumOdstranenia"))
            End Get
        End Property

        Public ReadOnly Property Odstranil As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OdstranilFieldName))
            End Get
        End Property

        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

        Public ReadOnly Property Pritomny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PritomnyFieldName))
            End Get
        End Property


        ''' <summary>
        ''' VtzZariadenie is computed in code without an alias. Criteria built on this path cannot
        ''' be translated into a database query.
        ''' </summary>
        Public ReadOnly Property VtzZariadenie As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName("VtzZariadenie"))
            End Get
        End Property

        Public ReadOnly Property TypZariadenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property KopirovatRevSpravu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KopirovatRevSpravuFieldName))
            End Get
        End Property

        Public ReadOnly Property ZapisanyStavPoloziek As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZapisanyStavPoloziekFieldName))
            End Get
        End Property

        Public ReadOnly Property ZariadenieNezaradene As tVtzZariadenieNezaradene.FieldsClass
            Get
                Return New tVtzZariadenieNezaradene.FieldsClass(GetNestedName("ZariadenieNezaradene"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieKalibracia As tVtzZariadenieKalibracia.FieldsClass
            Get
                Return New tVtzZariadenieKalibracia.FieldsClass(GetNestedName("ZariadenieKalibracia"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieElektricke As tVtzZariadenieElektricke.FieldsClass
            Get
                Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieTlakove As tVtzZariadenieTlakove.FieldsClass
            Get
                Return New tVtzZariadenieTlakove.FieldsClass(GetNestedName("ZariadenieTlakove"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePHP As tVtzZariadeniePHP.FieldsClass
            Get
                Return New tVtzZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePlynove As tVtzZariadeniePlynove.FieldsClass
            Get
                Return New tVtzZariadeniePlynove.FieldsClass(GetNestedName("ZariadeniePlynove"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieZdvihacie As tVtzZariadenieZdvihacie.FieldsClass
            Get
                Return New tVtzZariadenieZdvihacie.FieldsClass(GetNestedName("ZariadenieZdvihacie"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieDraha As tVtzZariadenieDraha.FieldsClass
            Get
                Return New tVtzZariadenieDraha.FieldsClass(GetNestedName("ZariadenieDraha"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieHydrant As tVtzZariadenieHydrant.FieldsClass
            Get
                Return New tVtzZariadenieHydrant.FieldsClass(GetNestedName("ZariadenieHydrant"))
            End Get
        End Property
        Public ReadOnly Property PoziarnyUzaver As tVtzPoziarnyUzaver.FieldsClass
            Get
                Return New tVtzPoziarnyUzaver.FieldsClass(GetNestedName("PoziarnyUzaver"))
            End Get
        End Property

        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ObrazkyFieldName))
            End Get
        End Property

        Public ReadOnly Property Nedostatky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NedostatkyFieldName))
            End Get
        End Property

        Public ReadOnly Property Veliciny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VelicinyFieldName))
            End Get
        End Property

        Public ReadOnly Property MeraniaRozvadzaca As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MeraniaRozvadzacaFieldName))
            End Get
        End Property

        Public ReadOnly Property Kontroly As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KontrolyFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Created on first access and then reused for every caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Backing field for the shared Fields instance. It stays Nothing until the first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass
#End Region

    ''' <summary>
    ''' Deletes the generated children that were never carried out, after this record is reopened.
    ''' It does nothing while this record itself is being deleted.
    ''' </summary>
    Private Sub ZrusVygenerovaneNevykonanePrehliadky()
        If Me.IsDeleted OrElse Me.IsDeleting Then Return
        Dim zoznam As New List(Of tPrehliadka)
        For Each prehliadka As tPrehliadka In Me.VygenerovanePrehliadky
            ' Only records that are unfinished and still have a default Datum are removed. Any
            ' child with a Datum set or marked Dokoncene is kept.
            If Not prehliadka.IsDeleted AndAlso Not prehliadka.IsDeleting AndAlso Not prehliadka.Dokoncene AndAlso prehliadka.Datum = New DateTime Then
                zoznam.Add(prehliadka)
            End If
        Next

        ' Deletion happens after the scan over a separate list, so the association collection is
        ' not changed while it is being enumerated.
        For Each prehliadka As tPrehliadka In zoznam
            prehliadka.VypniReferenciePredDelete()
            ' If one child refuses deletion, the validation exception stops the loop. Children
            ' deleted earlier in it remain deleted in the unit of work unless the caller rolls
            ' back.
            If Not prehliadka.PovolenyDelete Then Throw New ExceptionValidaciaCommit(prehliadka.VratPorusenePravidlaTexty(eDruhPravidla.Chyba))
            ' Removal goes through the unit of work, so it takes effect only when that unit
            ' commits.
            Me.Uow.Delete(prehliadka)
        Next
    End Sub

    ''' <summary>
    ''' Moves the Termin of the next open record of the same definition to the latest completed date
    ''' plus the definition's interval. It reads the records through the tZariadenie's Prehliadky.
    ''' </summary>
    Private Sub PrepocitajTerminNasledujucejPrehliadky()
        ' Needs a finished, dated, non-deleted record with a definition whose Interval is
        ' positive. Otherwise nothing is rescheduled.
        If Me.IsDeleted OrElse Me.IsDeleting OrElse Not Me.Dokoncene OrElse Me.Datum = New DateTime OrElse Me.DefiniciaPrehliadky Is Nothing OrElse Me.DefiniciaPrehliadky.Interval <= 0 Then Return
        ' Only a tZariadenie that implements IVtzZariadenie exposes the record list. Other types,
        ' or no tZariadenie at all, end the recalculation.
        Dim vtzZariadenie As IVtzZariadenie = TryCast(Me.GetZariadenie, IVtzZariadenie)
        If vtzZariadenie Is Nothing Then Return
        ' Starts from this record's own Datum. Later completed siblings can raise it below, but
        ' earlier ones never lower it.
        Dim datum As Date = Me.Datum
        Dim prehliadka As tPrehliadka = Nothing
        For Each alteratePrehliadka As tPrehliadka In vtzZariadenie.Prehliadky
            ' Skips this record and any record being deleted.
            If alteratePrehliadka Is Me OrElse alteratePrehliadka.IsDeleted OrElse alteratePrehliadka.IsDeleting Then Continue For
            ' Records are compared by reference to the same definition object. Records with
            ' another definition, or none, never affect each other.
            If Not alteratePrehliadka.DefiniciaPrehliadky Is Me.DefiniciaPrehliadky Then Continue For
            ' Finished siblings only push the base date forward. For example, own Datum D1 and a
            ' sibling finished at a later D2 give base D2.
            If alteratePrehliadka.Dokoncene Then
                If alteratePrehliadka.Datum > datum Then datum = alteratePrehliadka.Datum
            Else
                ' Open siblings count only while their Datum is still the default. An open sibling
                ' that already has a Datum is never rescheduled.
                If alteratePrehliadka.Datum = New DateTime Then
                    ' Keeps the open sibling with the earliest Termin. With open Termin values T1
                    ' earlier than T2, the record at T1 is the one moved.
                    If prehliadka Is Nothing OrElse alteratePrehliadka.Termin < prehliadka.Termin Then prehliadka = alteratePrehliadka
                End If
            End If
        Next

        If Not prehliadka Is Nothing Then
            ' The new Termin is the base date advanced by Interval in the definition's Mierka
            ' unit. Setting it raises OnChanged on that sibling, which resets its
            ' OdoslanyMailBliziSaPrehliadka because it is unfinished.
            prehliadka.Termin = DatoveFunkcieVtz.PridajIntervalPodlaMierky(datum, Me.DefiniciaPrehliadky.Interval, Me.DefiniciaPrehliadky.Mierka)
        End If

    End Sub

    ''' <summary>
    ''' Returns the first non-null type-specific reference in a fixed priority, or Nothing.
    ''' PoziarnaNadrz is not among those checked, so a record linked only through it resolves to
    ''' Nothing.
    ''' </summary>
    Public Function GetZariadenie() As tZariadenie
        If Not ZariadenieDraha Is Nothing Then Return ZariadenieDraha
        If Not ZariadenieElektricke Is Nothing Then Return ZariadenieElektricke
        If Not ZariadeniePlynove Is Nothing Then Return ZariadeniePlynove
        If Not ZariadenieTlakove Is Nothing Then Return ZariadenieTlakove
        If Not ZariadeniePHP Is Nothing Then Return ZariadeniePHP

        If Not ZariadenieZdvihacie Is Nothing Then Return ZariadenieZdvihacie
        If Not ZariadenieNezaradene Is Nothing Then Return ZariadenieNezaradene
        If Not PoziarnyUzaver Is Nothing Then Return PoziarnyUzaver
        If Not ZariadenieHydrant Is Nothing Then Return ZariadenieHydrant

        If Not ZariadenieKalibracia Is Nothing Then Return ZariadenieKalibracia

        Return Nothing
    End Function

    ''' <summary>
    ''' When a child of one of the listed types clears its reference to this record, the member is
    ''' cleared directly and reference checking on that child is switched off. Every object, listed
    ''' or not, then goes through the base implementation.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tPraca OrElse TypeOf theObject Is tNedostatok OrElse TypeOf theObject Is tMeranieVelicina OrElse TypeOf theObject Is tPriloha OrElse TypeOf theObject Is tObrazok OrElse TypeOf theObject Is tReviznaSpravaBase OrElse TypeOf theObject Is tKontrola Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            ' theObject is typed Object, so KontrolovatReferencie is bound at run time and must
            ' exist on each listed type.
            theObject.KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

#End Region


End Class
