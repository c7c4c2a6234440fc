Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data.My.Resources

Public Class EnumHelper

  ''' <summary>
  ''' cita Enum a nastavy do ComboBoxu
  ''' </summary>
  ''' <param name="type"></param>
  ''' <returns></returns>
  Public Shared Function GetListFromEnumQuick(type As Type) As Dictionary(Of System.Enum, String)
    If type Is Nothing Then
      Throw New ArgumentException(Typ_nesmie_byť_nulový)
    End If

    Dim list As New Dictionary(Of System.Enum, String)()
    ' The collection has no owner; it only serves to list the type's values through DevExpress
    ' AddEnum captions.
    Dim lCol As New Controls.ImageComboBoxItemCollection(Nothing)
    lCol.AddEnum(type)
    For Each caption As DevExpress.XtraEditors.Controls.ImageComboBoxItem In lCol
      ' Keys are enum values, so two members sharing one value make Add throw.
      list.Add(CType(caption.Value, [Enum]), caption.ToString)
    Next

    Return list

  End Function

  ''' <summary>
  ''' cita Enum a nastavy do dictionary<string(upper), enumValue>
  ''' </summary>
  ''' <param name="type"></param>
  ''' <returns></returns>
  Public Shared Function GetListFromEnumQuick2(type As Type, upper As Boolean) As Dictionary(Of String, [Enum])

    If type Is Nothing Then
      Throw New ArgumentException(Typ_nesmie_byť_nulový)
    End If


    Dim lDict As New Dictionary(Of String, [Enum])()
    Dim lCol As New Controls.ImageComboBoxItemCollection(Nothing)
    lCol.AddEnum(type)

    For Each lCap As DevExpress.XtraEditors.Controls.ImageComboBoxItem In lCol
      Dim ss As String
      ' Uppercasing uses the current culture; captions differing only in case collide and Add
      ' throws.
      If upper = True Then
        ss = lCap.ToString.ToUpper
      Else
        ss = lCap.ToString
      End If

      lDict.Add(ss, CType(lCap.Value, [Enum]))
    Next

    Return lDict

  End Function


  ''' <summary>
  ''' dict (String(enumvalue.toString), Enum)
  ''' </summary>
  ''' <param name="type"></param>
  ''' <param name="upper"></param>
  ''' <returns></returns>
  Public Shared Function GetListFromEnumQuick3(type As Type, upper As Boolean) As Dictionary(Of String, [Enum])

    If type Is Nothing Then
      Throw New ArgumentException(Typ_nesmie_byť_nulový)
    End If

    Dim lDict As New Dictionary(Of String, [Enum])()
    Dim c As Array = HodnotyEnumu(type)

    ' Keys come from ToString of each value; two members with the same value give the same name
    ' and Add throws.
    For Each lCap As [Enum] In c
      lDict.Add(NazovHodnoty(lCap), lCap)
    Next

    Return lDict

  End Function

  ''' <summary>
  ''' Dict: description, enum
  ''' </summary>
  ''' <param name="type"></param>
  ''' <returns></returns>
  Public Shared Function GetListFromEnumByDescription(type As Type) As Dictionary(Of String, [Enum])
    If type Is Nothing Then
      Throw New ArgumentException(Typ_nesmie_byť_nulový)
    End If

    Dim lDict As New Dictionary(Of String, [Enum])()
    ' A member without a Description is keyed by its name. Equal descriptions collide in Add.
    Dim c As Array = HodnotyEnumu(type)

    For Each lCap As [Enum] In c
      '' povodne dict description: hodnota enumu 
      lDict.Add(GetDescription(lCap), lCap)
    Next

    Return lDict

  End Function

  ''' <summary>
  ''' vrati list KeyValuePair(Of Enum, string), kde string je popis hodnoty
  ''' </summary>
  ''' <param name="type"></param>
  ''' <returns>ArrayList s KeyValuePair(Of Enum, string)</returns>
  Public Shared Function GetListFromEnum(type As Type) As ArrayList
    If type Is Nothing Then
      Throw New ArgumentException(Typ_nesmie_byť_nulový)
    End If

    Dim a As New ArrayList()
    Dim c As Array = HodnotyEnumu(type)

    For Each lCap As [Enum] In c
      ' KeyValuePair.ToString yields "[value, description]", which GetEnumByText searches with
      ' Contains.
      a.Add(New KeyValuePair(Of [Enum], String)(lCap, GetDescription(lCap, False)))
    Next
    Return a
  End Function


#Disable Warning CA1043 ' Indexers should not be multidimensional
  Public Shared Function ItemsToList(Of T)() As List(Of T)
    Return HodnotyEnumu(GetType(T)).Cast(Of T)().ToList()
  End Function
#Enable Warning CA1043 ' Indexers should not be multidimensional


  ''' <summary>
  ''' vyberie s enumu  [Description] hodnot
  ''' pouzitie je napriklad nize, popFak[up_typ.StravnaJednotka]
  ''' popFak[up_typ.Dodavatel]
  ''' </summary>
  ''' <param name="enumValue">nazov enum hodnoty, ktorej atribut chcem vratit</param>
  ''' <returns></returns>
  Public Shared Function GetCustomAttribute(enumValue As [Enum], ChcemPrazdnyPopis As Boolean, TypAtributu As Type) As String
    ' When nothing is found, ChcemPrazdnyPopis chooses the result. True gives an empty string.
    ' False gives Nothing for a null value and the member name when the attribute is missing. A
    ' combined flags value such as "A, B" has no field and is treated as not found.
    If enumValue Is Nothing Then
      If ChcemPrazdnyPopis = True Then Return String.Empty Else Return Nothing
    End If

    Dim lValue = NazovHodnoty(enumValue)
    Dim fInfo As FieldInfo = enumValue.GetType().GetField(lValue)
    If fInfo Is Nothing Then
      If ChcemPrazdnyPopis = True Then Return String.Empty Else Return Nothing
    End If
    ' vlastne nacita atribut nad enum hodnotou

    Dim CustomAttrs As Object() = fInfo.GetCustomAttributes(TypAtributu, False)
    If ChcemPrazdnyPopis = True Then lValue = String.Empty
    If ((CustomAttrs IsNot Nothing) And (CustomAttrs.Length > 0)) Then
      ' Late-bound read of Description, so TypAtributu must expose a member of that name, as
      ' DescriptionAttribute and HladanieTabulkaStlpecAttribute do.
      lValue = CustomAttrs(0).Description.ToString
    End If
    Return lValue
  End Function

  Public Shared Function GetDescription(enumValue As [Enum]) As String
    Return GetDescription(enumValue, False)
  End Function


  Public Shared Function GetDescription(enumValue As [Enum], ChcemPrazdnyPopis As Boolean) As String
    Return GetCustomAttribute(enumValue, ChcemPrazdnyPopis, GetType(DescriptionAttribute))
  End Function

  Public Shared Function GetHladanieTabulkaStlpec(enumValue As [Enum], ChcemPrazdnyPopis As Boolean) As String
    Return GetCustomAttribute(enumValue, ChcemPrazdnyPopis, GetType(HladanieTabulkaStlpecAttribute))
  End Function

  ''' <summary>
  ''' enum môže mať nad hodnotami daná vlastnost, ktorá lzie určiť, že je predvolená
  ''' </summary>
  ''' <param name="pEnum"></param>
  ''' <returns></returns>
  Public Shared Function GetOrderByValue(pEnum As [Enum]) As Integer?
    Dim OrderBy As Integer?
    OrderBy = Nothing

    ' pEnum must be non-null and a single defined member, because fInfo is used without a check.
    Dim fInfo As FieldInfo = pEnum.GetType().GetField(NazovHodnoty(pEnum))
    ' vlastne nacita atribut nad enum hodnotou
    Dim CustomAttrs As Object() = fInfo.GetCustomAttributes(GetType(OrderByValueAttribute), False)

    If ((CustomAttrs IsNot Nothing) AndAlso (CustomAttrs.Length > 0)) Then
      OrderBy = CInt(CustomAttrs(0).OrderBy)
    End If

    Return OrderBy
  End Function

  ''' <summary>
  ''' Ziada si o vypis v comboboxe, popFak[up_facilitator.DruhVystupu.StravnaJednotka])
  ''' popFak[up_facilitator.DruhVystupu.Dodavatel])
  ''' popFak[up_facilitator.DruhVystupu.PomerneRozpocten])
  ''' popFak[up_facilitator.DruhVystupu.Zamestnanec])
  ''' </summary>
  ''' <param name="Typ"></param>
  ''' <returns>Vyzaduje nastavit [OrderByValueAttribute] nad moznost</returns>
  Public Shared Function GetOrderByValueCount(Typ As Type) As Integer
    Dim Pocet As Integer
    Dim OrderBy As Integer?

    ' Counts only members that carry OrderByValueAttribute.
    For Each lCap As [Enum] In HodnotyEnumu(Typ)
      OrderBy = GetOrderByValue(lCap)
      If (OrderBy.HasValue) Then Pocet += 1
    Next
    Return Pocet
  End Function

  ''' <summary>
  ''' Ziada si o vypis v comboboxe, do zoConnect.DefaultEmailOsatne napr. popFak[up_facilitator.DruhVystupu.StravnaJednotka])
  ''' popFak[up_facilitator.DruhVystupu.Dodavatel])
  ''' popFak[up_facilitator.DruhVystupu.PomerneRozpocten])
  ''' popFak[up_facilitator.DruhVystupu.Zamestnanec])
  ''' </summary>
  ''' <param name="Typ"></param>
  ''' <returns>Vyzaduje nastavit [OrderByValueAttribute] nad moznost</returns>
  Public Shared Function GetOrderByValueCollection(Typ As Type) As String()
    Dim dict As Dictionary(Of Integer, [Enum]) = New Dictionary(Of Integer, [Enum])()
    Dim List As List(Of String) = New List(Of String)()
    Dim lCap As [Enum]
    Dim OrderBy As Integer?

    For Each lCap In HodnotyEnumu(Typ)
      OrderBy = GetOrderByValue(lCap)
      If (OrderBy.HasValue) Then
        ' OrderBy numbers must be unique within the type, otherwise Add throws.
        dict.Add(OrderBy.Value, lCap)
      End If
    Next

    Dim lCapitem As KeyValuePair(Of Integer, [Enum])
    ' Ascending by OrderBy. For A=3, B=1, C=2 the result is "B", "C", "A"; members without the
    ' attribute are left out.
    For Each lCapitem In dict.OrderBy(Function(x) x.Key)
      List.Add(NazovHodnoty(lCapitem.Value))
    Next

    Return List.ToArray

  End Function

  ''' <summary>
  ''' vracia pocet hodnot enum, ktorý mají description
  ''' </summary>
  ''' <param name="Typ"></param>
  ''' <param name="ChcemVsetky">ak true, vrati pocet vsetkych, inak vrati len tie, ktore maju description</param>
  ''' <returns></returns>
  Public Shared Function GetCount(Typ As Type, ChcemVsetky As Boolean) As Integer
    Dim EnumArray = HodnotyEnumu(Typ)
    Dim Popis As String
    Dim InicPopis As Integer
    Dim Pocet As Integer = EnumArray.Length

    For Each lCap As [Enum] In EnumArray
      ' Passing True makes members without a Description read as empty, so they are not counted.
      ' For example, 5 members with 3 described gives 3, or 5 when ChcemVsetky is set.
      Popis = GetDescription(lCap, True)
      If String.IsNullOrEmpty(Popis) = False Then
        InicPopis += 1
      End If
    Next

    If ChcemVsetky = True Then : Return Pocet : Else : Return InicPopis : End If

  End Function

#Disable Warning CA1062 ' Validate arguments of public methods
  Public Shared Sub FillImageComboBoxWithEnum(ByRef lImageComboBoxEdit As ImageComboBoxEdit, lEnumType As Type)
#Enable Warning CA1062 ' Validate arguments of public methods
    ' Items are appended to the existing ones, so a second call adds every member again. lEnumType
    ' must be an enum or GetNames throws.
    For Each lEnumMember As String In NazvyEnumu(lEnumType)
      lImageComboBoxEdit.Properties.Items.Add(
                           New Controls.ImageComboBoxItem(
                           EnumTranslator.GetTranslation(lEnumType, lEnumMember),
                           [Enum].Parse(lEnumType, lEnumMember)))
    Next
  End Sub


  Public Shared Sub FillRepositoryImageComboBoxWithEnum(ByRef lRepositoryImageComboBoxEdit As RepositoryItemImageComboBox, lEnumType As Type)
    ' Unlike FillImageComboBoxWithEnum, a non-enum type is ignored silently here.
    If lEnumType.IsEnum = False Then Exit Sub
    For Each lEnumMember As String In NazvyEnumu(lEnumType)
      lRepositoryImageComboBoxEdit.Items.Add(
                           New Controls.ImageComboBoxItem(
                           EnumTranslator.GetTranslation(lEnumType, lEnumMember),
                           [Enum].Parse(lEnumType, lEnumMember)))
    Next
  End Sub

  Public Shared Function GetValueFromDescription(enumTyp As Type, description As String) As [Enum]
    Return EnumHelper.GetEnumByText(enumTyp, description)
  End Function

  ''' <summary>
  ''' najde hladany popis zo stringu, a to nadpis, atribut ci jeho cast, nemusí se presne zhodovat
  ''' </summary>
  ''' <param name="in_EnumType">enum typ</param>
  ''' <param name="in_String">zadany hladany retazec</param>
  ''' <returns>vrati hodnotu enumu</returns>
  ''' <remarks>nutna kontrola ci vec vrati alebo nie, kedze nemusí se zhodovat</remarks>
  Public Shared Function GetEnumByText(in_EnumType As Type, in_String As String) As [Enum]

    Dim out_Enum As [Enum] = Nothing

    ' prvotne najde zhodu v description
    Dim ListDescriptionEnum As Dictionary(Of String, [Enum]) = GetListFromEnumByDescription(in_EnumType)
    ' First an exact, case-sensitive match against descriptions, which are member names where no
    ' Description exists.
    Dim pocet As Integer = ListDescriptionEnum.Where(Function(x) x.Key = in_String).Count
    If pocet > 0 Then

      out_Enum = ListDescriptionEnum.Where(Function(x) x.Key = in_String).First.Value

    Else

      Dim List As ArrayList = GetListFromEnum(in_EnumType)

      ' skontroluje, ci hodnota obsahuje zadany retazec alebo cast
      If List.ToArray.Any(Function(x) x.ToString.Contains(in_String)) Then
        ' Reached only if some "[value, description]" text contains in_String. Parse then needs
        ' in_String to be a member name or number; a partial text throws ArgumentException.
        ' Nothing is returned when no entry contains it.
        out_Enum = CType([Enum].Parse(in_EnumType, in_String), [Enum])

      End If

    End If

    ' vrati vysledok
    Return out_Enum

  End Function

  ''' <summary>
  ''' zisti ci dva enumy mają rovnake polozky
  ''' </summary>
  ''' <typeparam name="T1">enum1</typeparam>
  ''' <typeparam name="T2">enum2</typeparam>
  ''' <returns>TRUE, ak má množiny polozky totožné</returns>
  ''' <remarks>::ShareBase.Interface::SETUP::SOFTWARE - KONTROLUJE RESULT PRI ZMENE LICENCIE PRI PROCESE OBNOVY - SPECIALNY PRIPAD</remarks>
  Public Shared Function SuEnumyRovnake(Of T1, T2)() As Boolean
    'first check that we have enums
    If Not GetType(T1).IsEnum OrElse Not GetType(T2).IsEnum Then Return False

    'now check the underlying type
    If System.Enum.GetUnderlyingType(GetType(T1)) IsNot System.Enum.GetUnderlyingType(GetType(T2)) Then Return False

    'compare the number of elements
    Dim items1 = System.Enum.GetNames(GetType(T1))
    ' GetNames lists names sorted by value rather than by declaration, so declaration order alone
    ' does not make the enums differ.
    Dim items2 = System.Enum.GetNames(GetType(T2))
    If items1.Length <> items2.Length Then Return False

    'compare the order
    If Not items1.SequenceEqual(items2) Then Return False

    'compare the values
    For Each item In items1
      'check if the opposite type contains the same name
      If Not [Enum].IsDefined(GetType(T2), item) Then Return False

      'check the value
      Dim val1 = Convert.ToInt64([Enum].Parse(GetType(T1), item))
      ' Values are widened to Int64; a UInt64 value above Int64.MaxValue throws OverflowException.
      Dim val2 = Convert.ToInt64([Enum].Parse(GetType(T2), item))

      If val1 <> val2 Then Return False
    Next

    Return True
  End Function

End Class

<AttributeUsage(AttributeTargets.Field)>
Public Class HladanieTabulkaStlpecAttribute
  Inherits Attribute

  ''' <summary>
  ''' Named Description so that EnumHelper.GetCustomAttribute can read it late-bound.
  ''' </summary>
  Public Description As String


  Public Sub New(Stlpec As String)
    Description = Stlpec

  End Sub



End Class

<AttributeUsage(AttributeTargets.Field)>
Public Class HladanieTabulkaStlpecVariantyAttribute
  Inherits Attribute

  Public Description As String


  Public Sub New(Stlpec As String)
    Description = Stlpec

  End Sub



End Class

<AttributeUsage(AttributeTargets.Field)>
Public Class OrderByValueAttribute
  Inherits Attribute

  ''' <summary>
  ''' Lower numbers come first in GetOrderByValueCollection; each number may appear once per enum.
  ''' </summary>
  Public OrderBy As Integer



  Public Sub New(Hodnota As Integer)
    OrderBy = Hodnota

  End Sub

End Class

#Region "BINDING EnumBindingObjectEnum "

''' <summary>
''' Wrapper for data binding. EnumDescription is recomputed on every read and is Nothing for a null
''' value.
''' </summary>
Public Class EnumBindingObject
  Private mEnumProperty As System.Enum
  Public Property EnumProperty() As System.Enum
    Get
      Return Me.mEnumProperty
    End Get
    Set(ByVal value As System.Enum)
      Me.mEnumProperty = value
    End Set
  End Property

  Public ReadOnly Property EnumDescription() As String
    Get
      Return EnumHelper.GetDescription(Me.mEnumProperty, False)
    End Get
  End Property


  Public Sub New(ByVal enumValue As System.Enum)
    Me.mEnumProperty = enumValue
  End Sub
End Class

#End Region
