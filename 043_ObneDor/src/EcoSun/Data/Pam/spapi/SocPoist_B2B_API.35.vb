' Defines plain data classes nested inside SocPoist_B2B_API, whose property names mirror JSON
' Schema keywords such as type, additionalProperties, items and ref. Four classes share one shape:
' Fos, Foroles, Roleinterrupts and Roleexclusions each hold a type and an additionalProperties
' object. That object holds a type and an items object, which carries a single ref string. The
' other classes hold only a type string, except Pobockaenumerations, whose items object also holds
' just a type. No class has logic, validation or shared state, so values move in and out only
' through the auto-properties.
Namespace EcoSun.Data.Pam.spapi

Partial Public Class SocPoist_B2B_API
    Partial Public Class Fos

        ''' <summary>
        ''' Auto-property with no initializer, so it stays Nothing until a caller or serializer
        ''' assigns it, and nothing here checks its value.
        ''' </summary>
        Public Property type As String

        ''' <summary>
        ''' Links to the second level of the chain. A Fos created with New has this as Nothing, so
        ''' code reaching down to items.ref must check each level for Nothing.
        ''' </summary>
        Public Property additionalProperties As Additionalproperties

    End Class

    ''' <summary>
    ''' Used only by Fos. The Foroles, Roleinterrupts and Roleexclusions chains each get their own
    ''' numbered copy with the same shape, so any change to this level's structure has to be
    ''' repeated in all four.
    ''' </summary>
    Public Class Additionalproperties

        Public Property type As String

        ''' <summary>
        ''' Typed as a single Items22 rather than a collection, so each instance holds exactly one
        ''' items object or Nothing.
        ''' </summary>
        Public Property items As Items22

    End Class

    Public Class Items22

        ''' <summary>
        ''' The square brackets only escape the identifier, so callers and reflection see the
        ''' property under the plain name ref. This string is the only data at the bottom of the
        ''' chain.
        ''' </summary>
        Public Property [ref] As String

    End Class

    ''' <summary>
    ''' Same three-level shape as Fos: Foroles leads to Additionalproperties1, which leads to
    ''' Items23 and its ref string.
    ''' </summary>
    Public Class Foroles

        Public Property type As String

        Public Property additionalProperties As Additionalproperties1

    End Class

    Public Class Additionalproperties1

        Public Property type As String

        Public Property items As Items23

    End Class

    Public Class Items23

        Public Property [ref] As String

    End Class

    ''' <summary>
    ''' Same shape again, going through Additionalproperties2 and then Items24.
    ''' </summary>
    Public Class Roleinterrupts

        Public Property type As String

        Public Property additionalProperties As Additionalproperties2

    End Class

    Public Class Additionalproperties2

        Public Property type As String

        Public Property items As Items24

    End Class

    Public Class Items24

        Public Property [ref] As String

    End Class

    ''' <summary>
    ''' Last of the four chains, going through Additionalproperties3 and then Items25.
    ''' </summary>
    Public Class Roleexclusions

        Public Property type As String

        Public Property additionalProperties As Additionalproperties3

    End Class

    Public Class Additionalproperties3

        Public Property type As String

        Public Property items As Items25

    End Class

    Public Class Items25

        Public Property [ref] As String

    End Class

    ''' <summary>
    ''' From here to the end, each class holds nothing but a type string, apart from
    ''' Pobockaenumerations with its Items26 and the empty Datumoznukoncuplatnoopview.
    ''' </summary>
    Public Class Stavakceptovaniaview

        Public Property type As String

    End Class

    Public Class Casspracovaniajvpview

        Public Property type As String

    End Class

    Public Class Stavspracovaniaview

        Public Property type As String

    End Class

    Public Class Datumzaciatkumdrdview

        Public Property type As String

    End Class

    Public Class Datumzanikupoisteniaview

        Public Property type As String

    End Class

    Public Class Pobockaenumerations

        Public Property type As String

        ''' <summary>
        ''' Unlike the four chains, this items level sits directly under the outer class with no
        ''' additionalProperties wrapper, and Items26 carries a type instead of a ref.
        ''' </summary>
        Public Property items As Items26

    End Class

    Public Class Items26

        Public Property type As String

    End Class

    Public Class Typidentifikatorafokod

        Public Property type As String

    End Class

    Public Class Rodinnystavviewpdf

        Public Property type As String

    End Class

    Public Class Typdochodkuviewpdf

        Public Property type As String

    End Class

    Public Class Pracovnypomerview

        Public Property type As String

    End Class

    Public Class Pracovnypomerviewpdf

        Public Property type As String

    End Class

    Public Class Datumnarodeniadietataview

        Public Property type As String

    End Class

    Public Class Typzamestnancakod

        Public Property type As String

    End Class

    Public Class Dpdatumvznikuview

        Public Property type As String

    End Class

    Public Class Datumvznikupoisteniaview

        Public Property type As String

    End Class

    Public Class Datumzruseniaprihlaseniaview

        Public Property type As String

    End Class

    Public Class Datumukonceniamdrdview

        Public Property type As String

    End Class

    Public Class Dovodpreruseniaview

        Public Property type As String

    End Class

    Public Class Datumvznikupreruseniaview

        Public Property type As String

    End Class

    Public Class Pvndatumvznikuview

        Public Property type As String

    End Class

    Public Class Zrusenieprihlasenia

        Public Property type As String

    End Class

    Public Class Datumnarodeniaview

        Public Property type As String

    End Class

    Public Class Datumzanikupreruseniaview

        Public Property type As String

    End Class

    Public Class Npdatumvznikuview

        Public Property type As String

    End Class

    Public Class Datumprijatiaview

        Public Property type As String

    End Class

    Public Class Datumzaciatkupodnikaniaview

        Public Property type As String

    End Class

    Public Class Pvndatumzanikuview

        Public Property type As String

    End Class

    Public Class Datumukonceniapodnikaniaview

        Public Property type As String

    End Class

    Public Class Datumuplatneniazmenyview

        Public Property type As String

    End Class

    Public Class Npdatumzanikuview

        Public Property type As String

    End Class

    Public Class Datumvystaveniaview

        Public Property type As String

    End Class

    Public Class Dpdatumzanikuview

        Public Property type As String

    End Class

    Public Class Typidentifikatorafoview

        Public Property type As String

    End Class

    Public Class Dovodzmenydpviewpdf

        Public Property type As String

    End Class

    Public Class Typvdivddochodokview

        Public Property type As String

    End Class

    Public Class Datumoznuplatnoopview

        Public Property type As String

    End Class

    Public Class Formattedcreateddate

        Public Property type As String

    End Class

    Public Class Datumzaciatkurdview

        Public Property type As String

    End Class


    ''' <summary>
    ''' Classes whose names begin with Formatted hold the same single type string as the others, and
    ''' no formatting happens in this code.
    ''' </summary>
    Public Class Formatteddatpredreg

        Public Property type As String

    End Class

    Public Class Icpvprehladdetail

        Public Property type As String

    End Class

    Public Class Dovodzmenydpview

        Public Property type As String

    End Class

    Public Class Datumukonceniamdview

        Public Property type As String

    End Class


    Public Class Typvdivddochodokviewpdf

        Public Property type As String

    End Class

    Public Class Datumvznikpvview

        Public Property type As String

    End Class

    Public Class Datumukonceniardview

        Public Property type As String

    End Class

    Public Class Formatteddatumcaspredreg

        Public Property type As String

    End Class


    Partial Public Class Datumoznukoncuplatnoopview

    End Class

End Class


End Namespace
