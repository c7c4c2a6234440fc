' Stores one monthly attendance evaluation for an employment relationship: decimal totals for each
' absence and leave category, day counts and meal-voucher prices, each shown as a grid column. The
' two meal-allowance totals are not stored values; XPO derives them from persistent aliases that
' multiply the day count by a unit price. DochadzkaZaMesiac loads the attendance rows for this
' record's PracPomer through the record's own Session. Its year and month filter comes from the
' application-wide AplikaciaDataEcoSun.ROT, not from this record's Rok and Mesiac. The loaded
' collection is cached on first read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Vyhodnotenie dochádzkového systému za 1
''' </summary>
<NazovTabulky("Dochádzka vyhodnotenie","Dochádzky vyhodnotenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Rocny)>
<Aplikacia(eAplikaciaTyp.Pam)>
Public Class tPamDochVyhodnotenie : Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Every instance returns an empty string for the base class's LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Being Shared, each form type is held once for the whole class rather than per record, and
    ''' NonPersistent keeps it out of the XPO mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Binds the record to the given unit of work; DochadzkaZaMesiac later queries through this
    ''' same Session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' DochadzkaZaMesiac reads PracPomer.Oid, so this reference must be set before that collection
    ''' is first read.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PracPomer", "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
    ''' <summary>
    ''' Mesiac and Rok hold this record's own period, but the DochadzkaZaMesiac filter does not read
    ''' them.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property Mesiac As Integer
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "MzdyVypocet", "Mzdy vypočítané")>
    Public Property MzdyVypocet As tPamMzdyVypocet
    ''' <summary>
    ''' PlanovanyFond and the decimal category totals that follow are plain stored values; nothing
    ''' in this class computes or checks them.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PlanovanyFond", "Plánovaný fond")>
    Public Property PlanovanyFond As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Nemoc", "Nemoc")>
    Public Property Nemoc As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Osetrovne", "Ošetrovné")>
    Public Property Osetrovne As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "OsetrovneOd11dna", "Ošetrovné od 11 dňa")>
    Public Property OsetrovneOd11dna As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "NepracovnyUraz", "Nepracovný úraz")>
    Public Property NepracovnyUraz As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PracovnyUraz", "Pracovný úraz")>
    Public Property PracovnyUraz As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Materske", "Materské")>
    Public Property Materske As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "RodicovskaDovolenka", "Rodičovská dovolenka")>
    Public Property RodicovskaDovolenka As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "RiadnaDovolenka", "Riadna dovolenka")>
    Public Property RiadnaDovolenka As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PracovneVolnoSnahradou", "Pracovné Voľno s náhradou")>
    Public Property PracovneVolnoSnahradou As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PVsNahradouNesledovane", "PV s náhradou nesledované")>
    Public Property PVsNahradouNesledovane As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PVodboryAzamestnaneckaRada", "PV odbory a zamestnanecká rada")>
    Public Property PVodboryAzamestnaneckaRada As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PracovneVolnoBezNahrady", "Pracovné voľno bez náhrady")>
    Public Property PracovneVolnoBezNahrady As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "SprevadzanieClenaRodiny", "Sprevádzanie člena rodiny")>
    Public Property SprevadzanieClenaRodiny As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "NahradneVolno", "Nahradné voľno")>
    Public Property NahradneVolno As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "SkolskeVolno", "Školské voľno")>
    Public Property SkolskeVolno As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "KlzaveVolno", "Kĺzavé voľno")>
    Public Property KlzaveVolno As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "NeplateneVolno", "Neplatené voľno")>
    Public Property NeplateneVolno As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "NariadVolno60PercZamtel", "Nariadené voľno zamestnávateľ")>
    Public Property NariadVolno60PercZamtel As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Strajk", "Štrajk")>
    Public Property Strajk As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "VykonFunkcie", "Výkon funkcie")>
    Public Property VykonFunkcie As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Vazba", "Väzba")>
    Public Property Vazba As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PoveternostneVplyvy", "Poveternostné vplyvy")>
    Public Property PoveternostneVplyvy As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Absencia", "Absencia")>
    Public Property Absencia As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "AbsenciaBezKratDov", "Absencia bez krát.dov.")>
    Public Property AbsenciaBezKratDov As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "AbsenciaKratDov2Dni", "Absencia krát.dov. 2 dni")>
    Public Property AbsenciaKratDov2Dni As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "ZanikPodpornehoObdobia", "Zánik podporného obdobia")>
    Public Property ZanikPodpornehoObdobia As Decimal
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "Nepritomny", "Neprítomný")>
    Public Property Nepritomny As Decimal
    ''' <summary>
    ''' PocetDniDoch is a whole-day count, unlike the decimal category totals above.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "PocetDniDoch", "Počet dní z dochádzky")>
    Public Property PocetDniDoch As Integer
    ''' <summary>
    ''' InGrid.Hidden only keeps the column out of view; the value is still a persisted property.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "DatumUpravy", "Posledny dátum zmeny")>
    Public Property DatumUpravy As Date
    ''' <summary>
    ''' DniPreStravne, CenaZamestnanec and CenaZamestnavatel are the factors of the two alias totals
    ''' below, so changing any of them changes those totals.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "DniPreStravne", "Poč. dní pre stravné")>
    Public Property DniPreStravne As Integer = 0
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "CenaZamestnanec", "Cena 1 stravenky (zamestnanec)")>
    Public Property CenaZamestnanec As Decimal = 0
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "CenaZamestnavatel", "Doplatok 1 stravenky (zamestnávateľ)")>
    Public Property CenaZamestnavatel As Decimal = 0
    ''' <summary>
    ''' PersistentAlias lets XPO evaluate DniPreStravne*CenaZamestnanec both inside queries and in
    ''' memory. For example, 20 days at a price of 1.50 gives 30.00.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "StravneZamestnanec", "Stravné zamestnananec")>
    <PersistentAlias("DniPreStravne*CenaZamestnanec")>
    Public ReadOnly Property StravneZamestnanec As Decimal
        Get
            ' The string passed to EvaluateAlias must match this property's name exactly, because
            ' the alias is looked up by that name.
            Return EvaluateAlias("StravneZamestnanec")
        End Get
    End Property
    ''' <summary>
    ''' This is the employer's share, computed the same way with CenaZamestnavatel. For example, 20
    ''' days at a top-up of 2.30 gives 46.00.
    ''' </summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tPamDochVyhodnotenie), "EcoSunDataRes", "StravneZamestnavatel", "Stravné zamestnávateľ")>
    <PersistentAlias("DniPreStravne*CenaZamestnavatel")>
    Public ReadOnly Property StravneZamestnavatel As Decimal
        Get
            ' As above, the name string must match the property name for EvaluateAlias to find the
            ' alias.
            Return EvaluateAlias("StravneZamestnavatel")
        End Get
    End Property


    ''' <summary>
    ''' Stays Nothing until DochadzkaZaMesiac is first read. After that the same collection is
    ''' reused, so later changes to PracPomer or to the application period do not reload it.
    ''' </summary>
    Private _dochadzkaZaMesiac As XPCollectionSun(Of tPamDochadzka)
    Public ReadOnly Property DochadzkaZaMesiac() As XPCollectionSun(Of tPamDochadzka)
        Get
            ' The collection is built only on the first read; every later read returns the cached
            ' instance.
            If _dochadzkaZaMesiac Is Nothing Then
                ' The three ? placeholders bind in order to PracPomer.Oid, the application year
                ' (converted with CInt) and ROT.Obdobie, so reordering the criteria text requires
                ' reordering the arguments. The NameOf names come from this class and must also
                ' exist as members of tPamDochadzka. The rows are sorted by Datum, oldest first.
                _dochadzkaZaMesiac = New XPCollectionSun(Of tPamDochadzka)(Session, CriteriaOperator.Parse($"{NameOf(PracPomer)}=? And {NameOf(Rok)}=? And {NameOf(Mesiac)}=?", PracPomer.Oid, CInt(AplikaciaDataEcoSun.ROT.AppRok.Rok), AplikaciaDataEcoSun.ROT.Obdobie), New SortProperty(NameOf(tPamDochadzka.Datum), DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            ' Returns the cached collection built on the first read.
            Return _dochadzkaZaMesiac
        End Get
    End Property

End Class
