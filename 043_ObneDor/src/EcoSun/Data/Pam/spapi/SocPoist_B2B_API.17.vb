' Nested classes of SocPoist_B2B_API form a typed model of a schema description: their property
' names (type, format, required, properties, items, ref) match JSON Schema keywords, so each class
' mirrors one node of that description rather than the business data itself. Container classes
' such as Lightabstractspdocdto or the B2b response classes pair a type string with a PropertiesNN
' object. Each member of that object is a leaf class holding the field's type, plus format where
' one is given. Response wrappers reach their payload through ref strings instead of nesting the
' target classes directly. Every member is a plain auto-property with no logic.
Option Explicit On
Option Strict On

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties30
        ''' <summary>
        ''' Each field is typed by its own leaf class, so renaming or retyping a schema field means
        ''' changing both the property and its class.
        ''' </summary>
        Public Property stav_akceptovania As Stav_Akceptovania2
        Public Property stav_spracovania As Stav_Spracovania2
        Public Property datum_spracovania As Datum_Spracovania
        Public Property owner As Owner1
    End Class

    Public Class Cislo_Dokumentu_Ezu2
        Public Property type As String
    End Class

    ''' <summary>
    ''' Format sits beside type as a separate string, and nothing here checks that the pair is
    ''' consistent or that either one is set.
    ''' </summary>
    Public Class Datum_Vzniku_Pp
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datum_Zaniku_Pp
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typ_Eldp
        Public Property type As String
    End Class

    Public Class Rodne_Cislo1
        Public Property type As String
    End Class

    Public Class Datum_Prijatia_Ezu1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Vstup1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Stav_Akceptovania2
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Stav_Spracovania2
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datum_Spracovania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Owner1
        Public Property type As String
    End Class

    Public Class B2bgenericresponselistlightabstractspdocdto
        ''' <summary>
        ''' Required is a single String, not a collection, so it holds one value exactly as given
        ''' rather than separate entries.
        ''' </summary>
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties31
    End Class

    Public Class Properties31
        Public Property responseData As Responsedata13
        Public Property info As Info24
    End Class

    ''' <summary>
    ''' Pairing type with items describes an array: the element schema is not nested but named
    ''' through the ref string in Items12.
    ''' </summary>
    Public Class Responsedata13
        Public Property type As String
        Public Property items As Items12
    End Class

    Public Class Items12
        Public Property ref As String
    End Class

    Public Class Info24
        Public Property ref As String
    End Class

    Public Class Lightabstractspdocdto
        Public Property type As String
        Public Property properties As Properties32
    End Class

    ''' <summary>
    ''' Six fields of the light document, and verifyRegisterNumErrors uses the same type-plus-format
    ''' leaf shape as the two status fields.
    ''' </summary>
    Public Class Properties32
        Public Property cisloDokumentuEzu As Cislodokumentuezu1
        Public Property typVykazu As Typvykazu
        Public Property vykazObdobie As Vykazobdobie
        Public Property stavAkceptovania As Stavakceptovania
        Public Property stavSpracovania As Stavspracovania
        Public Property verifyRegisterNumErrors As Verifyregisternumerrors
    End Class

    Public Class Cislodokumentuezu1
        Public Property type As String
    End Class

    Public Class Typvykazu
        Public Property type As String
    End Class

    Public Class Vykazobdobie
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Stavakceptovania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Stavspracovania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Verifyregisternumerrors
        Public Property type As String
        Public Property format As String
    End Class

    Public Class B2bgenericresponsevykazpoistnehoprispevkovdbdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties33
    End Class

    Public Class Properties33
        Public Property responseData As Responsedata14
        Public Property info As Info25
    End Class

    ''' <summary>
    ''' Unlike Responsedata13, this carries only ref, so the payload is one referenced schema rather
    ''' than a list of them.
    ''' </summary>
    Public Class Responsedata14
        Public Property ref As String
    End Class

    Public Class Info25
        Public Property ref As String
    End Class

    Public Class Lightezudokumentstatdto
        Public Property type As String
        Public Property properties As Properties34
    End Class

    ''' <summary>
    ''' Ten field schemas, and Id1 below carries type and format like the date and status leaves.
    ''' </summary>
    Public Class Properties34
        Public Property id As Id1
        Public Property cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu3
        Public Property typ_dokumentu As Typ_Dokumentu
        Public Property kategoria As Kategoria
        Public Property typ_stat As Typ_Stat
        Public Property pocet As Pocet
        Public Property popis As Popis
        Public Property ssn As Ssn
        Public Property pobocka As Pobocka1
        Public Property datum_vytvorenia As Datum_Vytvorenia
    End Class

    Public Class Id1
        Public Property type As String
        Public Property format As String
    End Class

End Class
End Namespace
