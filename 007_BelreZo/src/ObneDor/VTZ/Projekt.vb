' Represents a project tied to an organization, with category, subcategory, status, priority,
' responsible and creating users, dates, progress, revenue and cost figures. Tasks, activities,
' attachments and related-project entries hang off it as aggregated associations, so they are
' deleted together with the project. New objects get today's date and normal priority in
' AfterConstruction, the long note loads lazily, and Omeskanie derives the delay in days from the
' deadline.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports BelreZo.ObneDor.VTZ

Namespace BelreZo.ObneDor.VTZ
Public Class Projekt
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <AssociationAttribute("Kontakt-Projekty", GetType(Organizacia))>
    Public Kontakt As Organizacia
    ''' <summary>
    ''' Kategoria and PodKategoria are independent references, and nothing in this class checks that
    ''' the subcategory belongs to the chosen category.
    ''' </summary>
    <DisplayName("Kategória")>
    Public Kategoria As KategoriaProjektu

    <DisplayName("Podkategória")>
    Public PodKategoria As PodKategoriaProjektu
    <DisplayName("Číslo projektu")>
    <Indexed()>
    <Size(20)>
    <ShowInGrid()>
    Public CisloProjektu As String
    <Size(100)>
    <ShowInGrid()>
    Public Popis As String
    <DisplayName("Dátum vytvorenia")>
    <ShowInGrid()>
    Public DatumVytvorenia As Date
    ''' <summary>
    ''' Dátum dokončenia bez času :)
    ''' </summary>
    <ShowInGrid()>
    <DisplayName("Termín")>
    Public TerminDokoncenia As Date

    Public Vytvoril As ObneDor.System.Uzivatel
    <DisplayName("Zodpovedný")>
    Public Zodpovedny As ObneDor.System.Uzivatel
    <DisplayName("Hotové %")>
    <ShowInGrid()>
    Public HotovePercent As Integer
    <ShowInGrid()>
    <DisplayName("Dokončený")>
    Public Dokoncene As Boolean

    Public Stav As StavProjektu
    <ShowInGrid()>
    <DisplayName("Výnosy")>
    Public Vynosy As Decimal
    <DisplayName("Náklady")>
    <ShowInGrid()>
    Public Naklady As Decimal

    <ShowInGrid()>
    Public Priorita As EnumPriorita

    ''' <summary>
    ''' Holds the note value for the Delayed attribute, whose argument must name this field. XPO
    ''' loads the text column only when Poznamka is first read.
    ''' </summary>
    Private PoznamkaData As New DevExpress.Xpo.XPDelayedProperty
    <DisplayName("Poznámka")>
    <Size(-1)>
    <Delayed("PoznamkaData")>
    Public Property Poznamka As String
        Get
            Return CType(PoznamkaData.Value, String)
        End Get
        Set(ByVal value As String)
            PoznamkaData.Value = value
        End Set
    End Property

    ''' <summary>
    ''' XPO calls this only for newly created objects, not for ones loaded from the database, so
    ''' stored dates and priorities are not overwritten.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.DatumVytvorenia = Today
        Me.Priorita = EnumPriorita.Normálna
    End Sub

    <ShowInGrid()>
    <DisplayName("Omeškanie")>
    Public ReadOnly Property Omeskanie As Integer
        Get
            Dim iOmeskanie As Integer
            ' Subtracting TimeOfDay drops the time so both dates sit at midnight and TotalDays is
            ' whole. A deadline of the 7th at 15:30 read on the 10th gives 3, and a future
            ' deadline gives a negative number.
            iOmeskanie = CInt(Today.Subtract(Me.TerminDokoncenia.Subtract(Me.TerminDokoncenia.TimeOfDay)).TotalDays)
            Return iOmeskanie
        End Get
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)>
    <DisplayName("Produkt")>
    Public Produkt As Produkt
    <AssociationAttribute("Prevadzka-Projekty", GetType(Prevadzka))>
    Public Prevadzka As Prevadzka

    ''' <summary>
    ''' Alias that exposes Kontakt under the same name the other entities here use for their
    ''' organization.
    ''' </summary>
    Public ReadOnly Property Organizacia As Organizacia
        Get
            Return Me.Kontakt
        End Get
    End Property

    <AggregatedAttribute()>
    <AssociationAttribute("Projekt-Uloha", GetType(Uloha))>
    Public ReadOnly Property Ulohy() As XPCollectionSun
        Get
            Return GetCollection("Ulohy")
        End Get
    End Property

    <AssociationAttribute("Projekt-Aktivita", GetType(Aktivita))>
    <AggregatedAttribute()>
    Public ReadOnly Property Aktivity() As XPCollectionSun
        Get
            Return Me.GetCollection("Aktivity")
        End Get
    End Property

    <AssociationAttribute("Projekt-Prilohy", GetType(Priloha))>
    <AggregatedAttribute()>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return Me.GetCollection("Prilohy")
        End Get
    End Property

    <AssociationAttribute("SuvisiaceProjekty", GetType(SuvisiaciProjekt))>
    <AggregatedAttribute()>
    Public ReadOnly Property SuvisiaceProjekty As XPCollection
        Get
            Return Me.GetCollection("SuvisiaceProjekty")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Format("{0}, {1}", Me.CisloProjektu, Me.Popis)
        End Get
    End Property
End Class

End Namespace
