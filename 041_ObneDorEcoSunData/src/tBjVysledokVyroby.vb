' Persistent shift result for a production plan. It stores good pieces, rejects, downtime, shift,
' cavity, cycle, the warehouse receipt link and received quantity, and the plan. Datum, Zle,
' Chybovost and PlanNaSmenu are read-only values that XPO computes from persistent-alias
' expressions. The constructor registers a tBjVysledokVyrobyValidator for the object. Results
' whose old or new plan has tTorteVanCyklus records are guarded. Saving such a result is
' restricted, and the restriction is lifted by the unit of work's TorteVanZapisVysledku flag.
' Deleting such a result is always refused. Whatever the flag, a boxed result must never fall
' below its received warehouse quantity.
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ProdukcnyModul), NazovTabulky("Výsledok výroby", "Výsledky výroby")>
Public Class tBjVysledokVyroby
    Inherits XpoEcoSunRocna

    Private _prestojCas As Decimal
    Private _dobre As Decimal
    Private _reject As Decimal
    Private _zmena As tBjZmena
    Private _vyrobcaMaterialu As tTypPravo
    Private _kavita As Integer
    Private _cyklus As Decimal
    Private _oidDokladov As String
    Private _prijemNaSklad As Decimal
    Private _prestojDovod As tNahradaPravo
    Private _plan As tBjPlanVyroby
    Private _PultMajstra As Boolean

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Every construction passes a new validator instance to ValidatorGlobal.PridajValidator,
        ' and the validator it returns is bound to this object through InitValidator.
        Dim xxx As ValidatorBase = ValidatorGlobal.PridajValidator(New tBjVysledokVyrobyValidator)
        InitValidator(xxx)

    End Sub

    ''' <summary>
    ''' Datum is the later of the change and creation timestamps. When the two are equal, or the
    ''' change date is not greater, the creation date is used.
    ''' </summary>
    <PersistentAlias("iif(LogDatumZmeny > LogDatumVytvorenia, LogDatumZmeny, LogDatumVytvorenia)")>
    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Datum", "Dátum")>
    Public ReadOnly Property Datum As DateTime
        Get
            Return DirectCast(EvaluateAlias("Datum"), DateTime)
        End Get
    End Property

    ''' <summary>
    ''' A plan counts as boxed when any tTorteVanCyklus in this unit of work references its Oid. A
    ''' Nothing plan is never boxed.
    ''' </summary>
    Private Function JeKrabicovyPlan(ByVal planVyroby As tBjPlanVyroby) As Boolean
        Return planVyroby IsNot Nothing AndAlso
            New XPQuery(Of tTorteVanCyklus)(Uow).Any(Function(x) x.PlanVyroby.Oid = planVyroby.Oid)
    End Function

    Protected Overrides Sub OnSaving()
        Dim stary As tBjPlanVyroby = TryCast(GetOldValue("Plan", Nothing), tBjPlanVyroby)
        ' The old plan is always checked. The current plan is queried only when it is a different
        ' reference from the old one.
        Dim maKrabicovy As Boolean = JeKrabicovyPlan(stary) OrElse
            (Plan IsNot stary AndAlso JeKrabicovyPlan(Plan))
        If maKrabicovy Then
            ' Without the flag, a boxed result can be saved only when it is an existing record
            ' whose Dobre, PrestojCas, Plan, Zmena and PultMajstra all equal their old values.
            ' Plan and Zmena are compared by reference. Other fields, such as Reject or Kavita,
            ' may still change. A new record is always refused.
            If Not Uow.TorteVanZapisVysledku AndAlso
               (Not (Not NovyZaznam AndAlso Dobre = CDec(GetOldValue("Dobre", 0D)) AndAlso PrestojCas = CDec(GetOldValue("PrestojCas", 0D)) AndAlso
               Plan Is stary AndAlso (Zmena Is TryCast(GetOldValue("Zmena", Nothing), tBjZmena))) OrElse
               PultMajstra <> CBool(GetOldValue("PultMajstra", False))) Then
                Throw New InvalidOperationException("Krabicový výsledok opravte auditovanou korekciou na novom pulte majstra.")
            End If
            ' This check runs even when the flag is set. For example, with PrijemNaSklad = 50,
            ' Dobre = 40 throws and Dobre = 50 passes. Any negative Dobre also throws.
            If Dobre < 0D OrElse Dobre < PrijemNaSklad Then
                Throw New InvalidOperationException("Najprv opravte skladovú príjemku. Výsledok nesmie klesnúť pod prijaté množstvo, ani na nulu.")
            End If
        End If
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Both the current and the previously stored plan are checked, so moving the result off a
        ' boxed plan before deleting it does not get around the refusal.
        Dim stary As tBjPlanVyroby = TryCast(GetOldValue("Plan", Nothing), tBjPlanVyroby)
        ' Unlike saving, deletion is refused for boxed plans even when TorteVanZapisVysledku
        ' is set.
        If JeKrabicovyPlan(Plan) OrElse JeKrabicovyPlan(stary) Then
            Throw New InvalidOperationException("Krabicový výsledok sa nemaže. Použite korekciu na pulte majstra.")
        End If
        MyBase.OnDeleting()
    End Sub

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "PrestojCas", "Prestoj v min")>
    Public Property PrestojCas As Decimal
        Get
            Return _prestojCas
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrestojCas", _prestojCas, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Dobre", "Dobré kusy")>
    Public Property Dobre As Decimal
        Get
            Return _dobre
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Dobre", _dobre, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Zle", "Zlé kusy")>
    <PersistentAlias("[Rozpis].Sum(Mnozstvo)")>
    Public ReadOnly Property Zle As Decimal
        Get
            Return EvaluateAlias("Zle")
        End Get
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Reject", "Reject")>
    Public Property Reject As Decimal
        Get
            Return _reject
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Reject", _reject, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Zmena", "Zmena")>
    Public Property Zmena As tBjZmena
        Get
            Return _zmena
        End Get
        Set(ByVal value As tBjZmena)
            SetPropertyValue(Of tBjZmena)("Zmena", _zmena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "VyrobcaMaterialu", "Výrobca materiálu")>
    Public Property VyrobcaMaterialu As tTypPravo
        Get
            Return _vyrobcaMaterialu
        End Get
        Set(ByVal value As tTypPravo)
            SetPropertyValue(Of tTypPravo)("VyrobcaMaterialu", _vyrobcaMaterialu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Kavita", "Kavita")>
    Public Property Kavita As Integer
        Get
            Return _kavita
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Kavita", _kavita, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Cyklus", "Cyklus")>
    Public Property Cyklus As Decimal
        Get
            Return _cyklus
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Cyklus", _cyklus, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)> _
    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "OidDokladov", "Oid skladovej príjemky")>
    Public Property OidDokladov As String
        Get
            Return _oidDokladov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OidDokladov", _oidDokladov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "PrijemNaSklad", "Prijaté množstvo na sklad")>
    Public Property PrijemNaSklad As Decimal
        Get
            Return _prijemNaSklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemNaSklad", _prijemNaSklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "PrestojDovod", "Prestoj dôvod")>
    Public Property PrestojDovod As tNahradaPravo
        Get
            Return _prestojDovod
        End Get
        Set(ByVal value As tNahradaPravo)
            SetPropertyValue(Of tNahradaPravo)("PrestojDovod", _prestojDovod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Chybovost", "Chybovosť v %")>
    <PersistentAlias("IIf(Dobre <> 0 or Zle <> 0, (Zle/(Zle+Dobre))*100, 0)")>
    Public ReadOnly Property Chybovost As Decimal
        Get
            Return EvaluateAlias("Chybovost")
        End Get
    End Property

    <Association("VysledokVyroby-PlanVyroby")>
    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Plan", "Plán")>
    Public Property Plan As tBjPlanVyroby
        Get
            Return _plan
        End Get
        Set(ByVal value As tBjPlanVyroby)
            SetPropertyValue(Of tBjPlanVyroby)("Plan", _plan, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "PlanNaSmenu", "Plán na smenu")>
    <PersistentAlias("IIf(Plan.Vysledky.Count > 0, Plan.Plan / Plan.Vysledky.Count, 0)")>
    Public ReadOnly Property PlanNaSmenu As Decimal
        Get
            Return EvaluateAlias("PlanNaSmenu")
        End Get
    End Property

    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Rozpis", "Rozpis zlých kusov")>
    <Association("Rozpis-VysledokVyroby", GetType(tBjRozpis))>
    <Aggregated>
    Public ReadOnly Property Rozpis As XPCollectionSun
        Get
            Return GetCollection("Rozpis")
        End Get
    End Property

    ''' <summary>
    ''' On a boxed plan, changing this flag counts as a guarded change in OnSaving and needs
    ''' TorteVanZapisVysledku to be set.
    ''' </summary>
    <DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "PultMajstra", "Generované z pultu majstra")>
    Public Property PultMajstra As Boolean
        Get
            Return _PultMajstra
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PultMajstra", _PultMajstra, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

End Class
