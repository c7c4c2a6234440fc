' Property-only classes that describe fields as a tree: a descriptor holds a type string,
' sometimes a format string, or a ref string in place of a type. Pjcpobockadto and Pobockadto are
' the two containers, and each pairs a type string with a properties object. That object has one
' descriptor member per field. No methods run here, so there is no shared state or required call
' order, and every value comes from whatever code sets these properties.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

#Region "Cislo_Dokumentu_Ezu3"
    ''' <summary>
    ''' Carries only a type string, so a descriptor of this class cannot record a format the way
    ''' Kategoria or Datum_Vytvorenia can.
    ''' </summary>
    Public Class Cislo_Dokumentu_Ezu3
        Public Property type As String
    End Class
#End Region

#Region "Typ_Dokumentu"
    Public Class Typ_Dokumentu
        Public Property type As String
    End Class
#End Region

#Region "Kategoria"
    ''' <summary>
    ''' Kategoria, Typ_Stat, Pocet, Datum_Vytvorenia and Id2 share this type-plus-format shape but
    ''' are separate classes, so an instance of one cannot be assigned where another is expected.
    ''' </summary>
    Public Class Kategoria

        Public Property type As String
        Public Property format As String

    End Class
#End Region

#Region "Typ_Stat"
    Public Class Typ_Stat
        Public Property type As String
        Public Property format As String

    End Class
#End Region

#Region "Pocet"
    Public Class Pocet
        Public Property type As String
        Public Property format As String

    End Class
#End Region


#Region "Popis"
    Public Class Popis
        Public Property type As String
    End Class

#End Region

#Region "Ssn"
    Public Class Ssn
        Public Property type As String
    End Class
#End Region

#Region "Pobocka1"
    Public Class Pobocka1

        Public Property type As String
    End Class
#End Region

#Region "Datum_Vytvorenia"

    Public Class Datum_Vytvorenia
        Public Property type As String
        Public Property format As String

    End Class

#End Region

#Region "Pjcpobockadto"
    ''' <summary>
    ''' A null properties leaves the container with a type but no field descriptors at all.
    ''' </summary>
    Public Class Pjcpobockadto
        Public Property type As String
        Public Property properties As Properties35
    End Class
    ''' <summary>
    ''' Most members hold a type-only or type-plus-format descriptor, but nadradenaOrgZlozka holds a
    ''' ref string and orgZlozkaSet holds a collection descriptor, so readers must handle each
    ''' member's own shape.
    ''' </summary>
    Public Class Properties35

        Public Property id As Id2
        Public Property kod2 As Kod2
        Public Property kod3 As Kod3
        Public Property nazov As Nazov1
        Public Property nazovUn As Nazovun
        Public Property obec As Obec
        Public Property orCislo As Orcislo
        Public Property psc As Psc1
        Public Property supCislo As Supcislo
        Public Property ucetVub As Ucetvub
        Public Property ucetSp As Ucetsp
        Public Property idVoj As Idvoj
        Public Property xmlAdresar As Xmladresar
        Public Property ulica As Ulica1
        Public Property nadradenaOrgZlozka As Nadradenaorgzlozka
        Public Property orgZlozkaSet As Orgzlozkaset
        Public Property key As Key

    End Class

    Public Class Id2
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Kod2
        Public Property type As String

    End Class

    Public Class Kod3
        Public Property type As String

    End Class

    Public Class Nazov1

        Public Property type As String
    End Class
    Public Class Nazovun

        Public Property type As String
    End Class

    Public Class Obec

        Public Property type As String
    End Class
    Public Class Orcislo
        Public Property type As String
    End Class

    Public Class Psc1
        Public Property type As String

    End Class
    Public Class Supcislo
        Public Property type As String
    End Class

    Public Class Ucetvub
        Public Property type As String
    End Class
    Public Class Ucetsp
        Public Property type As String
    End Class

    Public Class Idvoj
        Public Property type As String
    End Class
    Public Class Xmladresar

        Public Property type As String
    End Class
    Public Class Ulica1
        Public Property type As String

    End Class
    Public Class Nadradenaorgzlozka

        ''' <summary>
        ''' Has a reference string instead of a type, so this field's shape is whatever the string
        ''' points to rather than something stated here.
        ''' </summary>
        Public Property ref As String

    End Class
    ''' <summary>
    ''' Describes a collection whose element descriptor is items, itself a ref; uniqueItems is False
    ''' unless set, as an unset Boolean defaults in VB.
    ''' </summary>
    Public Class Orgzlozkaset
        Public Property uniqueItems As Boolean
        Public Property type As String
        Public Property items As Items13
    End Class
    Public Class Items13

        Public Property ref As String

    End Class

    Public Class Key
        Public Property type As String
    End Class

#End Region

#Region "Pobockadto"
    ''' <summary>
    ''' Same container layout as Pjcpobockadto, but its Properties36 members are different
    ''' descriptor classes, so the two cannot be swapped.
    ''' </summary>
    Public Class Pobockadto
        Public Property type As String
        Public Property properties As Properties36

    End Class
    Public Class Properties36
        Public Property kodPobocky As Kodpobocky
        Public Property pjcPobocka As Pjcpobocka
        Public Property enumerations As Enumerations
        Public Property pobockaPscObec As Pobockapscobec
        Public Property pobockaKod3 As Pobockakod3
        Public Property pobockaOrCislo As Pobockaorcislo
        Public Property pobockaUlica As Pobockaulica
        Public Property pobockaKod2 As Pobockakod2
        Public Property pobockaNazov As Pobockanazov
        Public Property pobockaObec As Pobockaobec
        Public Property pobockaSupCislo As Pobockasupcislo

    End Class
    Public Class Kodpobocky
        Public Property type As String
    End Class

    Partial Public Class Pjcpobocka
        Public Property ref As String
    End Class

#End Region


End Class
End Namespace
