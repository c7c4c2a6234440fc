' Defines a persisted code-list entity for the Kadre application with a one-character code, a
' reason text and a shortened text. Setters report changes through SetPropertyValue, and LogString
' returns the reason text. The nested FieldsClass, obtained through the lazily created shared
' Fields property, supplies OperandProperty values for building criteria on the three properties.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(Fw.Base.eAplikaciaTyp.Kadre)>
<NazovTabulky("Vznik-zánik prac. miesta", "Vznik-zánik prac. miest")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Standardny)>
Public Class tVznikZanikPracMiesto
  Inherits XpoEcoSun

#Region "Field Classes"

  ''' <summary>
  ''' The constants repeat the literal names that the setters use, so renaming a property means
  ''' changing it in both places.
  ''' </summary>
  Public Class FieldsClass
    Inherits Fw.Data.XPObjectBase.FieldsClass
    Public Const PracMiestoKodFieldName As String = "PracMiestoKod"
    Public Const PracovneMiestoFieldName As String = "PracovneMiesto"
    Public Const PracMiestoSkrateneFieldName As String = "PracMiestoSkratene"

    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    Public ReadOnly Property PracMiestoKod() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.PracMiestoKodFieldName))
      End Get
    End Property

    Public ReadOnly Property PracovneMiesto() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.PracovneMiestoFieldName))
      End Get
    End Property

    Public ReadOnly Property PracMiestoSkratene() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.PracMiestoSkrateneFieldName))
      End Get
    End Property

  End Class

#End Region

  ''' <summary>
  ''' This field belongs to the type rather than to each record, and NonPersistent excludes it from
  ''' persistence.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type

  <NonPersistent>
  Public Shared GridForm As Type

  Private _pracMiestoKod As String
  Private _pracovneMiesto As String
  Private _pracMiestoSkratene As String

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Size(1) permits a single character. This code is the only property marked for grid display.
  ''' </summary>
  <Size(1), ShowInGrid(), DXDisplayName(GetType(tVznikZanikPracMiesto), "EcoSunDataRes", NameOf(PracMiestoKod), "Kód")>
  Public Property PracMiestoKod As String
    Get
      Return _pracMiestoKod
    End Get
    Set(ByVal value As String)
      SetPropertyValue("PracMiestoKod", _pracMiestoKod, value)
    End Set
  End Property
  ''' <summary>
  ''' Size(250) allows up to 250 characters. This text is also what LogString returns.
  ''' </summary>
  <Size(250), DXDisplayName(GetType(tVznikZanikPracMiesto), "EcoSunDataRes", NameOf(PracovneMiesto), "Dôvod vzniku/zániku prac. miesta")>
  Public Property PracovneMiesto As String
    Get
      Return _pracovneMiesto
    End Get
    Set(ByVal value As String)
      SetPropertyValue("PracovneMiesto", _pracovneMiesto, value)
    End Set
  End Property
  ''' <summary>
  ''' No Size attribute is given, so this column uses XPO's default string length.
  ''' </summary>
  <DXDisplayName(GetType(tVznikZanikPracMiesto), "EcoSunDataRes", NameOf(PracMiestoSkratene), "Vznik/zánik prac. miesta skrátene")>
  Public Property PracMiestoSkratene As String
    Get
      Return _pracMiestoSkratene
    End Get
    Set(ByVal value As String)
      SetPropertyValue("PracMiestoSkratene", _pracMiestoSkratene, value)
    End Set
  End Property

  ''' <summary>
  ''' Returns Nothing for a record whose reason text was never set.
  ''' </summary>
  Public Overrides ReadOnly Property LogString() As String
    Get
      Return Me.PracovneMiesto
    End Get
  End Property

#Region "Fields"

  Private Shared _Fields As FieldsClass
  ''' <summary>
  ''' A helper class used by LINQ-like expressions.
  ''' </summary>
  Public Shared ReadOnly Property Fields() As FieldsClass
    Get
      ' ReferenceEquals against Nothing detects the first access without calling any overloaded
      ' equality operator.
      If Object.ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property
#End Region

End Class
