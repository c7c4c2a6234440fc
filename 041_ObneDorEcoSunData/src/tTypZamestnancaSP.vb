' Defines a persisted code-list entity for the Kadre application that describes an employee type.
' It holds a text name, an integer number, a description and eight Boolean flags. Each setter goes
' through SetPropertyValue so XPO records the change, and only the flags are marked for grid
' display. Its nested FieldsClass returns further FieldsClass instances rather than
' OperandProperty values, so field paths can be chained before they are used in criteria.
' LogString always yields an empty string, so this entity contributes no identifying text wherever
' that property is read.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<Aplikacia(Fw.Base.eAplikaciaTyp.Kadre)>
<NazovTabulky("Typ zamestnanca SP", "Typy zamestnancov SP")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Standardny)>
Public Class tTypZamestnancaSP
  Inherits XpoEcoSun

#Region "Field Classes"

  ''' <summary>
  ''' Holds one name constant for each of the eleven persisted properties. Each constant is spelled
  ''' the same way as the literal the setter passes to SetPropertyValue, so criteria and change
  ''' notifications refer to identical names.
  ''' </summary>
  Public Class FieldsClass
    Inherits Fw.Data.XPObjectBase.FieldsClass
    Public Const TypZamestnancaFieldName As String = "TypZamestnanca"
    Public Const CisloSPFieldName As String = "CisloSP"
    Public Const PopisFieldName As String = "Popis"
    Public Const ZdravotneFieldName As String = "Zdravotne"
    Public Const NemocenskeFieldName As String = "Nemocenske"
    Public Const StarobneFieldName As String = "Starobne"
    Public Const InvalidneFieldName As String = "Invalidne"
    Public Const VNezamestnanostiFieldName As String = "VNezamestnanosti"
    Public Const UrazoveFieldName As String = "Urazove"
    Public Const GarancneFieldName As String = "Garancne"
    Public Const RezervnyFondFieldName As String = "RezervnyFond"

    ''' <summary>
    ''' The parameterless form is the root used by the shared Fields property. The string form
    ''' receives a path that GetNestedName has already built.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Each accessor builds a new FieldsClass around GetNestedName of its constant. Every call
    ''' therefore allocates a fresh object, and that object offers the same accessors again for
    ''' deeper paths.
    ''' </summary>
    Public ReadOnly Property TypZamestnanca() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.TypZamestnancaFieldName))
      End Get
    End Property

    Public ReadOnly Property CisloSP() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.CisloSPFieldName))
      End Get
    End Property

    Public ReadOnly Property Popis() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.PopisFieldName))
      End Get
    End Property

    Public ReadOnly Property Zdravotne() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.ZdravotneFieldName))
      End Get
    End Property

    Public ReadOnly Property Nemocenske() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.NemocenskeFieldName))
      End Get
    End Property

    Public ReadOnly Property Starobne() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.StarobneFieldName))
      End Get
    End Property

    Public ReadOnly Property Invalidne() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.InvalidneFieldName))
      End Get
    End Property

    Public ReadOnly Property VNezamestnanosti() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.VNezamestnanostiFieldName))
      End Get
    End Property

    Public ReadOnly Property Urazove() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.UrazoveFieldName))
      End Get
    End Property

    Public ReadOnly Property Garancne() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.GarancneFieldName))
      End Get
    End Property

    Public ReadOnly Property RezervnyFond() As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(FieldsClass.RezervnyFondFieldName))
      End Get
    End Property

  End Class

#End Region

  ''' <summary>
  ''' This field is shared by every instance, and NonPersistent keeps XPO from mapping a column for
  ''' it.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type

  <NonPersistent>
  Public Shared GridForm As Type

  ''' <summary>
  ''' These are the backing fields for the properties below, passed by reference to
  ''' SetPropertyValue. Until set, the strings hold Nothing, _cisloSP holds 0 and every flag holds
  ''' False.
  ''' </summary>
  Private _typZamestnanca As String
  Private _cisloSP As Integer
  Private _popis As String
  Private _nemocenske As Boolean
  Private _starobne As Boolean
  Private _invalidne As Boolean
  Private _vNezamestnanosti As Boolean
  Private _urazove As Boolean
  Private _garancne As Boolean
  Private _rezervnyFond As Boolean
  Private _zdravotne As Boolean

  ''' <summary>
  ''' The given UnitOfWorkEcoSun is passed unchanged to the base constructor, which places the
  ''' record in that unit of work.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Size(20) caps the column at twenty characters. Neither this property nor CisloSP or Popis is
  ''' marked ShowInGrid.
  ''' </summary>
  <Size(20), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(TypZamestnanca), "Typ zamestnanca")>
  Public Property TypZamestnanca As String
    Get
      Return _typZamestnanca
    End Get
    Set(ByVal value As String)
      SetPropertyValue("TypZamestnanca", _typZamestnanca, value)
    End Set
  End Property
  ''' <summary>
  ''' An Integer column needs no Size attribute, and an unset value persists as 0.
  ''' </summary>
  <DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(CisloSP), "Číslo pre SP")>
  Public Property CisloSP As Integer
    Get
      Return _cisloSP
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("CisloSP", _cisloSP, value)
    End Set
  End Property
  ''' <summary>
  ''' Size(100) limits this column to one hundred characters.
  ''' </summary>
  <Size(100), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Popis), "Popis")>
  Public Property Popis As String
    Get
      Return _popis
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Popis", _popis, value)
    End Set
  End Property
  ''' <summary>
  ''' This flag and the ones after it share one pattern: a Boolean shown in the grid and persisted
  ''' through SetPropertyValue under its literal property name.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Nemocenske), "Nemocenské")>
  Public Property Nemocenske As Boolean
    Get
      Return _nemocenske
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Nemocenske", _nemocenske, value)
    End Set
  End Property
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Starobne), "Starobné")>
  Public Property Starobne As Boolean
    Get
      Return _starobne
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Starobne", _starobne, value)
    End Set
  End Property
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Invalidne), "Invalidné")>
  Public Property Invalidne As Boolean
    Get
      Return _invalidne
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Invalidne", _invalidne, value)
    End Set
  End Property
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(VNezamestnanosti), "V nezamestnanosti")>
  Public Property VNezamestnanosti As Boolean
    Get
      Return _vNezamestnanosti
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("VNezamestnanosti", _vNezamestnanosti, value)
    End Set
  End Property
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Urazove), "Úrazové")>
  Public Property Urazove As Boolean
    Get
      Return _urazove
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Urazove", _urazove, value)
    End Set
  End Property
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Garancne), "Garančné")>
  Public Property Garancne As Boolean
    Get
      Return _garancne
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Garancne", _garancne, value)
    End Set
  End Property
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(RezervnyFond), "Rezervný fond")>
  Public Property RezervnyFond As Boolean
    Get
      Return _rezervnyFond
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("RezervnyFond", _rezervnyFond, value)
    End Set
  End Property
  ''' <summary>
  ''' This flag is declared after the other flags, although its name constant sits fourth in
  ''' FieldsClass.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tTypZamestnancaSP), "EcoSunDataRes", NameOf(Zdravotne), "Zdravotné")>
  Public Property Zdravotne As Boolean
    Get
      Return _zdravotne
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("Zdravotne", _zdravotne, value)
    End Set
  End Property

  ''' <summary>
  ''' Returns String.Empty instead of any property value, so the log text is empty for every record
  ''' of this type.
  ''' </summary>
  Public Overrides ReadOnly Property LogString() As String
    Get
      Return String.Empty
    End Get
  End Property

#Region "Fields"

  Private Shared _Fields As FieldsClass
  ''' <summary>
  ''' A helper class used by LINQ-like expressions.
  ''' </summary>
  Public Shared ReadOnly Property Fields() As FieldsClass
    Get
      ' The root FieldsClass is created on first access and the same instance is returned
      ' afterwards. The accessors reached through it still allocate new objects on each call.
      If Object.ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property
#End Region

End Class
