' Persists one code-list entry as an XPO object in an EcoSun unit of work. The entry holds a short
' Acronym, titles, notes and info texts with En counterparts, inclusion and exclusion texts, four
' dates, a ParentCode and a SortNumber. Every property stores through SetPropertyValue so that
' changes are tracked. A shared FieldsClass instance exposes Acronym, ParentCode and SortNumber as
' criteria operands, so queries can filter or sort on them without string literals. LogString
' reports the Acronym.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Eco_Sun), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("SK-NACE", "SK-NACE")>
Public Class tSkNace
  Inherits Data.XpoEcoSun

  Private _acronym As String
  Private _officialTitle As String
  Private _mediumTitle As String
  Private _shortTitle As String
  Private _officialTitleEn As String
  Private _mediumTitleEn As String
  Private _shortTitleEn As String
  Private _note As String
  Private _noteEn As String
  Private _includes As String
  Private _includesAlso As String
  Private _excludes As String
  Private _info As String
  Private _additionalInfo As String
  Private _infoEn As String
  Private _unitOfMeasure As String
  Private _validFrom As Date
  Private _validTo As Date
  Private _dateCreated As Date
  Private _dateModified As Date
  Private _parentCode As String
  Private _sortNumber As Integer

  ''' <summary>
  ''' Accepts any Session but casts it with CType to UnitOfWorkEcoSun. Passing another session type
  ''' raises InvalidCastException before the base constructor runs, and Nothing passes through the
  ''' cast as Nothing.
  ''' </summary>
  Public Sub New(session As Session)
    MyBase.New(CType(session, UnitOfWorkEcoSun))
  End Sub

  ''' <summary>
  ''' Acronym is limited to 7 characters.
  ''' </summary>
  <Size(7), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "Acronym", "Acronym")>
  Public Property Acronym As String
    Get
      Return _acronym
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Acronym", _acronym, value)
    End Set
  End Property

  ''' <summary>
  ''' With no Size attribute, XPO's default string length applies here. ShortTitle and
  ''' OfficialTitleEn are widened to 300 instead.
  ''' </summary>
  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "OfficialTitle", "Oficiálny názov")>
  Public Property OfficialTitle As String
    Get
      Return _officialTitle
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("OfficialTitle", _officialTitle, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "MediumTitle", "Skrátený názov")>
  Public Property MediumTitle As String
    Get
      Return _mediumTitle
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("MediumTitle", _mediumTitle, value)
    End Set
  End Property

  <Size(300), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "ShortTitle", "Krátky názov")>
  Public Property ShortTitle As String
    Get
      Return _shortTitle
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("ShortTitle", _shortTitle, value)
    End Set
  End Property

  <Size(300), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "OfficialTitleEn", "Oficiálny názov anglicky")>
  Public Property OfficialTitleEn As String
    Get
      Return _officialTitleEn
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("OfficialTitleEn", _officialTitleEn, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "MediumTitleEn", "Skrátený názov anglicky")>
  Public Property MediumTitleEn As String
    Get
      Return _mediumTitleEn
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("MediumTitleEn", _mediumTitleEn, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "ShortTitleEn", "Krátky názov anglicky")>
  Public Property ShortTitleEn As String
    Get
      Return _shortTitleEn
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("ShortTitleEn", _shortTitleEn, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "Note", "Note")>
  Public Property Note As String
    Get
      Return _note
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Note", _note, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "NoteEn", "NoteEn")>
  Public Property NoteEn As String
    Get
      Return _noteEn
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NoteEn", _noteEn, value)
    End Set
  End Property

  ''' <summary>
  ''' SizeAttribute.Unlimited maps to the database's unbounded text type, so Includes, IncludesAlso
  ''' and Excludes hold texts of any length.
  ''' </summary>
  <Size(SizeAttribute.Unlimited), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "Includes", "Includes")>
  Public Property Includes As String
    Get
      Return _includes
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Includes", _includes, value)
    End Set
  End Property

  <Size(SizeAttribute.Unlimited), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "IncludesAlso", "IncludesAlso")>
  Public Property IncludesAlso As String
    Get
      Return _includesAlso
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("IncludesAlso", _includesAlso, value)
    End Set
  End Property

  <Size(SizeAttribute.Unlimited), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "Excludes", "Excludes")>
  Public Property Excludes As String
    Get
      Return _excludes
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Excludes", _excludes, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "Info", "Info")>
  Public Property Info As String
    Get
      Return _info
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Info", _info, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "AdditionalInfo", "AdditionalInfo")>
  Public Property AdditionalInfo As String
    Get
      Return _additionalInfo
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("AdditionalInfo", _additionalInfo, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "InfoEn", "InfoEn")>
  Public Property InfoEn As String
    Get
      Return _infoEn
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("InfoEn", _infoEn, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "UnitOfMeasure", "UnitOfMeasure")>
  Public Property UnitOfMeasure As String
    Get
      Return _unitOfMeasure
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("UnitOfMeasure", _unitOfMeasure, value)
    End Set
  End Property

  ''' <summary>
  ''' Date is a value type, so an unset date holds Date.MinValue rather than Nothing. Code that
  ''' tests for a missing ValidFrom or ValidTo has to compare against that value.
  ''' </summary>
  <DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "ValidFrom", "ValidFrom")>
  Public Property ValidFrom As Date
    Get
      Return _validFrom
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("ValidFrom", _validFrom, value)
    End Set
  End Property

  <DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "ValidTo", "ValidTo")>
  Public Property ValidTo As Date
    Get
      Return _validTo
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("ValidTo", _validTo, value)
    End Set
  End Property

  <DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "DateCreated", "DateCreated")>
  Public Property DateCreated As Date
    Get
      Return _dateCreated
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("DateCreated", _dateCreated, value)
    End Set
  End Property

  <DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "DateModified", "DateModified")>
  Public Property DateModified As Date
    Get
      Return _dateModified
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("DateModified", _dateModified, value)
    End Set
  End Property

#Region "Properties"
  <DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString() As String
    Get
      ' Returns Acronym unchanged, so this is Nothing until Acronym is set.
      Return Acronym
    End Get
  End Property
#End Region

  ''' <summary>
  ''' ParentCode has the same 7-character limit as Acronym, so any Acronym value fits here.
  ''' </summary>
  <Size(7), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "ParentCode", "ParentCode")>
  Public Property ParentCode As String
    Get
      Return _parentCode
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("ParentCode", _parentCode, value)
    End Set
  End Property

  ''' <summary>
  ''' SortNumber is an Integer, so it reads 0 until it is set.
  ''' </summary>
  <Size(1), ShowInGrid, DXDisplayName(GetType(tSkNace), "EcoSunDataRes", "SortNumber", "SortNumber")>
  Public Property SortNumber As Integer
    Get
      Return _sortNumber
    End Get
    Set(value As Integer)
      SetPropertyValue(Of Integer)("SortNumber", _sortNumber, value)
    End Set
  End Property


#Region "Fields"

  ''' <summary>
  ''' Created on the first read and reused after that. It is built with the parameterless
  ''' constructor, so no property name is passed to the base FieldsClass.
  ''' </summary>
  Public Shared ReadOnly Property Fields As FieldsClass
    Get
      If ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property

  ''' <summary>
  ''' Backing store for Fields; it is Nothing until the first access.
  ''' </summary>
  Private Shared _Fields As FieldsClass

  ''' <summary>
  ''' Lets criteria code name these properties through tSkNace.Fields instead of string literals, so
  ''' a typo fails to compile rather than failing in a query.
  ''' </summary>
  Public Class FieldsClass
    Inherits XPObjectBase.FieldsClass
    Public Sub New()
      MyBase.New()
    End Sub
    ''' <summary>
    ''' Passes propertyName on to the base FieldsClass.
    ''' </summary>
    Public Sub New(propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Shadows hides any member of the base FieldsClass with the same name. Each read builds a new
    ''' OperandProperty, which can be combined with values and other operands into a
    ''' CriteriaOperator.
    ''' </summary>
    Public Shadows ReadOnly Property Acronym As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(AcronymFieldName))
      End Get
    End Property

    Public Shadows ReadOnly Property ParentCode As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(ParentCodeFieldName))
      End Get
    End Property

    Public Shadows ReadOnly Property SortNumber As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SortNumberFieldName))
      End Get
    End Property

    ''' <summary>
    ''' These constants must match the property names exactly, because XPO resolves OperandProperty
    ''' names against persistent properties when it runs a query. Renaming a property without
    ''' updating its constant breaks the criterion at run time.
    ''' </summary>
    Public Const AcronymFieldName As String = "Acronym"
    Public Const ParentCodeFieldName As String = "ParentCode"
    Public Const SortNumberFieldName As String = "SortNumber"
  End Class
#End Region

End Class
