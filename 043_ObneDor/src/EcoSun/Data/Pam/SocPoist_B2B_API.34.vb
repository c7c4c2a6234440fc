' Declares data-holding classes nested inside the partial class SocPoist_B2B_API, storing strings
' named type and, in some classes, ref, with no logic beyond getting and setting them. Fos,
' Foroles, Roleinterrupts and Roleexclusions share one three-level shape: an outer object with a
' type string and an additionalProperties object, which has its own type string and an items
' object carrying a ref string. Pobockaenumerations uses a two-level variant whose items object
' holds a type string instead. The remaining classes hold a single type string. No property has a
' default, so each starts as Nothing until a caller sets it.
Imports System.Xml.Serialization
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Fos

        ''' <summary>
        ''' Backing field for the type property; nothing checks it, so any string, including Nothing
        ''' or an empty one, is kept as given.
        ''' </summary>
        Private _type As String

        ''' <summary>
        ''' Stays Nothing until assigned, so reading fos.additionalProperties.items.ref throws
        ''' NullReferenceException whenever any link in that chain is unset.
        ''' </summary>
        Private _additionalProperties As Additionalproperties

        ''' <summary>
        ''' The brackets escape the reserved word Type so it can name the property; callers still
        ''' write obj.type.
        ''' </summary>
        Public Property [type] As String
            Get
                Return _type
            End Get
            Set(value As String)
                _type = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the stored reference itself, so changes made through it to the
        ''' nested object are seen by every holder of this Fos.
        ''' </summary>
        Public Property additionalProperties As Additionalproperties
            Get
                Return _additionalProperties
            End Get
            Set(value As Additionalproperties)
                _additionalProperties = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Additionalproperties and Additionalproperties1, 2 and 3 have identical members but are
    ''' distinct types, so the one built for Fos cannot be assigned to Foroles.additionalProperties;
    ''' code handling all four chains must treat each type separately.
    ''' </summary>
    Public Class Additionalproperties

        Public Property [type] As String

        Public Property items As Items22

    End Class

    ''' <summary>
    ''' Deepest value of the Fos chain, reached as additionalProperties.items.ref.
    ''' </summary>
    Public Class Items22

        Public Property ref As String

    End Class

    ''' <summary>
    ''' Same shape as Fos, but with auto-implemented properties, which behave like Fos's explicit
    ''' fields.
    ''' </summary>
    Public Class Foroles

        Public Property [type] As String

        Public Property additionalProperties As Additionalproperties1

    End Class

    Public Class Additionalproperties1

        Public Property [type] As String

        Public Property items As Items23

    End Class

    Public Class Items23

        Public Property ref As String

    End Class

    Public Class Roleinterrupts

        Public Property [type] As String

        Public Property additionalProperties As Additionalproperties2

    End Class

    Public Class Additionalproperties2

        Public Property [type] As String

        Public Property items As Items24

    End Class

    Public Class Items24

        Public Property ref As String

    End Class

    Public Class Roleexclusions

        Public Property [type] As String

        Public Property additionalProperties As Additionalproperties3

    End Class

    Public Class Additionalproperties3

        Public Property [type] As String

        Public Property items As Items25

    End Class

    Public Class Items25

        Public Property ref As String

    End Class

    ''' <summary>
    ''' This class and the four after it each hold only a type string.
    ''' </summary>
    Public Class Stavakceptovaniaview

        Public Property [type] As String

    End Class

    Public Class Casspracovaniajvpview

        Public Property [type] As String

    End Class

    Public Class Stavspracovaniaview

        Public Property [type] As String

    End Class

    Public Class Datumzaciatkumdrdview

        Public Property [type] As String

    End Class

    Public Class Datumzanikupoisteniaview

        Public Property [type] As String

    End Class

    ''' <summary>
    ''' Unlike the four chains above, this one ends at Items26, which carries a type string rather
    ''' than a ref.
    ''' </summary>
    Public Class Pobockaenumerations

        Public Property [type] As String

        Public Property items As Items26

    End Class

    Public Class Items26

        Public Property [type] As String

    End Class

    ''' <summary>
    ''' Every class from here through Formatteddatumcaspredreg holds just one type string; being
    ''' separate types with equal members, none can be passed where another is expected.
    ''' </summary>
    Public Class Typidentifikatorafokod

        Public Property [type] As String

    End Class

    Public Class Rodinnystavviewpdf

        Public Property [type] As String

    End Class

    Public Class Typdochodkuviewpdf

        Public Property [type] As String

    End Class

    Public Class Pracovnypomerview

        Public Property [type] As String

    End Class

    Public Class Pracovnypomerviewpdf

        Public Property [type] As String

    End Class

    Public Class Datumnarodeniadietataview

        Public Property [type] As String

    End Class

    Public Class Typzamestnancakod

        Public Property [type] As String

    End Class

    Public Class Dpdatumvznikuview

        Public Property [type] As String

    End Class

    Public Class Datumvznikupoisteniaview

        Public Property [type] As String

    End Class

    Public Class Datumzruseniaprihlaseniaview

        Public Property [type] As String

    End Class

    Public Class Datumukonceniamdrdview

        Public Property [type] As String

    End Class

    Public Class Dovodpreruseniaview

        Public Property [type] As String

    End Class

    Public Class Datumvznikupreruseniaview

        Public Property [type] As String

    End Class

    Public Class Pvndatumvznikuview

        Public Property [type] As String

    End Class

    Public Class Zrusenieprihlasenia

        Public Property [type] As String

    End Class

    Public Class Datumnarodeniaview

        Public Property [type] As String

    End Class

    Public Class Datumzanikupreruseniaview

        Public Property [type] As String

    End Class

    Public Class Npdatumvznikuview

        Public Property [type] As String

    End Class

    Public Class Datumprijatiaview

        Public Property [type] As String

    End Class

    Public Class Datumzaciatkupodnikaniaview

        Public Property [type] As String

    End Class

    Public Class Pvndatumzanikuview

        Public Property [type] As String

    End Class

    Public Class Datumukonceniapodnikaniaview

        Public Property [type] As String

    End Class

    Public Class Datumuplatneniazmenyview

        Public Property [type] As String

    End Class

    Public Class Npdatumzanikuview

        Public Property [type] As String

    End Class

    Public Class Datumvystaveniaview

        Public Property [type] As String

    End Class

    Public Class Dpdatumzanikuview

        Public Property [type] As String

    End Class

    Public Class Typidentifikatorafoview

        Public Property [type] As String

    End Class

    Public Class Dovodzmenydpviewpdf

        Public Property [type] As String

    End Class

    Public Class Typvdivddochodokview

        Public Property [type] As String

    End Class

    Public Class Datumoznuplatnoopview

        Public Property [type] As String

    End Class

    Public Class Formattedcreateddate

        Public Property [type] As String

    End Class

    Public Class Datumzaciatkurdview

        Public Property [type] As String

    End Class

    Public Class Formatteddatpredreg

        Public Property [type] As String

    End Class

    Public Class Icpvprehladdetail

        Public Property [type] As String

    End Class

    Public Class Dovodzmenydpview

        Public Property [type] As String

    End Class

    Public Class Datumukonceniamdview

        Public Property [type] As String

    End Class

    Public Class Typvdivddochodokviewpdf

        Public Property [type] As String

    End Class

    Public Class Datumvznikpvview

        Public Property [type] As String

    End Class

    Public Class Datumukonceniardview

        Public Property [type] As String

    End Class

    Public Class Formatteddatumcaspredreg

        Public Property [type] As String

    End Class

    Partial Public Class Datumoznukoncuplatnoopview

    End Class

End Class
End Namespace
