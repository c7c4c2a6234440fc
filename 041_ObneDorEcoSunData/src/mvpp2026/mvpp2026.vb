' Serialization classes for an XML document in the mvpp2026 namespace, holding amounts for several
' contribution kinds and a bank account. Each class is a plain holder whose properties read and
' write one backing field, and XmlSerializer maps each property name to an element of the same
' name. The UP, GP and Rfs kinds carry both a Zamtel and a Zamnec amount, Osp carries only a
' Zamnec amount, and Pfp only a Zamtel amount. For the three pairs, a Specified flag decides
' whether the optional Zamnec element is written.
Namespace mvpp2026

  ''' <summary>
  ''' AnonymousType means the schema declares this shape inline inside its parent element, so it has
  ''' no type name of its own in the XML.
  ''' </summary>
  <System.Serializable(),
   System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1590.0"),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
  Public Class PoistneUhrnTypeUP

    ''' <summary>
    ''' This amount has no Specified flag, so it is always serialized, and it is written as 0 when
    ''' never set.
    ''' </summary>
    Private upZamtelField As Decimal

    Private upZamnecField As Decimal

    ''' <summary>
    ''' Backs upZamnecSpecified. It is false by default, so a new object leaves upZamnec out.
    ''' </summary>
    Private upZamnecFieldSpecified As Boolean

    Public Property upZamtel() As Decimal
      Get
        Return Me.upZamtelField
      End Get
      Set(value As Decimal)
        Me.upZamtelField = value
      End Set
    End Property

    Public Property upZamnec() As Decimal
      Get
        Return Me.upZamnecField
      End Get
      Set(value As Decimal)
        Me.upZamnecField = value
      End Set
    End Property

    ''' <summary>
    ''' XmlSerializer finds this flag by its name. When it is false, upZamnec is left out of the
    ''' output. When reading, the flag is set true if the element is present. Setting upZamnec alone
    ''' does not turn the flag on.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()>
    Public Property upZamnecSpecified() As Boolean
      Get
        Return Me.upZamnecFieldSpecified
      End Get
      Set(value As Boolean)
        Me.upZamnecFieldSpecified = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same layout and Specified rule as PoistneUhrnTypeUP, applied to the gp amounts.
  ''' </summary>
  <System.Serializable(),
   System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1590.0"),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
  Public Class PoistneUhrnTypeGP

    Private gpZamtelField As Decimal

    Private gpZamnecField As Decimal

    Private gpZamnecFieldSpecified As Boolean

    Public Property gpZamtel() As Decimal
      Get
        Return Me.gpZamtelField
      End Get
      Set(value As Decimal)
        Me.gpZamtelField = value
      End Set
    End Property

    Public Property gpZamnec() As Decimal
      Get
        Return Me.gpZamnecField
      End Get
      Set(value As Decimal)
        Me.gpZamnecField = value
      End Set
    End Property

    ''' <summary>
    ''' Must be set true together with gpZamnec, or the value is dropped from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()>
    Public Property gpZamnecSpecified() As Boolean
      Get
        Return Me.gpZamnecFieldSpecified
      End Get
      Set(value As Boolean)
        Me.gpZamnecFieldSpecified = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same layout again, for the rfs amounts.
  ''' </summary>
  <System.Serializable(),
   System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1590.0"),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
  Public Class PoistneUhrnTypeRfs

    Private rfsZamtelField As Decimal

    Private rfsZamnecField As Decimal

    Private rfsZamnecFieldSpecified As Boolean

    Public Property rfsZamtel() As Decimal
      Get
        Return Me.rfsZamtelField
      End Get
      Set(value As Decimal)
        Me.rfsZamtelField = value
      End Set
    End Property

    Public Property rfsZamnec() As Decimal
      Get
        Return Me.rfsZamnecField
      End Get
      Set(value As Decimal)
        Me.rfsZamnecField = value
      End Set
    End Property

    ''' <summary>
    ''' Same rule: rfsZamnec is written only while this flag is true.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()>
    Public Property rfsZamnecSpecified() As Boolean
      Get
        Return Me.rfsZamnecFieldSpecified
      End Get
      Set(value As Boolean)
        Me.rfsZamnecFieldSpecified = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Holds a single Zamnec amount with no Specified flag, so ospZamnec is always written.
  ''' </summary>
  <System.Serializable(),
   System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1590.0"),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
  Public Class PoistneUhrnTypeOsp

    Private ospZamnecField As Decimal

    Public Property ospZamnec() As Decimal
      Get
        Return Me.ospZamnecField
      End Get
      Set(value As Decimal)
        Me.ospZamnecField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Holds a single Zamtel amount, which is always written and is 0 when unset.
  ''' </summary>
  <System.Serializable(),
   System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1590.0"),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlType(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
  Public Class PoistneUhrnTypePfp

    Private pfpZamtelField As Decimal

    Public Property pfpZamtel() As Decimal
      Get
        Return Me.pfpZamtelField
      End Get
      Set(value As Decimal)
        Me.pfpZamtelField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Declared without AnonymousType, so it maps to a named type in the schema rather than an inline
  ''' one.
  ''' </summary>
  <System.Serializable(),
   System.CodeDom.Compiler.GeneratedCode("xsd", "4.6.1590.0"),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
  Public Class UcetType

    ''' <summary>
    ''' Defaults to Nothing. XmlSerializer writes no element for a Nothing string, so an unset iban
    ''' does not appear in the output.
    ''' </summary>
    Private ibanField As String

    Public Property iban() As String
      Get
        Return Me.ibanField
      End Get
      Set(value As String)
        Me.ibanField = value
      End Set
    End Property
  End Class

End Namespace
