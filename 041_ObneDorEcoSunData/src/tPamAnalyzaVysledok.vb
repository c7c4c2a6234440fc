' Persists one result row of a pay analysis, either for a single pay category or, when no category
' is set, for the whole company. The row carries three groups of figures: average gross and base
' pay split by men and women with their percentage gaps, quartile figures with head counts and
' shares, and median pay for men and women with their gap. The GroupField constants decide which
' of these groups each property is shown under. Two read-only captions are computed by XPO from
' PersistentAlias expressions over the category, while every other value is stored exactly as the
' caller sets it. Each row belongs to a tPamAnalyza through the PamAnalyza association.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data.Internal

''' <summary>
'''    Xpo objekt pre vysledky analyzy
''' </summary>
<NazovTabulky("Vysledok analýzy", "Výsledky analýz")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.No)>
<Aplikacia(eAplikaciaTyp.SBA)>
Public Class tPamAnalyzaVysledok : Inherits XpoEcoSun

    ''' <summary>
    ''' Shared fields keep the edit and grid form types for the whole class; NonPersistent marks
    ''' them as not mapped to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Captions passed to GroupField; every numeric property names one of these three, so changing
    ''' a text renames that group for all properties that use the constant.
    ''' </summary>
    Private Const STR_Rozdiel As String = "Rozdiely v odmeňovaní"
    Private Const STR_Kvartil As String = "Kvartilové pásmo odmeny"
    Private Const STR_Median As String = "Medián úrovne odmeny"

    Public Sub New(session As UnitOfWorkEcoSun)
        ' The session passed in owns this row, so it is saved or discarded together with that unit
        ' of work.
        MyBase.New(session)
    End Sub

    Private _platovaKategoria As tPamPlatovaKategoria

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PlatovaKategoria", "Platová kategória")>
    Public Property PlatovaKategoria As tPamPlatovaKategoria
        Get
            Return _platovaKategoria
        End Get
        Set(ByVal value As tPamPlatovaKategoria)
            ' Leaving the category empty is meaningful: both alias captions below then switch to
            ' their whole-company text.
            SetPropertyValue(Of tPamPlatovaKategoria)(NameOf(PlatovaKategoria), _platovaKategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this expression, and it can also be used in criteria and sorting. A null
    ''' category reference or an empty code makes IsNullOrEmpty true and yields 'Celkom'; otherwise
    ''' the code is trimmed, so a code of "  A1 " gives "A1".
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(PlatovaKategoria.KodKategorie),'Celkom',trim(PlatovaKategoria.KodKategorie)))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "KodPreKategoriu", "Kategória")>
    Public ReadOnly Property KodPreKategoriu As String
        Get
            ' Both iif branches give a non-empty string, so the evaluated alias is never null and
            ' ToString does not fail when the row has no category.
            Return EvaluateAlias(NameOf(KodPreKategoriu)).ToString
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as KodPreKategoriu: a missing category or an empty name gives the whole-company
    ''' caption, otherwise the trimmed category name.
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(PlatovaKategoria.NazovKategorie),'Analýza za celú spoločnosť',trim(PlatovaKategoria.NazovKategorie)))")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "NazovKategorie", "Názov kategórie")>
    Public ReadOnly Property NazovKategorie As String
        Get
            ' As with the code caption, the iif always gives a string, so ToString is called on a
            ' non-null value.
            Return EvaluateAlias(NameOf(NazovKategorie)).ToString
        End Get
    End Property

    ''' <summary>
    ''' Overall average gross pay for the row's scope; like every stored figure here it is written
    ''' by the caller and not recomputed from tPamAnalyzaPracPomer rows.
    ''' </summary>
    Private _priemerHruba As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PriemerHruba", "Priemer HM")>
    <GroupField(STR_Rozdiel)>
    Public Property PriemerHruba As Decimal
        Get
            Return _priemerHruba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PriemerHruba), _priemerHruba, value)
        End Set
    End Property


    ''' <summary>
    ''' The backing field starts with a capital letter, unlike most others; NameOf(PriemerMuziHm)
    ''' still passes the property name, which is what XPO tracks.
    ''' </summary>
    Private _PriemerMuziHm As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PriemerMuziHm", "Priemer muži HM")>
    <GroupField(STR_Rozdiel)>
    Public Property PriemerMuziHm As Decimal
        Get
            Return _PriemerMuziHm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PriemerMuziHm), _PriemerMuziHm, value)
        End Set
    End Property

    Private _priemerZenyHm As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PriemerZenyHm", "Priemer ženy HM")>
    <GroupField(STR_Rozdiel)>
    Public Property PriemerZenyHm As Decimal
        Get
            Return _priemerZenyHm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PriemerZenyHm), _priemerZenyHm, value)
        End Set
    End Property


    ''' <summary>
    ''' The percentage gap is stored as given; nothing in this class derives it from PriemerMuziHm
    ''' and PriemerZenyHm, so the caller must keep the three values consistent.
    ''' </summary>
    Private _percentRozdielHm As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PercentRozdielHm", "Rozdiel v % HM")>
    <GroupField(STR_Rozdiel)>
    Public Property PercentRozdielHm As Decimal
        Get
            Return _percentRozdielHm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PercentRozdielHm), _percentRozdielHm, value)
        End Set
    End Property

    ''' <summary>
    ''' Base-pay counterparts of the gross figures above, kept in the same STR_Rozdiel group so both
    ''' comparisons show side by side.
    ''' </summary>
    Private _priemerZakladna As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PriemerZakladna", "Priemer ZM")>
    <GroupField(STR_Rozdiel)>
    Public Property PriemerZakladna As Decimal
        Get
            Return _priemerZakladna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PriemerZakladna), _priemerZakladna, value)
        End Set
    End Property


    Private _PriemerMuziZm As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PriemerMuziZm", "Priemer muži ZM")>
    <GroupField(STR_Rozdiel)>
    Public Property PriemerMuziZm As Decimal
        Get
            Return _PriemerMuziZm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PriemerMuziZm), _PriemerMuziZm, value)
        End Set
    End Property


    Private _priemerZenyZm As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PriemerZenyZm", "Priemer ženy ZM")>
    <GroupField(STR_Rozdiel)>
    Public Property PriemerZenyZm As Decimal
        Get
            Return _priemerZenyZm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PriemerZenyZm), _priemerZenyZm, value)
        End Set
    End Property


    ''' <summary>
    ''' As with the gross gap, this value is not recomputed from PriemerMuziZm and PriemerZenyZm
    ''' here.
    ''' </summary>
    Private _percentRozdielZm As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PercentRozdielZm", "Rozdiel v % ZM")>
    <GroupField(STR_Rozdiel)>
    Public Property PercentRozdielZm As Decimal
        Get
            Return _percentRozdielZm
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PercentRozdielZm), _percentRozdielZm, value)
        End Set
    End Property


    ''' <summary>
    ''' The quartile number is a plain Integer with no range check; each result row holds the
    ''' figures of one quartile.
    ''' </summary>
    Private _kvartil As Integer

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "Kvartil", "Kvartil")>
    <GroupField(STR_Kvartil)>
    Public Property Kvartil As Integer
        Get
            Return _kvartil
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Kvartil), _kvartil, value)
        End Set
    End Property

    ''' <summary>
    ''' A free-text description of the quartile; the setter passes Nothing and empty strings through
    ''' unchanged.
    ''' </summary>
    Private _kvartilPopis As String

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "KvartilPopis", "Popis")>
    <GroupField(STR_Kvartil)>
    Public Property KvartilPopis As String
        Get
            Return _kvartilPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(KvartilPopis), _kvartilPopis, value)
        End Set
    End Property


    ''' <summary>
    ''' Head counts are Decimal like the money fields, so whole numbers are expected but nothing
    ''' here enforces them.
    ''' </summary>
    Private _pocetZamestnancov As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PocetZamestnancov", "Počet zamestnancov")>
    <GroupField(STR_Kvartil)>
    Public Property PocetZamestnancov As Decimal
        Get
            Return _pocetZamestnancov
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetZamestnancov), _pocetZamestnancov, value)
        End Set
    End Property


    Private _pocetZeny As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PocetZeny", "Ženy")>
    <GroupField(STR_Kvartil)>
    Public Property PocetZeny As Decimal
        Get
            Return _pocetZeny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetZeny), _pocetZeny, value)
        End Set
    End Property


    ''' <summary>
    ''' The empty parentheses after PocetMuzi make no difference in VB; it is an ordinary property
    ''' like its neighbours.
    ''' </summary>
    Private _pocetMuzi As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PocetMuzi", "Muži")>
    <GroupField(STR_Kvartil)>
    Public Property PocetMuzi() As Decimal
        Get
            Return _pocetMuzi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetMuzi), _pocetMuzi, value)
        End Set
    End Property


    ''' <summary>
    ''' Shares of women and men are stored, not computed from PocetZeny, PocetMuzi and
    ''' PocetZamestnancov, and nothing checks that the two add up to a whole.
    ''' </summary>
    Private _percentoZeny As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PercentoZeny", "Percent ženy")>
    <GroupField(STR_Kvartil)>
    Public Property PercentoZeny As Decimal
        Get
            Return _percentoZeny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PercentoZeny), _percentoZeny, value)
        End Set
    End Property


    Private _percentoMuzi As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "PercentoMuzi", "Percent muži")>
    <GroupField(STR_Kvartil)>
    Public Property PercentoMuzi As Decimal
        Get
            Return _percentoMuzi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PercentoMuzi), _percentoMuzi, value)
        End Set
    End Property


    ''' <summary>
    ''' Average and median of the quartile's pay are both set by the caller; the class does not hold
    ''' the underlying values needed to compute them.
    ''' </summary>
    Private _kvartilPriemer As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "KvartilPriemer", "Priemer")>
    <GroupField(STR_Kvartil)>
    Public Property KvartilPriemer As Decimal
        Get
            Return _kvartilPriemer
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilPriemer), _kvartilPriemer, value)
        End Set
    End Property


    Private _kvartilMedian As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "KvartilMedian", "Medián")>
    <GroupField(STR_Kvartil)>
    Public Property KvartilMedian As Decimal
        Get
            Return _kvartilMedian
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilMedian), _kvartilMedian, value)
        End Set
    End Property

    ''' <summary>
    ''' Men's and women's medians sit in their own STR_Median group, apart from the averages in
    ''' STR_Rozdiel.
    ''' </summary>
    Private _medianMuzi As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "MedianMuzi", "Medián muži")>
    <GroupField(STR_Median)>
    Public Property MedianMuzi As Decimal
        Get
            Return _medianMuzi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MedianMuzi), _medianMuzi, value)
        End Set
    End Property


    Private _medianZeny As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "MedianZeny", "Medián ženy")>
    <GroupField(STR_Median)>
    Public Property MedianZeny As Decimal
        Get
            Return _medianZeny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MedianZeny), _medianZeny, value)
        End Set
    End Property


    ''' <summary>
    ''' The median gap is stored as set; no formula linking it to MedianMuzi and MedianZeny appears
    ''' in this class.
    ''' </summary>
    Private _medianRozdiel As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaVysledok), "EcoSunDataRes", "MedianRozdiel", "Medián % rozdiel")>
    <GroupField(STR_Median)>
    Public Property MedianRozdiel As Decimal
        Get
            Return _medianRozdiel
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MedianRozdiel), _medianRozdiel, value)
        End Set
    End Property

    ''' <summary>
    ''' Every result row reports an empty LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    Private _pamAnalyza As tPamAnalyza

    ''' <summary>
    ''' The association name must match the tPamAnalyza side for XPO to link this reference to the
    ''' parent's collection; Persistent stores it in a column named PamAnalyza, the same column name
    ''' tPamAnalyzaPracPomer uses in its own table.
    ''' </summary>
    <Association("PamAnalyza-PamAnalyzaVysledok", GetType(tPamAnalyza))>
    <Persistent("PamAnalyza")>
    Public Property PamAnalyza As tPamAnalyza
        Get
            Return _pamAnalyza
        End Get
        Set(ByVal value As tPamAnalyza)
            SetPropertyValue(Of tPamAnalyza)(NameOf(PamAnalyza), _pamAnalyza, value)
        End Set
    End Property


End Class
