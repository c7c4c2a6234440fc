' Lookup table of marital statuses, each with a code of one character, a name of up to thirty
' characters and an English name with no explicit size. The name may hold two forms separated by a
' comma, which tKmen's RodinnyStavPodlaPohlavia alias splits using Pohlavie. Each instance
' attaches a tRodinnyStavValidator, and a static Fields set lets criteria be built by member name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikORM)>
<NazovTabulky("Rodinný stav", "Rodinné stavy")>
Public Class tRodinnyStav
 Inherits XpoEcoSun

 <NonPersistent>
 Public Shared EditForm As Type
 <NonPersistent>
 Public Shared GridForm As Type

 Public Sub New(session As UnitOfWorkEcoSun)
  MyBase.New(session)
  ' Attaches to this record the validator returned by the global registration.
  Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tRodinnyStavValidator())
  InitValidator(validator)
 End Sub


 Private _rodinnyStavKod As String
 Private _rodinnyStav As String
 Private _rodinnyStavEn As String

 <Size(1)>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tRodinnyStav), "EcoSunDataRes", NameOf(RodinnyStavKod), "Rodinný stav - kód")>
 Public Property RodinnyStavKod As String
  Get
   Return _rodinnyStavKod
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(RodinnyStavKod), _rodinnyStavKod, value)
  End Set
 End Property

 ''' <summary>
 ''' A comma here makes tKmen show the part before it for Pohlavie 1 and the part after it
 ''' otherwise.
 ''' </summary>
 <Size(30)>
 <ShowInGrid(InGrid.Visible)>
 <DXDisplayName(GetType(tRodinnyStav), "EcoSunDataRes", NameOf(RodinnyStav), "Rodinný stav")>
 Public Property RodinnyStav As String
  Get
   Return _rodinnyStav
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(RodinnyStav), _rodinnyStav, value)
  End Set
 End Property

 ''' <summary>
 ''' Without a Size attribute, this column takes XPO's default string size.
 ''' </summary>
 <DXDisplayName(GetType(tRodinnyStav), "EcoSunDataRes", NameOf(RodinnyStavEn), "Rodinný stav EN")>
 Public Property RodinnyStavEn As String
  Get
   Return _rodinnyStavEn
  End Get
  Set(value As String)
   SetPropertyValue(Of String)(NameOf(RodinnyStavEn), _rodinnyStavEn, value)
  End Set
 End Property

 ''' <summary>
 ''' The name, not the code, identifies the record in log text.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return RodinnyStav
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
  ''' NameOf yields the plain member name, so each constant matches its persistent property.
  ''' </summary>
  Public Const RodinnyStavKodFieldName As String = NameOf(RodinnyStavKod)
  Public ReadOnly Property RodinnyStavKod As FieldsClass
   Get
    Return New FieldsClass(GetNestedName(RodinnyStavKodFieldName))
   End Get
  End Property
  Public Const RodinnyStavFieldName As String = NameOf(RodinnyStav)
  Public ReadOnly Property RodinnyStav As FieldsClass
   Get
    Return New FieldsClass(GetNestedName(RodinnyStavFieldName))
   End Get
  End Property
  Public Const RodinnyStavEnFieldName As String = NameOf(RodinnyStavEn)
  Public ReadOnly Property RodinnyStavEn As FieldsClass
   Get
    Return New FieldsClass(GetNestedName(RodinnyStavEnFieldName))
   End Get
  End Property
 End Class
End Class
