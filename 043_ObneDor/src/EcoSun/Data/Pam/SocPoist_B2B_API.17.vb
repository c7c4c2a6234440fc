' Nested model classes mirror the shape of a JSON Schema or OpenAPI definitions section, so that
' schema text can be mapped onto typed objects. Each DTO description pairs a type string with a
' properties object. Each slot in that properties object holds only the schema's type string, plus
' a format string where the schema has one, and never a runtime value. Links between schemas stay
' as raw ref strings and are not resolved here. Numbered class names give each schema position its
' own type, even where shapes coincide, as with the many type-plus-format classes.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

#Region "Model"

    ''' <summary>
    ''' Holds only a ref string that points at another definition, and following that reference is
    ''' left to whoever reads it.
    ''' </summary>
    Public Class Info23
        Public Property ref() As String
    End Class

    ''' <summary>
    ''' Describes one DTO schema, where type holds the schema kind and properties holds one
    ''' descriptor per field.
    ''' </summary>
    Public Class Lightabstractspdocdto
        Public Property type() As String
        Public Property properties() As Properties28
    End Class

    Public Class Properties28
        ''' <summary>
        ''' A descriptor with only type carries no format. One with format adds a refinement string
        ''' to the base type.
        ''' </summary>
        Public Property cisloDokumentuEzu() As Cislodokumentuezu1
        Public Property typVykazu() As Typvykazu
        Public Property vykazObdobie() As Vykazobdobie
        Public Property stavAkceptovania() As Stavakceptovania
        Public Property stavSpracovania() As Stavspracovania
        Public Property verifyRegisterNumErrors() As Verifyregisternumerrors
    End Class

    Public Class Cislodokumentuezu1
        Public Property type() As String
    End Class

    Public Class Typvykazu
        Public Property type() As String
    End Class

    Public Class Vykazobdobie
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Stavakceptovania
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Stavspracovania
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Verifyregisternumerrors
        Public Property type() As String
        Public Property format() As String
    End Class

    ''' <summary>
    ''' Wrapper schema whose two properties, in Properties29, are both references, so its content is
    ''' described only through other definitions.
    ''' </summary>
    Public Class B2bgenericresponsevykazpoistnehoprispevkovdbdto
        Public Property required() As String
        Public Property type() As String
        Public Property properties() As Properties29
    End Class

    Public Class Properties29
        ''' <summary>
        ''' Both responseData and info are ref-only, so this object records where the payload and
        ''' info schemas live rather than their fields.
        ''' </summary>
        Public Property responseData() As Responsedata8
        Public Property info() As Info24
    End Class

    Public Class Responsedata8
        Public Property ref() As String
    End Class

    Public Class Info24
        Public Property ref() As String
    End Class

    Public Class Lightezudokumentstatdto
        Public Property type() As String
        Public Property properties() As Properties30
    End Class

    Public Class Properties30
        ''' <summary>
        ''' Snake_case names are kept exactly, so name-based binding matches the schema keys as
        ''' written.
        ''' </summary>
        Public Property id() As Id1
        Public Property cislo_dokumentu_ezu() As Cislo_Dokumentu_Ezu3
        Public Property typ_dokumentu() As Typ_Dokumentu
        Public Property kategoria() As Kategoria
        Public Property typ_stat() As Typ_Stat
        Public Property pocet() As Pocet
        Public Property popis() As Popis
        Public Property ssn() As Ssn
        Public Property pobocka() As Pobocka1
        Public Property datum_vytvorenia() As Datum_Vytvorenia
    End Class

    Public Class Id1
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Cislo_Dokumentu_Ezu3
        Public Property type() As String
    End Class

    Public Class Typ_Dokumentu
        Public Property type() As String
    End Class

    Public Class Kategoria
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Typ_Stat
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Pocet
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Popis
        Public Property type() As String
    End Class

    Public Class Ssn
        Public Property type() As String
    End Class

    Public Class Pobocka1
        Public Property type() As String
    End Class

    Public Class Datum_Vytvorenia
        Public Property type() As String
        Public Property format() As String
    End Class

    Public Class Pjcpobockadto
        Public Property type() As String
        Public Property properties() As Properties31
    End Class

    Partial Public Class Properties31
        ''' <summary>
        ''' Every field is its own descriptor class, following the same per-property pattern as the
        ''' other Properties classes.
        ''' </summary>
        Public Property id() As Id2
        Public Property kod2() As Kod2
        Public Property kod3() As Kod3
        Public Property nazov() As Nazov1
        Public Property nazovUn() As Nazovun
        Public Property obec() As Obec
        Public Property orCislo() As Orcislo
        Public Property psc() As Psc1
    End Class

#End Region

End Class
End Namespace
