' Defines a persisted code-list entity for the Kadre application, holding a two-character code and
' a contract-type text. Setters go through SetPropertyValue, so XPO records each change. LogString
' supplies the text for a record. The nested FieldsClass, reached through the shared Fields
' property, turns property names into OperandProperty values for building criteria.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(Fw.Base.eAplikaciaTyp.Kadre)>
<NazovTabulky("Typ kolektívnej zmluvy", "Typy kolektívnych zmlúv")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Standardny)>
Public Class tTypKolektivnejZmluvy
  Inherits XpoEcoSun

#Region "Field Classes"

  ''' <summary>
  ''' Each accessor wraps GetNestedName of its constant in a new OperandProperty. The constants
  ''' spell the same names that the setters pass to SetPropertyValue, so criteria and change
  ''' tracking stay aligned.
  ''' </summary>
  Public Class FieldsClass
    Inherits Fw.Data.XPObjectBase.FieldsClass
    Public Const TypZmluvyKodFieldName As String = "TypZmluvyKod"
    Public Const TypZmluvyFieldName As String = "TypZmluvy"

    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    Public ReadOnly Property TypZmluvyKod() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.TypZmluvyKodFieldName))
      End Get
    End Property

    Public ReadOnly Property TypZmluvy() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.TypZmluvyFieldName))
      End Get
    End Property

  End Class

#End Region

  ''' <summary>
  ''' This field is shared across all instances, and NonPersistent excludes it from persistence.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type

  <NonPersistent>
  Public Shared GridForm As Type

  Private _typZmluvyKod As String
  Private _typZmluvy As String

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Size(2) limits the column to two characters. This is the only property here marked ShowInGrid.
  ''' </summary>
  <Size(2), ShowInGrid(), DXDisplayName(GetType(tTypKolektivnejZmluvy), "EcoSunDataRes", NameOf(TypZmluvyKod), "Kód")>
  Public Property TypZmluvyKod As String
    Get
      Return _typZmluvyKod
    End Get
    Set(ByVal value As String)
      SetPropertyValue("TypZmluvyKod", _typZmluvyKod, value)
    End Set
  End Property

  ''' <summary>
  ''' No Size attribute is given, so this column uses XPO's default string length.
  ''' </summary>
  <DXDisplayName(GetType(tTypKolektivnejZmluvy), "EcoSunDataRes", NameOf(TypZmluvy), "Typ zmluvy")>
  Public Property TypZmluvy As String
    Get
      Return _typZmluvy
    End Get
    Set(ByVal value As String)
      SetPropertyValue("TypZmluvy", _typZmluvy, value)
    End Set
  End Property

  ''' <summary>
  ''' Returns the contract-type text, which is Nothing until it has been set.
  ''' </summary>
  Public Overrides ReadOnly Property LogString() As String
    Get
      Return Me.TypZmluvy
    End Get
  End Property

#Region "Fields"

  Private Shared _Fields As FieldsClass
  ''' <summary>
  ''' A helper class used by LINQ-like expressions.
  ''' </summary>
  Public Shared ReadOnly Property Fields() As FieldsClass
    Get
      ' The FieldsClass is created on the first read and the same instance is reused for every
      ' later call.
      If Object.ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property
#End Region

End Class
