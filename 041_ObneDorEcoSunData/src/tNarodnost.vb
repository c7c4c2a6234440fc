' Lookup table of nationalities, each with a code of up to two characters and a name of up to
' fifty. Each instance attaches a tNarodnostValidator and reports its name as log text. A static
' Fields set lets criteria be built by member name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikORM)>
<NazovTabulky("Národnosť", "Národnosti")>
Public Class tNarodnost
 Inherits XpoEcoSun

 <NonPersistent>
 Public Shared EditForm As Type
 <NonPersistent>
 Public Shared GridForm As Type

 Public Sub New(session As UnitOfWorkEcoSun)
  MyBase.New(session)
  ' Attaches to this record the validator returned by the global registration.
  Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tNarodnostValidator())
  InitValidator(validator)
 End Sub


 Private _narodnostKod As String
 Private _narodnost As String

 <Size(2)>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tNarodnost), "EcoSunDataRes", NameOf(NarodnostKod), "Národnosť kód")>
 Public Property NarodnostKod As String
  Get
   Return _narodnostKod
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(NarodnostKod), _narodnostKod, value)
  End Set
 End Property

 <Size(50)>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tNarodnost), "EcoSunDataRes", NameOf(Narodnost), "Národnosť")>
 Public Property Narodnost As String
  Get
   Return _narodnost
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(Narodnost), _narodnost, value)
  End Set
 End Property


 ''' <summary>
 ''' The name, not the code, identifies the record in log text.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return Narodnost
  End Get
 End Property


 Private Shared _Fields As FieldsClass
 Public Shared ReadOnly Property Fields As FieldsClass
  Get
   If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
   Return _Fields
  End Get
 End Property

 Public Class FieldsClass
  Inherits XPObjectBase.FieldsClass
  Public Sub New(propertyName As String)
   MyBase.New(propertyName)
  End Sub
  Public Sub New()
  End Sub

  ''' <summary>
  ''' NameOf yields the plain member name, which matches the persistent property's name.
  ''' </summary>
  Public Const NarodnostKodFieldName As String = NameOf(NarodnostKod)
  ''' <summary>
  ''' Returns a FieldsClass rather than an OperandProperty, carrying the nested name for further
  ''' path building.
  ''' </summary>
  Public ReadOnly Property NarodnostKod As FieldsClass
   Get
    Return New FieldsClass(GetNestedName(NarodnostKodFieldName))
   End Get
  End Property
  Public Const NarodnostFieldName As String = NameOf(Narodnost)
  Public ReadOnly Property Narodnost As FieldsClass
   Get
    Return New FieldsClass(GetNestedName(NarodnostFieldName))
   End Get
  End Property
 End Class
End Class
