' Defines a persisted division record. It holds a date, a card, a note, a state, a number and a
' mark, and owns a set of tDeleniePol items. The planned and actual quantities are totalled over
' those items and compared with the card's catalog Hmotnost to give what is left to divide.
' Doklady lazily loads the tDokladFS records whose GeneratorFaOid points back at this record's
' Oid. The constructor attaches a validator before any property is used.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.VX01)>
<NazovTabulkyAttribute("Delenie", "Delenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tDelenie
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared fields hold one value for every instance, and NonPersistent keeps them out of the
    ''' table mapping, so they are never stored with a record.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' The base constructor runs first so the session is in place before the validator is attached.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.new(session)
        ' The validator is first registered through PridajValidator, and the instance that call
        ' returns, not the one created here, is passed to InitValidator.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tDelenieValidator)
        MyBase.InitValidator(lValidator)
    End Sub


    Private _Datum As Date
    <Indexed()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(Datum), "Dátum")>
    <HromadnaZmenaPovolena>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            ' Assigning through SetPropertyValue instead of writing the field lets the session
            ' notice the change and persist it.
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    Private _skladKarta As tKarta
    <Indexed>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(SkladKarta), "Karta")>
    Public Property SkladKarta As tKarta
        Get
            Return _skladKarta
        End Get
        Set(value As tKarta)
            SetPropertyValue(NameOf(SkladKarta), _skladKarta, value)
        End Set
    End Property

    Private _poznamka As String
    <Size(250), DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(Poznamka), "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes the items owned by this record, so they follow the parent's lifetime, and
    ''' the association name must match the one on the item side.
    ''' </summary>
    <Association("Delenie-Polozky", GetType(tDeleniePol)), Aggregated>
    Public Overridable ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection(NameOf(Polozky))
        End Get
    End Property


    Private _Doklady As XPCollectionSun(Of tDokladFS)
    Public ReadOnly Property Doklady As XPCollectionSun(Of tDokladFS)
        Get
            ' While the object is being loaded, no query is built and callers get Nothing, so code
            ' reading this during loading must handle Nothing.
            If Me.IsLoading Then Return Nothing
            If _Doklady Is Nothing Then
                ' The collection is created once and cached, and the criteria binds the Oid value
                ' it has at that moment.
                _Doklady = New XPCollectionSun(Of tDokladFS)(Me.Uow, CriteriaOperator.Parse("GeneratorFaOid=?", Me.Oid))
            End If
            Return _Doklady
        End Get
    End Property

    Private _stav As eDelenieStav
    <HromadnaZmenaPovolena>
    Public Property Stav As eDelenieStav
        Get
            Return _stav
        End Get
        Set(value As eDelenieStav)
            SetPropertyValue(NameOf(Stav), _stav, value)
        End Set
    End Property

    Private _cisloRH As String
    <Size(100)>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(CisloRH), "Číslo RH")>
    Public Property CisloRH As String
        Get
            Return _cisloRH
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloRH), _cisloRH, value)
        End Set
    End Property

    Private _oznacX As String
    <ShowInGrid(InGrid.Default)>
    <Size(1)>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", NameOf(OznacX), "Označ X")>
    <Indexed>
    <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OznacX), _oznacX, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(RozdelenePlanovaneMnozstvo), "Rozdelené plánované množstvo")>
    Public ReadOnly Property RozdelenePlanovaneMnozstvo As Decimal
        Get
            ' Sums PlanovaneMnozstvo over every item and gives 0 when there are none; the
            ' collection is enumerated again on each read.
            Return Me.Polozky.Cast(Of tDeleniePol).Sum(Function(p) p.PlanovaneMnozstvo)
        End Get
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(RozdeleneSkutocneMnozstvo), "Rozdelené skutočné množstvo")>
    Public ReadOnly Property RozdeleneSkutocneMnozstvo As Decimal
        Get
            ' Same as the planned total but over SkutocneMnozstvo.
            Return Me.Polozky.Cast(Of tDeleniePol).Sum(Function(p) p.SkutocneMnozstvo)
        End Get
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(ZostatokPlanovaneMnozstvo), "Zostatok plánovaného množstva")>
    Public ReadOnly Property ZostatokPlanovaneMnozstvo As Decimal
        Get
            ' With no card, the remainder is the negated total. Example: items planned at 30 and
            ' 20 give -50 without a card, or 50 with a card whose catalog Hmotnost is 100.
            If SkladKarta Is Nothing Then Return -RozdelenePlanovaneMnozstvo
            Return SkladKarta.Katalog.Hmotnost - RozdelenePlanovaneMnozstvo
        End Get
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDelenie), "EcoSunDataRes", NameOf(ZostatokSkutocneMnozstvo), "Zostatok skutočného množstva")>
    Public ReadOnly Property ZostatokSkutocneMnozstvo As Decimal
        Get
            ' Same rule as the planned remainder but for actual quantities, so the value goes
            ' negative once items exceed the card's Hmotnost.
            If SkladKarta Is Nothing Then Return -RozdeleneSkutocneMnozstvo
            Return SkladKarta.Katalog.Hmotnost - RozdeleneSkutocneMnozstvo
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional yields Nothing when no card is set.
            Return SkladKarta?.KatalogCisloNazov
        End Get
    End Property

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub
End Class
