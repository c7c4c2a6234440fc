' Persistent record of one pay analysis. It holds the analysis kind and year, the chosen period
' and cost centres as text, and four quartile bands, each with an on/off flag and a from/to value.
' The source employment rows and the result rows hang off it in two aggregated collections, so
' they are saved and deleted with the analysis. The association names must match the ones on
' tPamAnalyzaPracPomer and tPamAnalyzaVysledok. Every scalar setter goes through SetPropertyValue,
' so XPO tracks changes and bound editors are notified. LogString names the record by year and
' kind.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

' Written from its callers (no declaration of this class was shipped): the pay analysis
' (analýza odmeňovania) that 003's EditAnalyzaOdmenovania edits and GridAnalyzaOdmenovania lists,
' with its source rows (PracovnePomery, tPamAnalyzaPracPomer) and results (Vysledky,
' tPamAnalyzaVysledok) joined by the associations those two classes name.

''' <summary>
''' Analýza odmeňovania
''' </summary>
<NazovTabulky("Analýza odmeňovania", "Analýzy odmeňovania")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.No)>
<Aplikacia(eAplikaciaTyp.SBA)>
Public Class tPamAnalyza
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots that belong to the class, not to a record. NonPersistent keeps XPO from
    ''' mapping them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Records must be created in a UnitOfWorkEcoSun, which the base constructor receives.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' A new record starts at the enum's zero value until a kind is chosen.
    ''' </summary>
    Private _typAnalyzy As enumTypAnalyzy
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "TypAnalyzy", "Typ analýzy")>
    Public Property TypAnalyzy As enumTypAnalyzy
        Get
            Return _typAnalyzy
        End Get
        Set(ByVal value As enumTypAnalyzy)
            SetPropertyValue(Of enumTypAnalyzy)(NameOf(TypAnalyzy), _typAnalyzy, value)
        End Set
    End Property

    ''' <summary>
    ''' A new record starts at 0, and nothing here checks the year's range.
    ''' </summary>
    Private _rokAnalyzy As Integer
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "RokAnalyzy", "Rok analýzy")>
    Public Property RokAnalyzy As Integer
        Get
            Return _rokAnalyzy
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(RokAnalyzy), _rokAnalyzy, value)
        End Set
    End Property

    ''' <summary>
    ''' The period is free text, capped at 255 characters in the stored column.
    ''' </summary>
    Private _vybrateObdobie As String
    <Size(255), ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "VybrateObdobie", "Vybraté obdobie")>
    Public Property VybrateObdobie As String
        Get
            Return _vybrateObdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VybrateObdobie), _vybrateObdobie, value)
        End Set
    End Property

    Private _vybrateStrediska As String
    ''' <summary>
    ''' Size Unlimited maps the column to an unbounded text type, so a long list of cost centres is
    ''' not cut off.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "VybrateStrediska", "Vybraté strediská")>
    Public Property VybrateStrediska As String
        Get
            Return _vybrateStrediska
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VybrateStrediska), _vybrateStrediska, value)
        End Set
    End Property

    ''' <summary>
    ''' The flag and its bounds are stored separately. The bounds keep their values when the flag is
    ''' off, and nothing here requires Od to be at most Do.
    ''' </summary>
    Private _kvartilQ1 As Boolean
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ1", "Kvartil Q1")>
    Public Property KvartilQ1 As Boolean
        Get
            Return _kvartilQ1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(KvartilQ1), _kvartilQ1, value)
        End Set
    End Property

    ''' <summary>
    ''' Lower bound of the first band. For example, Od 800 with Do 1200 describes that range, but
    ''' the class itself never compares the two.
    ''' </summary>
    Private _kvartilQ1HodnotaOd As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ1HodnotaOd", "Kvartil Q1 hodnota od")>
    Public Property KvartilQ1HodnotaOd As Decimal
        Get
            Return _kvartilQ1HodnotaOd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ1HodnotaOd), _kvartilQ1HodnotaOd, value)
        End Set
    End Property

    Private _kvartilQ1HodnotaDo As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ1HodnotaDo", "Kvartil Q1 hodnota do")>
    Public Property KvartilQ1HodnotaDo As Decimal
        Get
            Return _kvartilQ1HodnotaDo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ1HodnotaDo), _kvartilQ1HodnotaDo, value)
        End Set
    End Property

    ''' <summary>
    ''' The second band follows the same pattern as Q1: a flag plus independent from/to bounds.
    ''' </summary>
    Private _kvartilQ2 As Boolean
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ2", "Kvartil Q2")>
    Public Property KvartilQ2 As Boolean
        Get
            Return _kvartilQ2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(KvartilQ2), _kvartilQ2, value)
        End Set
    End Property

    Private _kvartilQ2HodnotaOd As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ2HodnotaOd", "Kvartil Q2 hodnota od")>
    Public Property KvartilQ2HodnotaOd As Decimal
        Get
            Return _kvartilQ2HodnotaOd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ2HodnotaOd), _kvartilQ2HodnotaOd, value)
        End Set
    End Property

    Private _kvartilQ2HodnotaDo As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ2HodnotaDo", "Kvartil Q2 hodnota do")>
    Public Property KvartilQ2HodnotaDo As Decimal
        Get
            Return _kvartilQ2HodnotaDo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ2HodnotaDo), _kvartilQ2HodnotaDo, value)
        End Set
    End Property

    ''' <summary>
    ''' The third band is independent of the other bands. Nothing here checks that bands are ordered
    ''' or do not overlap.
    ''' </summary>
    Private _kvartilQ3 As Boolean
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ3", "Kvartil Q3")>
    Public Property KvartilQ3 As Boolean
        Get
            Return _kvartilQ3
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(KvartilQ3), _kvartilQ3, value)
        End Set
    End Property

    Private _kvartilQ3HodnotaOd As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ3HodnotaOd", "Kvartil Q3 hodnota od")>
    Public Property KvartilQ3HodnotaOd As Decimal
        Get
            Return _kvartilQ3HodnotaOd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ3HodnotaOd), _kvartilQ3HodnotaOd, value)
        End Set
    End Property

    Private _kvartilQ3HodnotaDo As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ3HodnotaDo", "Kvartil Q3 hodnota do")>
    Public Property KvartilQ3HodnotaDo As Decimal
        Get
            Return _kvartilQ3HodnotaDo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ3HodnotaDo), _kvartilQ3HodnotaDo, value)
        End Set
    End Property

    ''' <summary>
    ''' The fourth band follows the same pattern. All four bands default to off with 0 bounds on a
    ''' new record.
    ''' </summary>
    Private _kvartilQ4 As Boolean
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ4", "Kvartil Q4")>
    Public Property KvartilQ4 As Boolean
        Get
            Return _kvartilQ4
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(KvartilQ4), _kvartilQ4, value)
        End Set
    End Property

    Private _kvartilQ4HodnotaOd As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ4HodnotaOd", "Kvartil Q4 hodnota od")>
    Public Property KvartilQ4HodnotaOd As Decimal
        Get
            Return _kvartilQ4HodnotaOd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ4HodnotaOd), _kvartilQ4HodnotaOd, value)
        End Set
    End Property

    Private _kvartilQ4HodnotaDo As Decimal
    <ShowInGrid(InGrid.Yes), DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "KvartilQ4HodnotaDo", "Kvartil Q4 hodnota do")>
    Public Property KvartilQ4HodnotaDo As Decimal
        Get
            Return _kvartilQ4HodnotaDo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KvartilQ4HodnotaDo), _kvartilQ4HodnotaDo, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the source rows owned by the analysis, so they are saved and deleted with
    ''' it. The association name must match the one tPamAnalyzaPracPomer declares.
    ''' </summary>
    <Association("PamAnalyza-PamAnalyzaPracPomer", GetType(tPamAnalyzaPracPomer)), Aggregated>
    <DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "PracovnePomery", "Podklady analýzy")>
    Public ReadOnly Property PracovnePomery As XPCollectionSun(Of tPamAnalyzaPracPomer)
        Get
            ' The generic GetCollection returns the typed collection of rows linked to this
            ' analysis through the association.
            Return GetCollection(Of tPamAnalyzaPracPomer)(NameOf(PracovnePomery))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the result rows owned by the analysis, so they are deleted with it. The
    ''' association name must match the one tPamAnalyzaVysledok declares.
    ''' </summary>
    <Association("PamAnalyza-PamAnalyzaVysledok", GetType(tPamAnalyzaVysledok)), Aggregated>
    <DXDisplayName(GetType(tPamAnalyza), "EcoSunDataRes", "Vysledky", "Výsledky analýzy")>
    Public ReadOnly Property Vysledky As XPCollectionSun(Of tPamAnalyzaVysledok)
        Get
            Return GetCollection(Of tPamAnalyzaVysledok)(NameOf(Vysledky))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Formats the year, then the kind. A new, unfilled record logs "0" followed by the
            ' enum's zero value, shown by its member name if one is defined and otherwise as the
            ' number.
            Return String.Format("{0} {1}", RokAnalyzy, TypAnalyzy)
        End Get
    End Property

End Class
