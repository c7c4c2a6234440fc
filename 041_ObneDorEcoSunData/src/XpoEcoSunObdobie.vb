' Non-persistent base class for business objects whose accounting month follows one of their date
' properties and whose saves are refused when that month is locked. InitDatumObdobie must first be
' given the name of the controlling date property. After that, whenever that property changes and
' AutoObdobie is on, OnChanged derives ObdobieMesiac from the new date and raises OnChangedDatum.
' On save, OnSaving checks whether ObdobieMesiac is locked and throws a commit validation
' exception unless every change is exempt under NepovoleneProperty. With AplikacnaLogikaVypnuta
' set, both the month derivation and the lock check are bypassed.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent>
Public MustInherit Class XpoEcoSunObdobie
 Inherits XpoEcoSunRocna


 ''' <summary>
 ''' Group caption under which date-related fields such as ObdobieMesiac are shown.
 ''' </summary>
 Public Const STR_Datumy As String = "Dátumy"

 Private _autoObdobie As Boolean

 ''' <summary>
 ''' Not stored; it only switches the automatic derivation of ObdobieMesiac in OnChanged.
 ''' </summary>
 <NonPersistent>
 Public Property AutoObdobie As Boolean
  Get
   Return _autoObdobie
  End Get
  Set(value As Boolean)
   _autoObdobie = value
  End Set
 End Property

 Public Sub New(session As UnitOfWorkEcoSun)
  MyBase.New(session)
  ' Automatic month derivation starts on for every new instance; setting the field directly raises
  ' no change notification.
  _autoObdobie = True
 End Sub

 ''' <summary>
 ''' Name of the controlling date property, empty until InitDatumObdobie sets it; while it is unset,
 ''' no non-empty property name matches it in OnChanged.
 ''' </summary>
 <DXDisplayName(GetType(XpoEcoSunObdobie), "EcoSunDataRes", "DatumObdobieProperty", "DatumObdobieProperty")>
 Public ReadOnly Property DatumObdobieProperty As String

 ''' <summary>
 ''' Reads, by name, the current value of whatever property DatumObdobieProperty names and converts
 ''' it to Date.
 ''' </summary>
 <DXDisplayName(GetType(XpoEcoSunObdobie), "EcoSunDataRes", "RiadiaciDatumHodnota", "RiadiaciDatumHodnota")>
 Public ReadOnly Property RiadiaciDatumHodnota As Date
  Get
   Return GetMemberValue(DatumObdobieProperty)
  End Get
 End Property
 Private _obdobieMesiac As Integer

 ''' <summary>
 ''' Accounting month of the record; it is indexed, filled from the controlling date, and it is the
 ''' value the lock check in OnSaving tests.
 ''' </summary>
 <DXDisplayName(GetType(XpoEcoSunObdobie), "EcoSunDataRes", "ObdobieMesiac", "ObdobieMesiac")>
 <Indexed>
 <GroupField(STR_Datumy)>
 Public Property ObdobieMesiac As Integer
  Get
   Return _obdobieMesiac
  End Get
  Set(ByVal value As Integer)
   SetPropertyValue(Of Integer)("ObdobieMesiac", _obdobieMesiac, value)
  End Set
 End Property

 ''' <summary>
 ''' Raised after ObdobieMesiac has been recalculated from a new controlling date, and carries that
 ''' date.
 ''' </summary>
 Public Event OnChangedDatum(sender As Object, Datum As Date)

 ''' <summary>
 ''' The base handles every change first; only then, and only for the controlling date property with
 ''' AutoObdobie on, is the month recalculated.
 ''' </summary>
 Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
  ' With application logic off or no property name, only the base notification runs.
  If AplikacnaLogikaVypnuta Or String.IsNullOrEmpty(propertyName) Then
   MyBase.OnChanged(propertyName, oldValue, newValue)
   Exit Sub
  End If

  MyBase.OnChanged(propertyName, oldValue, newValue)

  Dim hodnota As Date
  Dim mesiac As Integer

  If propertyName = DatumObdobieProperty And AutoObdobie Then
   hodnota = newValue
   With Uow.AplikaciaData.ROT.AppRok
    ' In a calendar year the month is the date's own month, so a date in March gives 3; otherwise
    ' the application year maps the date to its own period number.
    If .JeKalendarny Then
     mesiac = hodnota.Month
    Else
     If Not .TryObdobieZDatumu(hodnota, mesiac) Then
      ' When the year cannot map the date to a period, assigning Nothing leaves the Integer at 0.
      mesiac = Nothing
     End If
    End If
    ' The assignment goes through SetPropertyValue, so OnChanged runs again for ObdobieMesiac;
    ' that name differs from the date property, so the recalculation does not repeat.
    ObdobieMesiac = mesiac
    RaiseEvent OnChangedDatum(Me, hodnota)
   End With
  End If

 End Sub

 ''' <summary>
 ''' Overridable hook; by default the unit of work decides whether locked periods are ignored for
 ''' this save.
 ''' </summary>
 Protected Overridable Function IgnorovatZamknuteObdobie() As Boolean
  Return Uow.IgnorovatZamknuteObdobie
 End Function

 ''' <summary>
 ''' The save is refused only when locked periods are not ignored, the month is locked, and
 ''' NepovoleneProperty finds a change that is not exempt; in every other case the base save
 ''' proceeds.
 ''' </summary>
 Protected Overrides Sub OnSaving()
  If AplikacnaLogikaVypnuta Then
   MyBase.OnSaving()
   Return
  End If

  Dim jeZamknute As Boolean

  If Not IgnorovatZamknuteObdobie() Then
   ' The month is passed as text, so 3 becomes "3", and the check uses the application data of
   ' this object's unit of work.
   jeZamknute = DataSpolfunEcoSun.jeZamknutyMesiac(ObdobieMesiac.ToString(), Uow.AplikaciaData)

   If jeZamknute Then
    jeZamknute = NepovoleneProperty()
   End If
  End If

  If jeZamknute Then
   ' The message names the month and the application's current year.
   Throw New ExceptionValidaciaCommit($"Obdobie {ObdobieMesiac} v roku {Uow.AplikaciaData.ROT.AppRok.Rok} je uzamknuté")
  End If

  MyBase.OnSaving()
 End Sub

 ''' <summary>
 ''' Returns True when the save must be refused. False if nothing changed, or the only change is
 ''' Vybavena or CisloDobropisu, or, for tVyrobnyPrikaz with Renvinia set, DatumVyroby or
 ''' DatumUkoncenia.
 ''' </summary>
 Private Function NepovoleneProperty() As Boolean
  Dim povolene As Boolean = True
  If LogZmien.ChangedProperties.Count = 0 Then
   povolene = False
  Else
   ' Two or more changed properties always refuse the save, even if each one alone would be
   ' exempt.
   If LogZmien.ChangedProperties.Count = 1 Then
    If LogZmien.ChangedProperties(0).PropertyMember.Name = "Vybavena" Then
     povolene = False
    ElseIf LogZmien.ChangedProperties(0).PropertyMember.Name = "CisloDobropisu" Then
     povolene = False
    ElseIf TypeOf Me Is tVyrobnyPrikaz Then
     If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Renvinia Then
      If {"DatumVyroby", "DatumUkoncenia"}.Contains(LogZmien.ChangedProperties(0).PropertyMember.Name) Then
       povolene = False
      End If
     End If
    End If
   End If
  End If


  Return povolene
 End Function

 ''' <summary>
 ''' Must be called with the controlling date property's name before OnChanged can derive the month.
 ''' </summary>
 Public Overridable Sub InitDatumObdobie(DatumProperty As String)
  _DatumObdobieProperty = DatumProperty
 End Sub

 Protected Overrides Sub OnLoaded()
  MyBase.OnLoaded()
  If String.IsNullOrEmpty(DatumObdobieProperty) Then
  Else
  End If
 End Sub


 ''' <summary>
 ''' Created lazily on first access and then shared by all callers.
 ''' </summary>
 Private Shared _Fields As FieldsClass
 Public Shared ReadOnly Property Fields As FieldsClass
  Get
   If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
   Return _Fields
  End Get
 End Property

 ''' <summary>
 ''' Builds criteria operands whose names carry the path prefix this instance was created with, so a
 ''' nested instance addresses members through a reference.
 ''' </summary>
 Public Class FieldsClass
  Inherits XPObjectBase.FieldsClass
  Public Sub New(propertyName As String)
   MyBase.New(propertyName)
  End Sub
  Public Sub New()
  End Sub

  Public ReadOnly Property _DatumObdobiePropertyText As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(NameOf(_DatumObdobiePropertyText)))
   End Get
  End Property

  Public ReadOnly Property DatumObdobieProperty As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(NameOf(DatumObdobieProperty)))
   End Get
  End Property

  Public ReadOnly Property RiadiaciDatumHodnota As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(NameOf(RiadiaciDatumHodnota)))
   End Get
  End Property

  ''' <summary>
  ''' Returns the nested field set of tUctovnyRok, so criteria can reach members of the related
  ''' year.
  ''' </summary>
  Public ReadOnly Property UctovnyRok As tUctovnyRok.FieldsClass
   Get
    Return New tUctovnyRok.FieldsClass(GetNestedName(NameOf(UctovnyRok)))
   End Get
  End Property

  Public ReadOnly Property ObdobieMesiac As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(NameOf(ObdobieMesiac)))
   End Get
  End Property

 End Class

End Class
