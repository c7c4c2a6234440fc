' Defines a persisted code-list entity for the Kadre application that extends tOrganizacia with
' eight string properties and a tStat reference. MapInheritance with ParentTable stores these
' columns in the parent's table rather than in a table of their own. Each construction registers a
' tZdravPoistovnaValidator globally and initialises the record with the validator that
' registration returns. FieldsClass extends the parent's field class, so criteria can reach both
' inherited and own properties. ClearReferences adds handling for tPamKmenParametre objects before
' deferring to the base class.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(Fw.Base.eAplikaciaTyp.Kadre)>
<NazovTabulky("Zdravotná poisťovňa", "Zdravotné poisťovne")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Standardny)>
<MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)>
Public Class tZdravPoistovna
  Inherits tOrganizacia

#Region "Field Classes"

  ''' <summary>
  ''' Inheriting the parent's FieldsClass makes the tOrganizacia accessors available here too. Six
  ''' name constants are declared here, while the last two accessors pass literal names to
  ''' GetNestedName.
  ''' </summary>
  Public Class FieldsClass
    Inherits tOrganizacia.FieldsClass
    Public Const ZpKodPoistovneFieldName As String = "ZpKodPoistovne"
    Public Const ZpKodPobockyFieldName As String = "ZpKodPobocky"
    Public Const ZpCisloPlatitelaFieldName As String = "ZpCisloPlatitela"
    Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
    Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
    Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Each accessor returns a new OperandProperty over the nested name, which can be used directly
    ''' in XPO criteria.
    ''' </summary>
    Public ReadOnly Property ZpKodPoistovne() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.ZpKodPoistovneFieldName))
      End Get
    End Property

    Public ReadOnly Property ZpKodPobocky() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.ZpKodPobockyFieldName))
      End Get
    End Property

    Public ReadOnly Property ZpCisloPlatitela() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.ZpCisloPlatitelaFieldName))
      End Get
    End Property

    Public ReadOnly Property VariabilnySymbol() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.VariabilnySymbolFieldName))
      End Get
    End Property

    Public ReadOnly Property KonstantnySymbol() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.KonstantnySymbolFieldName))
      End Get
    End Property

    Public ReadOnly Property SpecifickySymbol() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(FieldsClass.SpecifickySymbolFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Built from the literal "UlozenieVykazov", which must stay equal to the name this property's
    ''' setter passes to SetPropertyValue.
    ''' </summary>
    Public ReadOnly Property UlozenieVykazov() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("UlozenieVykazov"))
      End Get
    End Property

    Public ReadOnly Property UlozenieOznameni() As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("UlozenieOznameni"))
      End Get
    End Property

  End Class

#End Region

  ''' <summary>
  ''' This field is shared across all instances and is not mapped to any column.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type

  <NonPersistent>
  Public Shared GridForm As Type

  ''' <summary>
  ''' These backing fields are passed by reference to SetPropertyValue. All of them, including
  ''' _statPoistovne, remain Nothing until assigned.
  ''' </summary>
  Private _zpKodPoistovne As String
  Private _zpKodPobocky As String
  Private _zpCisloPlatitela As String
  Private _variabilnySymbol As String
  Private _konstantnySymbol As String
  Private _specifickySymbol As String
  Private _UlozenieVykazov As String
  Private _UlozenieOznameni As String
  Private _statPoistovne As tStat

  ''' <summary>
  ''' The base constructor runs first. Then every construction hands a new tZdravPoistovnaValidator
  ''' to ValidatorGlobal.PridajValidator and passes whatever that call returns to InitValidator.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
    Dim validator As Fw.Data.ValidatorBase
    validator = Fw.Data.ValidatorGlobal.PridajValidator(New tZdravPoistovnaValidator())
    InitValidator(validator)
  End Sub

  ''' <summary>
  ''' Both codes are limited to two characters by Size(2). Every property declared in this class is
  ''' marked ShowInGrid.
  ''' </summary>
  <Size(2), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(ZpKodPoistovne), "Kód ZP")>
  Public Property ZpKodPoistovne As String
    Get
      Return _zpKodPoistovne
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZpKodPoistovne", _zpKodPoistovne, value)
    End Set
  End Property
  <Size(2), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(ZpKodPobocky), "Kód pobočky ZP")>
  Public Property ZpKodPobocky As String
    Get
      Return _zpKodPobocky
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZpKodPobocky", _zpKodPobocky, value)
    End Set
  End Property
  <Size(10), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(ZpCisloPlatitela), "Číslo platiteľa")>
  Public Property ZpCisloPlatitela As String
    Get
      Return _zpCisloPlatitela
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZpCisloPlatitela", _zpCisloPlatitela, value)
    End Set
  End Property
  <Size(10), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(VariabilnySymbol), "Variabilný symbol")>
  Public Property VariabilnySymbol As String
    Get
      Return _variabilnySymbol
    End Get
    Set(ByVal value As String)
      SetPropertyValue("VariabilnySymbol", _variabilnySymbol, value)
    End Set
  End Property
  ''' <summary>
  ''' This symbol is limited to four characters by Size(4), against ten for the payer number and the
  ''' other two symbols.
  ''' </summary>
  <Size(4), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(KonstantnySymbol), "Konš. symbol")>
  Public Property KonstantnySymbol As String
    Get
      Return _konstantnySymbol
    End Get
    Set(ByVal value As String)
      SetPropertyValue("KonstantnySymbol", _konstantnySymbol, value)
    End Set
  End Property
  <Size(10), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(SpecifickySymbol), "Špec. symbol")>
  Public Property SpecifickySymbol As String
    Get
      Return _specifickySymbol
    End Get
    Set(ByVal value As String)
      SetPropertyValue("SpecifickySymbol", _specifickySymbol, value)
    End Set
  End Property
  ''' <summary>
  ''' Both storage texts allow up to 255 characters.
  ''' </summary>
  <Size(255), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(UlozenieVykazov), "Uloženie výkazov")>
  Public Property UlozenieVykazov As String
    Get
      Return _UlozenieVykazov
    End Get
    Set(ByVal value As String)
      SetPropertyValue("UlozenieVykazov", _UlozenieVykazov, value)
    End Set
  End Property
  <Size(255), ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(UlozenieOznameni), "Uloženie oznámení")>
  Public Property UlozenieOznameni As String
    Get
      Return _UlozenieOznameni
    End Get
    Set(ByVal value As String)
      SetPropertyValue("UlozenieOznameni", _UlozenieOznameni, value)
    End Set
  End Property

  ''' <summary>
  ''' Because this property has a persistent type, XPO stores it as a key reference to a tStat
  ''' record rather than copying that record's data.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tZdravPoistovna), "EcoSunDataRes", NameOf(StatPoistovne), "Štát poisťovne")>
  Public Property StatPoistovne As tStat
    Get
      Return _statPoistovne
    End Get
    Set(ByVal value As tStat)
      SetPropertyValue("StatPoistovne", _statPoistovne, value)
    End Set
  End Property

  ''' <summary>
  ''' Uses the Nazov inherited from tOrganizacia.
  ''' </summary>
  Public Overrides ReadOnly Property LogString() As String
    Get
      Return Me.Nazov
    End Get
  End Property

#Region "Fields"

  Private Shared _Fields As FieldsClass
  ''' <summary>
  ''' A helper class used by LINQ-like expressions.
  ''' </summary>
  Public Shared ReadOnly Property Fields() As FieldsClass
    Get
      ' Created once on first access and reused afterwards. This declaration hides the parent's
      ' Fields, so callers going through this class get the derived FieldsClass.
      If Object.ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property

  ''' <summary>
  ''' For a tPamKmenParametre, the member is cleared and its KontrolovatReferencie turned off before
  ''' the base ClearReferences runs. Any other object goes straight to the base, and the base result
  ''' is always returned.
  ''' </summary>
  Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
    If TypeOf theObject Is tPamKmenParametre Then
      ClearMemberValue(theObject, member)
      CType(theObject, tPamKmenParametre).KontrolovatReferencie = False
    End If
    Return MyBase.ClearReferences(theObject, member)
  End Function

#End Region

End Class
