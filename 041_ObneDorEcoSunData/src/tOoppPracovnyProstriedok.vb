' Persistent XPO record tying a person to an OOPP card, with allocation and entitlement dates, a
' quantity, a notification state, attachments and a warehouse card. Changing DatumPridelenia or
' OoppKarta runs OnChanged, which recomputes DatumNaroku through NastavDatumNaroku. A new
' DatumPridelenia also resets StavNotifikacie. SkladovaKarta is loaded lazily through the object's
' unit of work. VydajeZoSkladu reads stock issues from a unit of work chosen by RokVI.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ObneDorEcosun)>
<NazovTabulky("Nárokové OOPP", "Nárokové OOPP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.IBD_NeMaListaUrcenia)>
Public Class tOoppPracovnyProstriedok
    Inherits XpoEcoSun

#Region "EditForm, GridForm"

    ''' <summary>
    ''' Actual type of form to show
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Actual type of form to show
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

#Region "Konstruktor triedy"

    Public Sub New(session As Session)
        ' The session must be a UnitOfWorkEcoSun; any other session type makes the CType cast
        ' throw before the base constructor runs.
        MyBase.New(CType(session, UnitOfWorkEcoSun))

        ' The validator is built from the unit of work's AplikaciaData, registered globally, and
        ' then attached to this instance by InitValidator.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tOoppPracovnyProstriedokValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(validator)
    End Sub

#End Region

#Region "Property triedy"

    Private _datumPridelenia As Date
    <DXDisplayName(GetType(Date), "EcoSunDataRes", "DatumPridelenia", "Dátum Pridelenia")>
    Public Property DatumPridelenia As Date
        Get
            Return _datumPridelenia
        End Get
        Set
            SetPropertyValue(Nameof(DatumPridelenia), _datumPridelenia, Value)
        End Set
    End Property

    Private _datumNaroku As Date
    <DXDisplayName(GetType(Date), "EcoSunDataRes", "DatumNaroku", "Dátum Nároku")>
    Public Property DatumNaroku As Date
        Get
            Return _datumNaroku
        End Get
        Set
            SetPropertyValue(Nameof(DatumNaroku), _datumNaroku, Value)
        End Set
    End Property

    Private _poznamka As String
    <DXDisplayName(GetType(tOoppPracovnyProstriedok), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(-1)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set
            SetPropertyValue(Nameof(Poznamka), _poznamka, Value)
        End Set
    End Property

    Private _ooppKarta As tOoppKarta

    ''' <summary>
    ''' Odkaz na kartu OOPP
    ''' Keďže môžu existovať dve OOPP karty, jedna má určenie pre veliteľský zbor a druhá pre mužský zbor,
    ''' musí byť na výber možnosť rozlíšenia
    ''' </summary>
    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "OoppKarta", "Karta OOPP")>
    Public Property OoppKarta As tOoppKarta
        Get
            Return _ooppKarta
        End Get
        Set
            SetPropertyValue(Nameof(OoppKarta), _ooppKarta, Value)
        End Set
    End Property

    ''' <summary>
    ''' New records start as NebolaOdoslana, and OnChanged returns to this value whenever
    ''' DatumPridelenia changes.
    ''' </summary>
    Private _stavNotifikacie As eStavNotifikacieOOPP = eStavNotifikacieOOPP.NebolaOdoslana

    <DXDisplayName(GetType(tOoppPracovnyProstriedok), "EcoSunDataRes", "StavNotifikacieOOPP", "Stav notifikácie OOPP")>
    Public Property StavNotifikacie As eStavNotifikacieOOPP
        Get
            Return _stavNotifikacie
        End Get
        Set
            SetPropertyValue(Nameof(StavNotifikacie), _stavNotifikacie, Value)
        End Set
    End Property

    Private _SkladovaKartaOid As Guid
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SkladovaKartaOid", "Oid skladovej karty")>
    Public Property SkladovaKartaOid As Guid
        Get
            Return _SkladovaKartaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Nameof(SkladovaKartaOid), _SkladovaKartaOid, value)
        End Set
    End Property

    Private _SkladovaKarta As tKarta
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Pro_tOoppPracovnyProstriedok_SkladovaKarta", "Skladová karta")>
    Public ReadOnly Property SkladovaKarta As tKarta
        Get
            ' The record's own SkladovaKartaOid takes precedence. Only when it is Guid.Empty does
            ' the getter read OoppKarta's SkladovaKartaOid.
            Dim kartaOid As Guid = If(SkladovaKartaOid <> Guid.Empty, SkladovaKartaOid, OoppKarta.SkladovaKartaOid)

            ' The card is loaded once and cached in _SkladovaKarta. Later reads return the cached
            ' object without checking the Oids again. If both Oids are empty, nothing is loaded
            ' and the result is Nothing.
            If _SkladovaKarta Is Nothing AndAlso kartaOid <> Guid.Empty Then
                _SkladovaKarta = Uow.GetObjectByKey(Of tKarta)(kartaOid)
            End If
            Return _SkladovaKarta
        End Get
    End Property

    ''' <summary>
    ''' Defaults to one piece, so a new record counts a single OOPP item until PocetOopp is set.
    ''' </summary>
    Private _pocetOopp As Decimal = 1

    ''' <summary>
    ''' Počet pridelených OOPP
    ''' Zo skladu sa vydá X kusov OOPP, tie sa pridelia X poškodeným hasičom
    ''' </summary>
    <DXDisplayName(GetType(tOoppPracovnyProstriedok), "EcoSunDataRes", "PocetOopp", "Počet OOPP")>
    Public Property PocetOopp As Decimal
        Get
            Return _pocetOopp
        End Get
        Set(value As Decimal)
            SetPropertyValue(Nameof(PocetOopp), _pocetOopp, value)
        End Set
    End Property

    ''' <summary>
    ''' Rok vnútornej identifikácie OOPP na zazmluvnenie výstupu zo skladu k tejto položke 
    ''' </summary>
    <NonPersistent>
    Public Property RokVI As String

    ''' <summary>
    ''' Zoznam výdajov zo skladu k danému nárokovému OOPP pracovnemu prostriedku.
    ''' </summary>
    <ServerCollectionTyp(GetType(tPolFS))>
    Public ReadOnly Property VydajeZoSkladu As XPServerCollectionSourceSun
        Get
            Dim pracovnaUow As UnitOfWorkEcoSun = Me.Uow
            ' With RokVI set, issues are read through a unit of work built for that year.
            ' Otherwise the record's own unit of work is used.
            If Not RokVI.IsEmpty Then pracovnaUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokVI, eAplikaciaTyp.ObneDorEcosun, "1")
            ' A server-mode collection of tPolFS rows whose OoppOid equals this record's Oid. The
            ' Oid is bound through the ? parameter, not concatenated into the criteria text.
            Return New XPServerCollectionSourceSun(pracovnaUow, GetType(tPolFS), CriteriaOperator.Parse("OoppOid = ?", Oid), False)
        End Get
    End Property

    ''' <summary>
    ''' Kolekcia príloh 
    ''' </summary>
    <Aggregated>
    <Association("OOPP-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Pro_tOrganizacia_Prilohy_Prilohy_Caption", "Prilohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            ' Because the association is Aggregated, XPO treats the attachments as owned by this
            ' record and deletes them together with it.
            Return CType(GetCollection(NameOf(Prilohy)), XPCollectionSun)
        End Get
    End Property

#End Region

#Region "Ostatne property"

    <DXDisplayName(GetType(tOoppKarta), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional returns Nothing when no person is assigned, instead of
            ' throwing.
            Return Osoba?.CeleMeno
        End Get
    End Property

    Private _Osoba As tOsoba
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "Osoba", "Osoba")>
    <Association("Osoba-PracovneProstriedky")>
    Public Property Osoba As tOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue(Nameof(Osoba), _Osoba, value)
        End Set
    End Property
#End Region

#Region "Metody triedy"

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' When application logic is switched off, no dependent fields are recalculated.
        If AplikacnaLogikaVypnuta Then Return

        ' Assignments that leave the value unchanged trigger no recalculation.
        If CheckIfSameValues(oldValue, newValue) Then
            Exit Sub
        End If

        If propertyName = NameOf(DatumPridelenia) Then
            ' Example: with a card Interval of 12, a new allocation date gives an entitlement date
            ' twelve months later. The notification state is then reset, so a notice can go out
            ' for the new date.
            NastavDatumNaroku()
            StavNotifikacie = eStavNotifikacieOOPP.NebolaOdoslana
        End If

        If propertyName = NameOf(OoppKarta) Then
            NastavDatumNaroku()
        End If

    End Sub

    Private Sub NastavDatumNaroku()

        ' If either input is missing, DatumNaroku is cleared to Date.MinValue rather than left
        ' stale. Or evaluates both sides, which is harmless here because both sides are plain
        ' property reads.
        If OoppKarta Is Nothing Or DatumPridelenia = Date.MinValue Then
            DatumNaroku = Date.MinValue
        Else
            ' AddMonths clamps to month end: an allocation on the 31st plus one month lands on the
            ' last day of a shorter month. Setting DatumNaroku re-enters OnChanged, but that name
            ' matches neither branch, so the recursion stops there.
            DatumNaroku = DatumPridelenia.AddMonths(OoppKarta.Interval)
        End If
        ' EndEdit runs after every recomputation, including the branch that clears DatumNaroku.
        EndEdit()
    End Sub
#End Region

End Class
