' Holds a tree of plain data objects shaped like schema descriptions, in which each field of a
' record is an object carrying a type string and, for some fields, a format string. Two wrapper
' classes each pair a required string and a type string with a properties object. That object's
' responseData holds a type plus an items object that points elsewhere by a ref string, and its
' info holds a ref string alone. Every class here only stores and returns what it is given, so
' nothing validates, parses or resolves the strings. Every field starts as Nothing, so readers
' must check each level before going deeper, and no member depends on call order or on state
' shared between instances.
Imports System.Xml.Serialization

Imports ObneDor.Fw.Data


Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

  ''' <summary>
  ''' Groups eight field descriptors, one object per field. A read such as icpv.type needs two
  ''' Nothing checks, one for the icpv object and one for its type string, because neither is filled
  ''' in by this class.
  ''' </summary>
  Public Class Properties24
    ''' <summary>
    ''' The descriptor fields below are all class references, so a setter stores the caller's
    ''' instance itself, and later changes made through that instance show up here too.
    ''' </summary>
    Private _id As Id
    Private _typ_roly As Typ_Roly1
    Private _datum_ukoncenia As Datum_Ukoncenia1
    Private _datum_zaciatku As Datum_Zaciatku1
    Private _icz_rola_suvis As Icz_Rola_Suvis
    Private _kurzarbeit As Kurzarbeit
    Private _rodne_cislo As Rodne_Cislo
    Private _icpv As Icpv1
    ''' <summary>
    ''' Id carries both type and format, while Typ_Roly1 carries type only. Whether a field gets a
    ''' format is therefore fixed by the class chosen for its property, not by any data.
    ''' </summary>
    Public Property id() As Id
      Get
        Return Me._id
      End Get
      Set(ByVal value As Id)
        ' Value and value name the same parameter because Visual Basic identifiers ignore case.
        ' The same holds in every setter in this file.
        Me._id = Value
      End Set
    End Property
    Public Property typ_roly() As Typ_Roly1
      Get
        Return Me._typ_roly
      End Get
      Set(ByVal value As Typ_Roly1)
        Me._typ_roly = Value
      End Set
    End Property
    Public Property datum_ukoncenia() As Datum_Ukoncenia1
      Get
        Return Me._datum_ukoncenia
      End Get
      Set(ByVal value As Datum_Ukoncenia1)
        Me._datum_ukoncenia = Value
      End Set
    End Property
    Public Property datum_zaciatku() As Datum_Zaciatku1
      Get
        Return Me._datum_zaciatku
      End Get
      Set(ByVal value As Datum_Zaciatku1)
        Me._datum_zaciatku = Value
      End Set
    End Property
    Public Property icz_rola_suvis() As Icz_Rola_Suvis
      Get
        Return Me._icz_rola_suvis
      End Get
      Set(ByVal value As Icz_Rola_Suvis)
        Me._icz_rola_suvis = Value
      End Set
    End Property
    Public Property kurzarbeit() As Kurzarbeit
      Get
        Return Me._kurzarbeit
      End Get
      Set(ByVal value As Kurzarbeit)
        Me._kurzarbeit = Value
      End Set
    End Property
    ''' <summary>
    ''' Typed as Rodne_Cislo, not the same-shaped Rodne_Cislo1 used by Properties26. The two are
    ''' unrelated types, so an instance of one cannot be assigned to the other's property without
    ''' copying its type string across by hand.
    ''' </summary>
    Public Property rodne_cislo() As Rodne_Cislo
      Get
        Return Me._rodne_cislo
      End Get
      Set(ByVal value As Rodne_Cislo)
        Me._rodne_cislo = Value
      End Set
    End Property
    Public Property icpv() As Icpv1
      Get
        Return Me._icpv
      End Get
      Set(ByVal value As Icpv1)
        Me._icpv = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Two free strings with no check that format suits type. An empty string and Nothing are both
  ''' stored exactly as given.
  ''' </summary>
  Public Class Id
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Has only a type string. Code that reads a format from every descriptor must handle classes
  ''' like this one, which have no such member.
  ''' </summary>
  Public Class Typ_Roly1
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same members as Datum_Zaciatku1 yet a separate class with no shared base or interface. Code
  ''' that treats both dates alike needs two overloads or a manual copy between them.
  ''' </summary>
  Public Class Datum_Ukoncenia1
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  Public Class Datum_Zaciatku1
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Type-only descriptor, just like Kurzarbeit, Rodne_Cislo and Icpv1 below. Each is still its own
  ''' class, so none can stand in for another.
  ''' </summary>
  Public Class Icz_Rola_Suvis
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  Public Class Kurzarbeit
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  Public Class Rodne_Cislo
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  Public Class Icpv1
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Wraps a list response description, with required and type as plain strings beside properties,
  ''' which leads on to responseData and info. required is a single String kept exactly as assigned,
  ''' and nothing splits it into names.
  ''' </summary>
  Public Class B2bgenericresponselistprehladeldpdto
    Private _required As String
    Private _type As String
    ''' <summary>
    ''' Assigning a Properties25 stores the reference. Two wrappers given the same instance share
    ''' it, and a change made through one is seen through the other.
    ''' </summary>
    Private _properties As Properties25
    Public Property required() As String
      Get
        Return Me._required
      End Get
      Set(ByVal value As String)
        Me._required = Value
      End Set
    End Property
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property properties() As Properties25
      Get
        Return Me._properties
      End Get
      Set(ByVal value As Properties25)
        Me._properties = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Pairs the list part, responseData, with the info part. Both start as Nothing, and either may
  ''' be set without the other.
  ''' </summary>
  Public Class Properties25
    Private _responseData As Responsedata6
    Private _info As Info22
    Public Property responseData() As Responsedata6
      Get
        Return Me._responseData
      End Get
      Set(ByVal value As Responsedata6)
        Me._responseData = Value
      End Set
    End Property
    Public Property info() As Info22
      Get
        Return Me._info
      End Get
      Set(ByVal value As Info22)
        Me._info = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' type describes the response data as a whole, while items describes each element only by a ref
  ''' string, not by an embedded object. Nothing here maps that ref to Prehladeldpdto or to any
  ''' other class.
  ''' </summary>
  Public Class Responsedata6
    Private _type As String
    Private _items As Items11
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property items() As Items11
      Get
        Return Me._items
      End Get
      Set(ByVal value As Items11)
        Me._items = Value
      End Set
    End Property
  End Class

  Public Class Items11
    ''' <summary>
    ''' Only a string is stored, so a ref that names nothing is kept as readily as a valid one.
    ''' </summary>
    Private _ref As String
    Public Property ref() As String
      Get
        Return Me._ref
      End Get
      Set(ByVal value As String)
        Me._ref = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same single ref member as Items11 but a distinct type. It cannot be passed where an Items11 is
  ''' expected.
  ''' </summary>
  Public Class Info22
    Private _ref As String
    Public Property ref() As String
      Get
        Return Me._ref
      End Get
      Set(ByVal value As String)
        Me._ref = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Describes one record of the list as a type string plus a Properties26 holding eleven field
  ''' descriptors. It is reached from the wrapper only through the items ref string, never through a
  ''' typed property.
  ''' </summary>
  Public Class Prehladeldpdto
    Private _type As String
    Private _properties As Properties26
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property properties() As Properties26
      Get
        Return Me._properties
      End Get
      Set(ByVal value As Properties26)
        Me._properties = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Of the eleven descriptor classes used here, seven carry a format beside type and four carry
  ''' type only: Cislo_Dokumentu_Ezu2, Typ_Eldp, Rodne_Cislo1 and Owner1. Adding a format to one of
  ''' those four means adding a member to its class, not just setting a value.
  ''' </summary>
  Public Class Properties26
    Private _cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu2
    Private _datum_vzniku_pp As Datum_Vzniku_Pp
    Private _datum_zaniku_pp As Datum_Zaniku_Pp
    Private _typ_eldp As Typ_Eldp
    Private _rodne_cislo As Rodne_Cislo1
    Private _datum_prijatia_ezu As Datum_Prijatia_Ezu1
    Private _vstup As Vstup1
    Private _stav_akceptovania As Stav_Akceptovania2
    Private _stav_spracovania As Stav_Spracovania2
    Private _datum_spracovania As Datum_Spracovania
    ''' <summary>
    ''' Owner1 holds only a type string.
    ''' </summary>
    Private _owner As Owner1
    Public Property cislo_dokumentu_ezu() As Cislo_Dokumentu_Ezu2
      Get
        Return Me._cislo_dokumentu_ezu
      End Get
      Set(ByVal value As Cislo_Dokumentu_Ezu2)
        Me._cislo_dokumentu_ezu = Value
      End Set
    End Property
    Public Property datum_vzniku_pp() As Datum_Vzniku_Pp
      Get
        Return Me._datum_vzniku_pp
      End Get
      Set(ByVal value As Datum_Vzniku_Pp)
        Me._datum_vzniku_pp = Value
      End Set
    End Property
    Public Property datum_zaniku_pp() As Datum_Zaniku_Pp
      Get
        Return Me._datum_zaniku_pp
      End Get
      Set(ByVal value As Datum_Zaniku_Pp)
        Me._datum_zaniku_pp = Value
      End Set
    End Property
    Public Property typ_eldp() As Typ_Eldp
      Get
        Return Me._typ_eldp
      End Get
      Set(ByVal value As Typ_Eldp)
        Me._typ_eldp = Value
      End Set
    End Property
    Public Property rodne_cislo() As Rodne_Cislo1
      Get
        Return Me._rodne_cislo
      End Get
      Set(ByVal value As Rodne_Cislo1)
        Me._rodne_cislo = Value
      End Set
    End Property
    Public Property datum_prijatia_ezu() As Datum_Prijatia_Ezu1
      Get
        Return Me._datum_prijatia_ezu
      End Get
      Set(ByVal value As Datum_Prijatia_Ezu1)
        Me._datum_prijatia_ezu = Value
      End Set
    End Property
    Public Property vstup() As Vstup1
      Get
        Return Me._vstup
      End Get
      Set(ByVal value As Vstup1)
        Me._vstup = Value
      End Set
    End Property
    ''' <summary>
    ''' Stav_Akceptovania2 and Stav_Spracovania2 have the same members but stay separate types.
    ''' Putting one where the other is expected is rejected when the code is compiled, not at run
    ''' time.
    ''' </summary>
    Public Property stav_akceptovania() As Stav_Akceptovania2
      Get
        Return Me._stav_akceptovania
      End Get
      Set(ByVal value As Stav_Akceptovania2)
        Me._stav_akceptovania = Value
      End Set
    End Property
    Public Property stav_spracovania() As Stav_Spracovania2
      Get
        Return Me._stav_spracovania
      End Get
      Set(ByVal value As Stav_Spracovania2)
        Me._stav_spracovania = Value
      End Set
    End Property
    Public Property datum_spracovania() As Datum_Spracovania
      Get
        Return Me._datum_spracovania
      End Get
      Set(ByVal value As Datum_Spracovania)
        Me._datum_spracovania = Value
      End Set
    End Property
    Public Property owner() As Owner1
      Get
        Return Me._owner
      End Get
      Set(ByVal value As Owner1)
        Me._owner = Value
      End Set
    End Property
  End Class

  Public Class Cislo_Dokumentu_Ezu2
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  Public Class Datum_Vzniku_Pp
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  Public Class Datum_Zaniku_Pp
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  Public Class Typ_Eldp
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  Public Class Rodne_Cislo1
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  Public Class Datum_Prijatia_Ezu1
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Vstup1 carries a format as well as a type, unlike the type-only descriptors in this record.
  ''' </summary>
  Public Class Vstup1
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  Public Class Stav_Akceptovania2
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  Public Class Stav_Spracovania2
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same two members as the other dated descriptors in Properties26. It is still a separate class,
  ''' so it shares no conversion code with them.
  ''' </summary>
  Public Class Datum_Spracovania
    Private _type As String
    Private _format As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property format() As String
      Get
        Return Me._format
      End Get
      Set(ByVal value As String)
        Me._format = Value
      End Set
    End Property
  End Class

  Public Class Owner1
    Private _type As String
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Same layout as B2bgenericresponselistprehladeldpdto but built from Properties27, Responsedata7
  ''' and Info23. The two wrappers share no types below the top level, so one strongly typed method
  ''' cannot accept both.
  ''' </summary>
  Public Class B2bgenericresponselistlightabstractspdocdto
    Private _required As String
    Private _type As String
    Private _properties As Properties27
    Public Property required() As String
      Get
        Return Me._required
      End Get
      Set(ByVal value As String)
        Me._required = Value
      End Set
    End Property
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property properties() As Properties27
      Get
        Return Me._properties
      End Get
      Set(ByVal value As Properties27)
        Me._properties = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' info is typed Info23, not Info22. Moving an info object from the other wrapper means creating
  ''' a new Info23 and copying ref.
  ''' </summary>
  Public Class Properties27
    Private _responseData As Responsedata7
    Private _info As Info23
    Public Property responseData() As Responsedata7
      Get
        Return Me._responseData
      End Get
      Set(ByVal value As Responsedata7)
        Me._responseData = Value
      End Set
    End Property
    Public Property info() As Info23
      Get
        Return Me._info
      End Get
      Set(ByVal value As Info23)
        Me._info = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Mirrors Responsedata6, with items typed Items12. Its type string and items ref are stored
  ''' independently, so a list type with a missing items object is kept as given.
  ''' </summary>
  Public Class Responsedata7
    Private _type As String
    Private _items As Items12
    Public Property type() As String
      Get
        Return Me._type
      End Get
      Set(ByVal value As String)
        Me._type = Value
      End Set
    End Property
    Public Property items() As Items12
      Get
        Return Me._items
      End Get
      Set(ByVal value As Items12)
        Me._items = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Like Items11 it carries just a ref string, which nothing in these classes checks or follows.
  ''' </summary>
  Public Class Items12
    Private _ref As String
    Public Property ref() As String
      Get
        Return Me._ref
      End Get
      Set(ByVal value As String)
        Me._ref = Value
      End Set
    End Property
  End Class

End Class
End Namespace
