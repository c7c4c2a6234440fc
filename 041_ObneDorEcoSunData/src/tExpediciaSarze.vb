' Models an expedition of stock batches: a tExpediciaSarze header with tExpediciaSarzePol items,
' plus the validator for the header's number. When a new header is created, AfterConstruction
' stamps it with the current time and gives it the next number in a per-day series that starts
' from the date digits. The header's weight and count totals are persistent aliases that add up
' quantities reached from each item through KartaSarza.DeleniePol. tExpediciaSarzeValidator,
' registered from the header's constructor, rejects a zero number and hands the duplicate check to
' the framework.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoartSun),
NazovTabulkyAttribute("Expedícia", "Expedície")>
Public Class tExpediciaSarze
    Inherits XpoEcoSunRocna

    <NonPersistent>
    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' XPO also uses this session constructor when it loads existing rows, so the validator is
        ' attached to both loaded and newly created headers.
        InitValidator(ValidatorGlobal.PridajValidator(New tExpediciaSarzeValidator))
    End Sub

    Private _cislo As Long
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Cislo", "Číslo"), ShowInGrid(InGrid.VisibleForGroupby_HiddenInColumnChooser), Indexed>
    Public Property Cislo As Long
        Get
            Return _cislo
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _Datum As Date
    <Indexed, DXDisplayName(GetType(tExpediciaSarze), "EcoSunDataRes", "Datum", "Dátum"), ShowInGrid(InGrid.VisibleForGroupby_HiddenInColumnChooser)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tExpediciaSarze), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _cisloDL As Long
    <DXDisplayName(GetType(tExpediciaSarze), "EcoSunDataRes", "CisloDL", "Číslo DL")>
    Public Property CisloDL As Long
        Get
            Return _cisloDL
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(CisloDL), _cisloDL, value)
        End Set
    End Property

    Private _dokladDL As tDokladVE
    <DXDisplayName(GetType(tExpediciaSarze), "EcoSunDataRes", "DokladDL", "Doklad DL")>
    <ClearReference>
    Public Property DokladDL As tDokladVE
        Get
            Return _dokladDL
        End Get
        Set(value As tDokladVE)
            SetPropertyValue(NameOf(DokladDL), _dokladDL, value)
        End Set
    End Property


    '#########################   KOLEKCIE ##########################################


    <Association("ExpediciaSarze-Pol", GetType(tExpediciaSarzePol)), Aggregated>
    Public ReadOnly Property Polozky() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' Sums SkutocneMnozstvo across all items, following each item's KartaSarza to its DeleniePol.
    ''' PocetCelkom below does the same for SkutocnyPocet. EvaluateAlias computes the value from
    ''' this expression instead of reading a stored column.
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(KartaSarza.DeleniePol.SkutocneMnozstvo)"), DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "HmotnostCelkom", "Hmotnosť")>
    Public ReadOnly Property HmotnostCelkom() As Decimal
        Get
            Return EvaluateAlias("HmotnostCelkom")
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(KartaSarza.DeleniePol.SkutocnyPocet)"), DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PocetCelkom", "Počet")>
    Public ReadOnly Property PocetCelkom() As Decimal
        Get
            Return EvaluateAlias("PocetCelkom")
        End Get
    End Property


#Region "Overrides"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Cislo.ToString()
        End Get
    End Property
#End Region

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for loaded ones, so existing
    ''' numbers and dates are never recomputed.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        ' Datum must be set first, because the day range and the number prefix below are both
        ' derived from it.
        Datum = Date.Now

        Dim TodayDate = Datum.Date
        Dim rok = Datum.ToString("yyMMdd")

        ' The base number is the six yyMMdd digits followed by "00", so the first expedition of a
        ' day gets yyMMdd01.
        Dim LastNumber As Long = Long.Parse(rok & "00")

        ' Selects stored expeditions whose Datum falls between midnight and the next midnight.
        ' Cislo is cast to Long? so that Max over an empty day returns Nothing instead of
        ' throwing.
        Dim ls = (From x In Uow.Query(Of tExpediciaSarze)() Where
                      x.Datum >= TodayDate AndAlso x.Datum < TodayDate.AddDays(1) Select CType(x.Cislo, Long?)).Max

        ' With no earlier expedition that day the result is yyMMdd00 + 1. Otherwise it is the
        ' day's highest number + 1, for example yyMMdd07 becomes yyMMdd08.
        Me.Cislo = If(ls.HasValue, ls.Value, LastNumber) + 1
    End Sub
End Class

''' <summary>
''' One expedition line, linking the header with a batch stock card and an order line. The header's
''' totals read quantities through KartaSarza, and the header's Aggregated collection deletes these
''' lines with it.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.EcoartSun),
NazovTabulkyAttribute("Položka expedícia", "Položky expedície")>
Public Class tExpediciaSarzePol
    Inherits XpoEcoSunRocna

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _expediaciaSarze As tExpediciaSarze
    <Association("ExpediciaSarze-Pol"), DXDisplayName(GetType(tExpediciaSarze), "EcoSunDataRes", "ExpediaciaSarze", "Expedícia")>
    Public Property ExpediaciaSarze As tExpediciaSarze
        Get
            Return _expediaciaSarze
        End Get
        Set(value As tExpediciaSarze)
            SetPropertyValue(NameOf(ExpediaciaSarze), _expediaciaSarze, value)
        End Set
    End Property

    Private _kartaSarza As tKartaStavSarza
    <DXDisplayName(GetType(tExpediciaSarzePol), "EcoSunDataRes", "KartaSarza", "Karta šarže")>
    Public Property KartaSarza As tKartaStavSarza
        Get
            Return _kartaSarza
        End Get
        Set(value As tKartaStavSarza)
            SetPropertyValue(NameOf(KartaSarza), _kartaSarza, value)
        End Set
    End Property

    Private _objednavkaPol As tDokladOPF
    <DXDisplayName(GetType(tExpediciaSarzePol), "EcoSunDataRes", "ObjednavkaPol", "Položka objednávky")>
    Public Property ObjednavkaPol As tDokladOPF
        Get
            Return _objednavkaPol
        End Get
        Set(value As tDokladOPF)
            SetPropertyValue(NameOf(ObjednavkaPol), _objednavkaPol, value)
        End Set
    End Property

#Region "Overrides"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Items contribute nothing to the log.
            Return ""
        End Get
    End Property
#End Region
End Class

Public Class tExpediciaSarzeValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' Registers the single rule of this validator, the check of Cislo.
        PridajPravidlo(New ValidaciaCislo(), Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tExpediciaSarze.Cislo)
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo expedície nesmie byť 0"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub
        ''' <summary>
        ''' NastavDefaultChybu runs first, so each run starts from the zero-number message and the
        ''' Critical severity. Objects outside edit mode always pass.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            If Not BussinessObjekt.EditMod Then Return True

            ' The implicit conversion throws InvalidCastException if the rule is run against an
            ' object that is not a tExpediciaSarze.
            Dim f As tExpediciaSarze = BussinessObjekt
            If f.Cislo = 0 Then Return False

            ' Only a non-zero number reaches the duplicate check, which receives its own message
            ' text.
            Dim vsk As Boolean = ValidaciaDuplicity(BussinessObjekt, "Duplicitné číslo expedície")
            Return vsk
        End Function
    End Class

End Class
