' Holds a nested, schema-style description as plain object graphs, with every class nested in the
' partial SocPoist_B2B_API class. Most classes are single nodes whose type string, plus a format
' string in some, describe one value. Object nodes add a properties member that points to a class
' holding one node per named child. Links between nodes are plain string ref values rather than
' object references. No member does any checking, so every property stays Nothing until it is
' assigned.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API


    Partial Public Class Validfrombefore01072018
        ''' <summary>
        ''' Backing store for the type property below; it is the only explicit field in these
        ''' classes, and the rest rely on auto-properties.
        ''' </summary>
        Private _type As String

        ''' <summary>
        ''' Reads and writes _type unchanged, with no check, so Nothing or an empty string is stored
        ''' exactly as given.
        ''' </summary>
        Public Property type As String
            Get
                Return _type
            End Get
            Set(value As String)
                _type = value
            End Set
        End Property
    End Class


    Public Class Obecnypolicajtview

        Public Property type As String
    End Class

    Public Class Iskurzarbeittrue

        Public Property type As String
    End Class


    Public Class Formattedvalidfrom

        Public Property type As String
    End Class

    Public Class Formattedkurzsaveddate

        Public Property type As String
    End Class

    Public Class Formattedvalidto

        Public Property type As String
    End Class

    Public Class Adresa

        Public Property type As String
    End Class

    Public Class Icpvobmedzene

        Public Property type As String
    End Class


    Public Class Kurzarbeitview

        Public Property type As String
    End Class

    Public Class Zmenitrolu

        Public Property type As String
    End Class


    Public Class B2bgenericresponselistregistracnylistfodbdto

        ''' <summary>
        ''' The required entry is held as one String rather than a collection, so any set of
        ''' required names has to fit in a single value.
        ''' </summary>
        Public Property required As String
        Public Property type As String
        ''' <summary>
        ''' Leads to Properties39, whose two members are the child nodes of this object-level
        ''' description.
        ''' </summary>
        Public Property properties As Properties39

    End Class

    Public Class Properties39

        Public Property responseData As Responsedata11
        Public Property info As Info27

    End Class

    Public Class Responsedata11

        Public Property type As String
        ''' <summary>
        ''' The element description is not nested here; Items20 holds only a ref string that names
        ''' it.
        ''' </summary>
        Public Property items As Items20

    End Class

    Public Class Items20

        ''' <summary>
        ''' A bare reference string that is kept as given and never resolved or checked here.
        ''' </summary>
        Public Property ref As String

    End Class

    Public Class Info27

        ''' <summary>
        ''' Like Items20, the info child is held only as a ref string, not as a nested node.
        ''' </summary>
        Public Property ref As String

    End Class


    Public Class Lightfyzickaosobadto

        Public Property type As String
        ''' <summary>
        ''' Properties40 gives one node per named field, and each node carries its own type string.
        ''' </summary>
        Public Property properties As Properties40

    End Class


    Public Class Properties40

        ''' <summary>
        ''' The id and date nodes (Id6, Datumnarodenia) pair type with format, while the other nodes
        ''' carry type alone.
        ''' </summary>
        Public Property id As Id6
        Public Property ick As Ick
        Public Property rodneCislo As Rodnecislo3
        Public Property meno As Meno3
        Public Property prievisko As Prievisko
        Public Property titul As Titul
        Public Property rodnePriezvisko As Rodnepriezvisko
        Public Property miestoNarodenia As Miestonarodenia
        Public Property datumNarodenia As Datumnarodenia
    End Class


    Public Class Id6

        Public Property type As String
        Public Property format As String
    End Class

    Public Class Ick

        Public Property type As String
    End Class

    Public Class Rodnecislo3

        Public Property type As String
    End Class

    Public Class Meno3

        Public Property type As String
    End Class

    Public Class Prievisko

        Public Property type As String
    End Class

    Public Class Titul

        Public Property type As String
    End Class

    Public Class Rodnepriezvisko

        Public Property type As String
    End Class

    Public Class Miestonarodenia

        Public Property type As String
    End Class

    Public Class Datumnarodenia

        Public Property type As String
        Public Property format As String
    End Class

    Public Class Lightpreruseniedto

        Public Property type As String
        ''' <summary>
        ''' Same pattern as the other light nodes: a type string plus a properties object with one
        ''' node per field.
        ''' </summary>
        Public Property properties As Properties41

    End Class

    Public Class Properties41

        ''' <summary>
        ''' Three of the four child nodes carry a format next to type; the remaining one has type
        ''' only.
        ''' </summary>
        Public Property id As Id7
        Public Property datumZaciatku As Datumzaciatku
        Public Property datumUkoncenia As Datumukoncenia
        Public Property dovodPrerusenia As Dovodprerusenia
    End Class

    Public Class Id7

        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzaciatku

        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumukoncenia

        Public Property type As String
        Public Property format As String
    End Class

    Public Class Dovodprerusenia

        Public Property type As String
    End Class

    Public Class Lightroladto

        Public Property type As String
        ''' <summary>
        ''' Properties42 collects this node's children, and each of its members uses its own node
        ''' class.
        ''' </summary>
        Public Property properties As Properties42

    End Class

    Partial Public Class Properties42

        Public Property id As Id8
        Public Property className As Classname
        Public Property typRoly As Typroly2
        Public Property kodPobocky As Kodpobocky2
        Public Property datumZaciatku As Datumzaciatku1
        Public Property datumUkoncenia As Datumukoncenia1
        Public Property priznakZrusenia As Priznakzrusenia
        Public Property dohoda As Dohoda1
        Public Property foId As Foid
        Public Property rodneCislo As Rodnecislo4
        Public Property meno As Meno4
    End Class

End Class
End Namespace
