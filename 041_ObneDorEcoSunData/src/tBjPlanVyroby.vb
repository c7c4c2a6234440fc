' Defines the persisted EcoSun production plan. Each row links a date, leader and operator names,
' resin and product cards, machine, form, department and packaging unit to a planned quantity.
' Production results form an aggregated child collection, and the read-only Dobre, Result and
' DatumZmenyVysledkov are persistent aliases aggregating over it. A shared shift selector lets
' every plan instance expose one shift's results through VysledkyZaSmenu, which is rebuilt lazily
' when that selector changes. OnSaving and OnDeleting consult the tTorteVanCyklus records that
' point to the plan: once one exists, the plan's identifying fields are frozen and the plan cannot
' be deleted.
Imports System.ComponentModel
Imports System.Linq

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Stored properties here keep their values in private backing fields, which are passed by
''' reference to SetPropertyValue.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Plán výroby", "Plány výroby")>
Public Class tBjPlanVyroby : Inherits XpoEcoSunRocna

  Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
    ' The validator is registered through ValidatorGlobal.PridajValidator on every construction,
    ' and the returned ValidatorBase is attached to this instance by InitValidator.
    Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tBjPlanVyrobyValidator())
    InitValidator(validator)
  End Sub

#Region " property Datum (DateTime) "

  Private _datum As DateTime
  ''' <summary>
  ''' Dátum
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Datum", "Dátum")>
  Public Property Datum As DateTime
    Get
      Return _datum
    End Get
    Set(ByVal value As DateTime)
      ' The ByRef overload compares the new value against the backing field, then assigns it and
      ' raises XPO's change notification only when the value differs; the getter reads the field
      ' directly.
      SetPropertyValue(Of DateTime)(NameOf(Datum), _datum, value)
    End Set
  End Property

#End Region

#Region " property Leader (string) "

  Private _leader As String
  ''' <summary>
  ''' Leader
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "leader", "Leader")>
  Public Property Leader As String
    Get
      Return _leader
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Leader), _leader, value)
    End Set
  End Property

#End Region

#Region " property PocetVytlackovDoteraz (int) "

  Private _PocetVytlackovDoteraz As Integer
  ''' <summary>
  ''' Počet výtlačkov doteraz
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "PocetVytlackovDoteraz", "Počet výtlačkov doteraz")>
  Public Property PocetVytlackovDoteraz As Integer
    Get
      Return _PocetVytlackovDoteraz
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(PocetVytlackovDoteraz), _PocetVytlackovDoteraz, value)
    End Set
  End Property

#End Region

#Region " property PocetVytlackovDoVlastny (int) "

  Private _PocetVytlackovDoVlastny As Integer
  ''' <summary>
  ''' Počet výtlačkov do vlastný
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "PocetVytlackovDoVlastny", "Počet výtlačkov do vlastný")>
  Public Property PocetVytlackovDoVlastny As Integer
    Get
      Return _PocetVytlackovDoVlastny
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(PocetVytlackovDoVlastny), _PocetVytlackovDoVlastny, value)
    End Set
  End Property

#End Region

#Region " property OperatorPlanVyroby (string) "

  Private _operator As String
  ''' <summary>
  ''' Operator
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "operator", "Operator")>
  Public Property OperatorPlanVyroby As String
    Get
      Return _operator
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(OperatorPlanVyroby), _operator, value)
    End Set
  End Property

#End Region

#Region " property Resin (tKarta) "

  Private _resin As tKarta
  ''' <summary>
  ''' Resin
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "resin", "Resin")>
  Public Property Resin As tKarta
    Get
      Return _resin
    End Get
    Set(ByVal value As tKarta)
      ' Resin here is a tKarta reference, not the Boolean flag of the same name on the
      ' material-issue plan.
      SetPropertyValue(Of tKarta)(NameOf(Resin), _resin, value)
    End Set
  End Property

#End Region

#Region " property Plan (Decimal) "

  Private _plan As Decimal
  ''' <summary>
  ''' Plán
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Plan", "Plán")>
  Public Property Plan As Decimal
    Get
      Return _plan
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Plan), _plan, value)
    End Set
  End Property

#End Region

#Region " property Vyrobok (tKarta) "

  Private _vyrobok As tKarta
  ''' <summary>
  ''' Výrobok
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Vyrobok", "Výrobok")>
  Public Property Vyrobok As tKarta
    Get
      Return _vyrobok
    End Get
    Set(ByVal value As tKarta)
      SetPropertyValue(Of tKarta)(NameOf(Vyrobok), _vyrobok, value)
    End Set
  End Property

#End Region

#Region " property Stroj (tZariadenie) "

  Private _stroj As tZariadenie
  ''' <summary>
  ''' Stroj
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Stroj", "Stroj")>
  Public Property Stroj As tZariadenie
    Get
      Return _stroj
    End Get
    Set(ByVal value As tZariadenie)
      SetPropertyValue(Of tZariadenie)(NameOf(Stroj), _stroj, value)
    End Set
  End Property

#End Region

#Region " property Forma (tPopisUcastnikaPravo) "

  Private _Forma As tPopisUcastnikaPravo
  ''' <summary>
  ''' Forma
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Forma", "Forma")>
  Public Property Forma As tPopisUcastnikaPravo
    Get
      Return _Forma
    End Get
    Set(ByVal value As tPopisUcastnikaPravo)
      SetPropertyValue(Of tPopisUcastnikaPravo)(NameOf(Forma), _Forma, value)
    End Set
  End Property

#End Region

#Region " property Oddelenie (tStupenPravo) "

  Private _oddelenie As tStupenPravo
  ''' <summary>
  ''' Oddelenie
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Oddelenie", "Oddelenie")>
  Public Property Oddelenie As tStupenPravo
    Get
      Return _oddelenie
    End Get
    Set(ByVal value As tStupenPravo)
      SetPropertyValue(Of tStupenPravo)(NameOf(Oddelenie), _oddelenie, value)
    End Set
  End Property

#End Region

#Region " property Dobre (Decimal) "

  ''' <summary>
  ''' Dobré kusy
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Dobre", "Dobré kusy")>
  <PersistentAlias("iif([Vysledky].Count>0,[Vysledky].Sum(Dobre),0)")>
  Public ReadOnly Property Dobre As Decimal
    Get
      ' The Iif guards the empty case, so a plan without results yields 0. Two results with 50 and
      ' 30 good pieces yield 80.
      Return CDec(EvaluateAlias(NameOf(Dobre)))
    End Get
  End Property

#End Region

#Region " property DatumZmenyVysledkov (DateTime) "

  ''' <summary>
  ''' Posledný dátum zmeny výsledkov
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "DatumZmenyVysledkov", "Dátum zmeny výsledkov")>
  <PersistentAlias("Max([Vysledky].Max(LogDatumVytvorenia), [Vysledky].Max(LogDatumZmeny))")>
  Public ReadOnly Property DatumZmenyVysledkov As DateTime
    Get
      ' Takes the later of the newest creation time and the newest modification time over all
      ' results. For a result created on day 1 and changed on day 3, the day-3 timestamp wins.
      Dim pom = CDate(EvaluateAlias(NameOf(DatumZmenyVysledkov)))
      ' CDate(Nothing) is the default DateTime, and Nothing returned from a DateTime property is
      ' that same default value.
      If pom > CDate(Nothing) Then Return pom Else Return Nothing
    End Get
  End Property

#End Region

#Region " property Result (Decimal) "

  ''' <summary>
  ''' Result (dobré+zlé)
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "Result", "Result (dobré+zlé)")>
  <PersistentAlias("iif([Vysledky].Count>0,[Vysledky].Sum(Dobre+Zle),0)")>
  Public ReadOnly Property Result As Decimal
    Get
      ' Sums good plus bad pieces over all results, or 0 when there are none. Results of (50 good,
      ' 5 bad) and (30, 2) give 87.
      Return CDec(EvaluateAlias(NameOf(Result)))
    End Get
  End Property

#End Region

#Region " property Vysledky (XPCollection(Of tBjVysledokVyroby))"

  ''' <summary>
  ''' Výsledky
  ''' </summary>
  <Aggregated, Association("VysledokVyroby-PlanVyroby", GetType(tBjVysledokVyroby))>
  Public ReadOnly Property Vysledky As XPCollectionSun
    Get
      ' Aggregated makes the results owned by the plan, so XPO deletes them together with it; the
      ' association name must match the one declared on tBjVysledokVyroby.
      Return CType(GetCollection(NameOf(Vysledky)), XPCollectionSun)
    End Get
  End Property

#End Region

#Region " property PracoviskoStrana (tBjPracovisko.eStrana) "

  ''' <summary>
  ''' Strana stroja
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "PracoviskoStrana", "Strana stroja")>
  <PersistentAlias("Iif(Forma.Nazov Is Null Or Forma.Nazov = '', 0, Iif(EndsWith(Trim(Forma.Nazov), '-M')), 1, Iif(EndsWith(Trim(Forma.Nazov), '-S')), 2, 0)")>
  Public ReadOnly Property PracoviskoStrana As tBjPracovisko.eStrana
    Get
      ' Evaluates the alias over the trimmed Forma name and converts the number to
      ' tBjPracovisko.eStrana; the alias maps a missing or empty name to 0.
      Return CType(EvaluateAlias(NameOf(PracoviskoStrana)), tBjPracovisko.eStrana)
    End Get
  End Property

#End Region

#Region " property VysledkyZaSmenu_Smena (tZmena) "

  ''' <summary>
  ''' Zmena pre ktorú sa zobrazujú výsledky pre tento plán výroby.
  ''' </summary>
  Public Shared Property VysledkyZaSmenu_Smena As tBjZmena

#End Region

#Region " property VysledkyZaSmenu (XPCollection(Of tVysledokVyroby)) "

  ''' <summary>
  ''' Remembers which shared shift the cached collection was built for, so a change to the shared
  ''' value made elsewhere is detected on the next read.
  ''' </summary>
  Private VysledkyZaSmenu_SmenaLocal As tBjZmena
  Private _VysledkyZaSmenu As XPCollectionSun(Of tBjVysledokVyroby)
  ''' <summary>
  ''' Kolekicia výsledkov pre tento plán výroby, pri ktorých sa pre uchovanie ich vzťahu k smene
  ''' používa VysledkyZaSmenu_Smena.
  ''' </summary>
  Public ReadOnly Property VysledkyZaSmenu As XPCollectionSun(Of tBjVysledokVyroby)
    Get
      ' The collection is rebuilt on first access and whenever the shared shift differs from the
      ' remembered one; otherwise the same instance is returned.
      If _VysledkyZaSmenu Is Nothing OrElse VysledkyZaSmenu_SmenaLocal <> VysledkyZaSmenu_Smena Then
        VysledkyZaSmenu_SmenaLocal = VysledkyZaSmenu_Smena
        If Not VysledkyZaSmenu_SmenaLocal Is Nothing Then
          ' With a shift selected, only this plan's results whose Zmena has that shift's Oid are
          ' loaded; the Oid is read through XPObjectBase to build the parameter.
          _VysledkyZaSmenu = New XPCollectionSun(Of tBjVysledokVyroby)(Session,
                          CriteriaOperator.Parse($"({NameOf(tBjVysledokVyroby.Plan)} = ?) And ({NameOf(tBjVysledokVyroby.Zmena)} = ?)", Oid, CType(VysledkyZaSmenu_SmenaLocal, XPObjectBase).Oid))
        Else
          ' Without a shift, every result of this plan is loaded.
          _VysledkyZaSmenu = New XPCollectionSun(Of tBjVysledokVyroby)(Session,
                                                                      CriteriaOperator.Parse($"{NameOf(tBjVysledokVyroby.Plan)} = ?", Oid))
        End If
      End If
      Return _VysledkyZaSmenu
    End Get
  End Property

#End Region

  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()

    ' New plans start with both counts at 1 and Datum at the current date and time. XPO calls
    ' AfterConstruction only for newly created objects, not for ones loaded from the database.
    PocetVytlackovDoteraz = 1
    PocetVytlackovDoVlastny = 1
    Datum = Now

  End Sub

#Region " Záznam zmien "

  Public Overrides ReadOnly Property LogString As String
    Get
      Return ""
    End Get
  End Property

#End Region

#Region " property BjBalenie (tMjPV) "

  Private _BjBalenie As tMjPV
  ''' <summary>
  ''' Balenie krabice
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVyroby), "EcoSunDataRes",
                  "BjBalenie", "Balenie krabice")>
  Public Property BjBalenie As tMjPV
    Get
      Return _BjBalenie
    End Get
    Set(ByVal value As tMjPV)
      SetPropertyValue(Of tMjPV)(NameOf(BjBalenie), _BjBalenie, value)
    End Set
  End Property

#End Region

  Protected Overrides Sub OnSaving()
    ' The identity check runs only for existing records, and not while XPO is loading the object.
    If Not IsLoading AndAlso Not NovyZaznam Then
      ' Looks up, through the unit of work, the first cycle record whose PlanVyroby is this plan.
      Dim CyklusKrabice As tTorteVanCyklus = (From x As tTorteVanCyklus In New XPQuery(Of tTorteVanCyklus)(Uow)
                                          Where x.PlanVyroby.Oid = Oid).FirstOrDefault
      ' When a cycle exists, saving is allowed only if product, machine, department and packaging
      ' are all set, and the day of Datum plus the product, machine, department and packaging Oids
      ' match those stored on the cycle. A missing reference makes the inner test false, so OrElse
      ' short-circuits before BjBalenie is dereferenced. For example, moving Datum to the day
      ' after the cycle's working day throws.
      If Not CyklusKrabice Is Nothing _
            AndAlso (Not (Not Vyrobok Is Nothing AndAlso Not Stroj Is Nothing AndAlso Not Oddelenie Is Nothing _
                AndAlso Datum.Date = CyklusKrabice.PracovnyDen AndAlso CType(Vyrobok, XPObjectBase).Oid = CyklusKrabice.VyrobokOid _
                AndAlso CType(Stroj, XPObjectBase).Oid = CyklusKrabice.StrojOid AndAlso CType(Oddelenie, XPObjectBase).Oid = CyklusKrabice.OddelenieOid _
                AndAlso Not BjBalenie Is Nothing) _
              OrElse CType(BjBalenie, XPObjectBase).Oid <> CyklusKrabice.BalenieOid) Then
        Throw (New InvalidOperationException("Identitu aktivovaného krabicového plánu nemožno zmeniť. Vytvorte nový plán."))
      End If
    End If
    ' Base saving logic runs only after the identity check passes.
    MyBase.OnSaving()
  End Sub

  Protected Overrides Sub OnDeleting()
    ' Any cycle referencing the plan blocks deletion, which would otherwise also remove its
    ' aggregated results.
    If (From x As tTorteVanCyklus In New XPQuery(Of tTorteVanCyklus)(Uow)
        Where x.PlanVyroby.Oid = Oid).Any Then
      Throw (New InvalidOperationException("Plán má krabicový cyklus. Použite jeho auditované ukončenie."))
    End If
    MyBase.OnDeleting()
  End Sub

End Class
