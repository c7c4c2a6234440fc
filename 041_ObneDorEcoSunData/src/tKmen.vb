' Person record stored in its parent's table, whose time-dependent parameters live in
' tKmenParametre rows, each with a validity start. KmenParametre picks or creates the row valid at
' a chosen date and caches it per instance. That date is the shared Platnost if set, otherwise the
' first day of the application's current year and period. A computed alias derives the
' marital-status text from that row and Pohlavie. tKmenValidator gives each new person the next
' OSC after the highest one stored.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Drawing

<MapInheritance(MapInheritanceType.ParentTable)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<Aplikacia(eAplikaciaTyp.Bizis)>
<Aplikacia(eAplikaciaTyp.Fw)>
<NazovTabulky("Kmeň", "Kmeň")>
Public Class tKmen
 Inherits tOsoba

 ''' <summary>
 ''' When set, every instance uses this date, instead of the application's current period, as the
 ''' validity date for KmenParametre.
 ''' </summary>
 <NonPersistent>
 Public Shared Platnost As Object


 <NonPersistent>
 Public Shared EditForm As Type
 <NonPersistent>
 Public Shared GridForm As Type

 ''' <summary>
 ''' Cache of the parameter row last returned; it is reused while its PlatnostOd equals the
 ''' requested validity date.
 ''' </summary>
 Private _parametre As tKmenParametre

 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(KmenParametre), "Parametre")>
 Public Property KmenParametre As tKmenParametre
  Get
   ' During an export, and when the session has no application data, no parameter row is looked up
   ' or created.
   If Uow.PrebiehaExport Then
    Return Nothing
   End If

   If IsNothing(DirectCast(Session, UnitOfWorkEcoSun).AplikaciaData) Then
    Return Nothing
   End If

   ' For example, with Platnost unset, application year Y and period 3, the date is 1 March of Y.
   Dim datumPlatnosti As Date = IIf(Not IsNothing(tKmen.Platnost), CDate(tKmen.Platnost), New Date(DirectCast(Session, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok, DirectCast(Session, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie, 1))

   If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd = datumPlatnosti Then
    Return _parametre
   End If

   ' Outside a transaction, the row valid at the date is always looked up. Inside one, a lookup
   ' happens only when a cached row has another date; with an empty cache a new row is created
   ' without searching.
   If Not Session.InTransaction Then
    _parametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tKmenParametre), Session, datumPlatnosti, CriteriaOperator.Parse("Rodic=?", Oid), Nothing)
   Else
    If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd <> datumPlatnosti Then
     _parametre = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tKmenParametre), Session, datumPlatnosti, CriteriaOperator.Parse("Rodic=?", Oid), Nothing)
    End If
   End If

   ' When no row is found, a new one is created for the validity date. The person first receives
   ' an Oid if it has none, so the row's Rodic refers to an object with a key.
   If IsNothing(_parametre) Then
    _parametre = New tKmenParametre(DirectCast(Session, UnitOfWorkEcoSun))
    If Oid = Guid.Empty Then
     Oid = Guid.NewGuid
    End If
    _parametre.Rodic = Me
    _parametre.PlatnostOd = datumPlatnosti
    _parametre.Mesiac = datumPlatnosti.Month()
    _parametre.Rok = datumPlatnosti.Year()
   Else
    ' A found row whose validity starts earlier is moved to the requested date, with month and
    ' year to match. It also gets a fresh Oid, so it no longer has the identity of the row it was
    ' read as.
    If _parametre.PlatnostOd <> datumPlatnosti Then
     _parametre.PlatnostOd = datumPlatnosti
     _parametre.Mesiac = datumPlatnosti.Month()
     _parametre.Rok = datumPlatnosti.Year()
     _parametre.Oid = Guid.NewGuid
    End If
   End If

   Return _parametre
  End Get
  Set(value As tKmenParametre)
   ' Assigning a row overwrites the cache; the getter keeps it only if its PlatnostOd matches the
   ' next requested date.
   SetPropertyValue(Of tKmenParametre)(NameOf(KmenParametre), _parametre, value)
  End Set
 End Property

 Private _farba As Color
 <ValueConverter(GetType(ColorValueConverter))>
 <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(Farba), "Farba")>
 Public Property Farba As Color
  Get
   Return _farba
  End Get
  Set(value As Color)
   SetPropertyValue(Of Color)(NameOf(Farba), _farba, value)
  End Set
 End Property

 Private _miestoNarodenia As tObce
 <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(MiestoNarodenia), "Miesto narodenia")>
 <GroupField("Osobné údaje")>
 Public Property MiestoNarodenia As tObce
  Get
   Return _miestoNarodenia
  End Get
  Set(value As tObce)
   SetPropertyValue(Of tObce)(NameOf(MiestoNarodenia), _miestoNarodenia, value)
  End Set
 End Property

 ''' <summary>
 ''' Takes the marital-status text of the current parameter row and trims it. It is empty when that
 ''' text is missing, and whole when Pohlavie is null or the text has no comma. Otherwise it is the
 ''' part before the comma for Pohlavie 1 and the part after it for other values; e.g. "A,B" gives
 ''' "A" for 1 and "B" for 2.
 ''' </summary>
 <PersistentAlias("Trim(iif(IsNull(KmenParametre.RodinnyStav.RodinnyStav),'',iif(IsNull(Pohlavie) Or Not Contains(KmenParametre.RodinnyStav.RodinnyStav,','),KmenParametre.RodinnyStav.RodinnyStav,iif(Pohlavie = 1,Substring(KmenParametre.RodinnyStav.RodinnyStav,0,CharIndex(',',KmenParametre.RodinnyStav.RodinnyStav)),Substring(KmenParametre.RodinnyStav.RodinnyStav,CharIndex(',',KmenParametre.RodinnyStav.RodinnyStav)+1)))))")>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(RodinnyStavPodlaPohlavia), "Rodinný stav podľa pohlavia")>
 <GroupField("Osobné údaje")>
 Public ReadOnly Property RodinnyStavPodlaPohlavia As String
  Get
   Return EvaluateAlias(NameOf(RodinnyStavPodlaPohlavia))
  End Get
 End Property

 Private _preukaz As String

 <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(Preukaz), "Preukaz")>
 Public Property Preukaz As String
  Get
   Return _preukaz
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(Preukaz), _preukaz, value)
  End Set
 End Property


 ''' <summary>
 ''' All parameter rows of this person across validity dates, aggregated so XPO treats them as owned
 ''' by it; KmenParametre looks up its row among rows whose Rodic is this person.
 ''' </summary>
 <Aggregated()>
 <Association("Kmen-Parametre", GetType(tKmenParametre))>
 <DXDisplayName(GetType(tKmen), "EcoSunDataRes", NameOf(VsetkyKmenParametre), "Všetky KmenParametre")>
 Public ReadOnly Property VsetkyKmenParametre As XPCollectionSun
  Get
   Return CType(GetCollection(NameOf(VsetkyKmenParametre)), XPCollectionSun)
  End Get
 End Property

 Public Sub New(session As UnitOfWorkEcoSun)
  MyBase.New(session)
  ' Attaches to this instance the validator returned by the global registration.
  Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tKmenValidator())
  InitValidator(validator)
 End Sub

 Private Shared _Fields As FieldsClass
 Public Shared ReadOnly Property Fields As FieldsClass
  Get
   If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
   Return _Fields
  End Get
 End Property

 ''' <summary>
 ''' Criteria paths for person members. The field-name constants give raw names, and the
 ''' nested-class properties MiestoNarodenia and HlavnyUcet let criteria reach into the referenced
 ''' records.
 ''' </summary>
 Public Class FieldsClass
  Inherits tOsoba.FieldsClass
  Public Sub New(propertyName As String)
   MyBase.New(propertyName)
  End Sub
  Public Sub New()
  End Sub


  Public Const OSCFieldName As String = "OSC"
  Public ReadOnly Property OSC As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(OSCFieldName))
   End Get
  End Property

  Public ReadOnly Property MiestoNarodenia As tObce.FieldsClass
   Get
    Return New tObce.FieldsClass(GetNestedName(NameOf(MiestoNarodenia)))
   End Get
  End Property


  Public Const PreukazFieldName As String = "Preukaz"

  Public ReadOnly Property Preukaz As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(PreukazFieldName))
   End Get
  End Property

  Public Const PracovnyCasDoFieldName As String = "PracovnyCasDo"
  Public ReadOnly Property PracovnyCasDo As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(PracovnyCasDoFieldName))
   End Get
  End Property

  Public Const PracovnyCasOdFieldName As String = "PracovnyCasOd"
  Public ReadOnly Property PracovnyCasOd As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(PracovnyCasOdFieldName))
   End Get
  End Property

  Public Const BankoveUctyFieldName As String = "BankoveUcty"
  Public ReadOnly Property BankoveUcty As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(BankoveUctyFieldName))
   End Get
  End Property

  Public Const HlavnyUcetFieldName As String = "HlavnyUcet"
  Public ReadOnly Property HlavnyUcet As tBankovyUcet.FieldsClass
   Get
    Return New tBankovyUcet.FieldsClass(GetNestedName(HlavnyUcetFieldName))
   End Get
  End Property
 End Class

End Class

Public Class tKmenValidator
 Inherits ValidatorBase

 Public Overrides Sub Init()
  MyBase.Init()
 End Sub
 ''' <summary>
 ''' Gives the new person the next OSC: the highest stored OSC, read in a separate unit of work over
 ''' the same application data, plus one; e.g. a highest value of 41 gives 42.
 ''' </summary>
 Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
  Dim _kmen As tKmen
  _kmen = DirectCast(BussinessObjekt, tKmen)

  Using uowEcoSun As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
   ' If Max yields Nothing, as with no rows, CInt gives 0 and the first person gets 1.
   Dim maxOsc As Integer = CInt(uowEcoSun.Evaluate(Of tKmen)(CriteriaOperator.Parse("Max(OSC)"), Nothing))
   _kmen.OSC = maxOsc + 1
  End Using

  _kmen = Nothing

  ' After OSC is set, the base validator's result is returned unchanged.
  Return MyBase.NovyZaznam(BussinessObjekt)
 End Function
End Class
