Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices

''' <summary>
''' The attribute is chosen by the UI culture's LCID. Slovak (1051) reads DescriptionAttribute and
''' neutral English (9) reads DescriptionEN. Any other culture, including en-US (1033), returns the
''' member name.
''' </summary>
Public Class EnumTranslator
  Public Shared Function GetTranslation(Of T)(lValue As Object) As String
    Dim rv As String = String.Empty
    ' The value's first declared name: a value with several names keeps the captions of that member.
    Dim lMemberInf = GetType(T).GetMember(If(TypeOf lValue Is [Enum], NazovHodnoty(CType(lValue, [Enum])), CStr(lValue))).firstordefault
    Select Case My.Application.Culture.LCID
      Case 1051 ' sk-SK
        rv = CType(lMemberInf.GetCustomAttributes(GetType(DescriptionAttribute), true).firstordefault, DescriptionAttribute).Description
      Case 9 ' en
        rv = CType(lMemberInf.GetCustomAttributes(GetType(DescriptionEN), True).firstordefault, DescriptionEN).Description
    End Select


    If (String.IsNullOrEmpty(rv)) Then
      ' ak nieje DescriptionEN, tak len vratime jeho CStr nazvu
      rv = CType(lValue, String)
    End If
    Return rv
  End Function


  Public Shared Function GetTranslation(lEnumType As Type, lValue As String) As String
    Dim rv As String = String.Empty
    ' A second name of a value reads the captions of the value's first declared member.
    Dim lMemberInf = lEnumType.GetMember(If(lEnumType.IsEnum AndAlso [Enum].IsDefined(lEnumType, lValue), NazovHodnoty(CType([Enum].Parse(lEnumType, lValue), [Enum])), lValue)).firstordefault
    Select Case My.Application.Culture.LCID
      Case 1051 ' sk-SK
        ' A member without the attribute yields Nothing here, which then falls back to the name.
        rv = CType(lMemberInf.GetCustomAttributes(GetType(DescriptionAttribute), true).firstordefault, DescriptionAttribute)?.Description
      Case 9 ' en
        rv = CType(lMemberInf.GetCustomAttributes(GetType(DescriptionEN), True).firstordefault, DescriptionEN)?.Description
    End Select


    If (String.IsNullOrEmpty(rv)) Then
      ' ak nieje DescriptionEN, tak len vratime povodny retazec
      rv = lValue
    End If
    Return rv
  End Function

End Class

''' <summary>
''' English caption read by EnumTranslator when the culture LCID is 9.
''' </summary>
Public Class DescriptionEN
  Inherits Attribute
  Implements IDescriptionML(of String)

  Private _description As String
  public ReadOnly Property Description As String Implements IDescriptionML(Of String).Description
    get
      Return _description
    End get
    
  End Property

  ''' <summary>
  ''' With no argument the caption is given as the named argument text:=.
  ''' </summary>
  Public Sub New()
  End Sub

  Public Property text As String
    Get
      Return _description
    End Get
    Set(value As String)
      _description = value
    End Set
  End Property

  public sub New(lDescription As String)
    _description = lDescription
           
  End sub
End Class
