' Classes here describe schema nodes of an API rather than data records, using keywords that match
' JSON Schema, such as type, format, required, items, properties and ref. A wrapper such as
' Lightfyzickaosobadto, Lightpreruseniedto or Lightroladto pairs a type string with a PropertiesNN
' class. Each member of that class points to a small node class describing one field. Values are
' plain strings, so nothing here checks them against the schema rules. Validfrombefore01072018 and
' Properties46 are Partial, which lets other declarations add members to them.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Validfrombefore01072018
        Public Property type As String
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

    ''' <summary>
    ''' The required, type and properties keywords of one response definition sit together here,
    ''' with properties leading to Properties43 and from there to the nested nodes.
    ''' </summary>
    Public Class B2bgenericresponselistregistracnylistfodbdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties43
    End Class

    Public Class Properties43
        ''' <summary>
        ''' responseData and info are the two described fields of this response, and Responsedata17
        ''' and Info28 describe each of them.
        ''' </summary>
        Public Property responseData As Responsedata17
        Public Property info As Info28
    End Class

    Public Class Responsedata17
        Public Property type As String
        ''' <summary>
        ''' items describes the element schema of responseData, and its only content is a reference
        ''' string.
        ''' </summary>
        Public Property items As Items20
    End Class

    Public Class Items20
        ''' <summary>
        ''' ref names another definition by string instead of embedding it, so whoever reads this
        ''' node must resolve the reference by lookup.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Info28
        Public Property ref As String
    End Class

    Public Class Lightfyzickaosobadto
        Public Property type As String
        Public Property properties As Properties44
    End Class

    Public Class Properties44
        ''' <summary>
        ''' Each member is its own node class, so the type and format of one field can change
        ''' without touching the others.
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
        ''' <summary>
        ''' Id6 carries format alongside type, and format narrows how a value of that type is
        ''' written. Nodes with only type, such as Ick, carry no such refinement.
        ''' </summary>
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
        Public Property properties As Properties45
    End Class

    Public Class Properties45
        ''' <summary>
        ''' Three of the four members here, Id7, Datumzaciatku and Datumukoncenia, carry a format
        ''' string, and dovodPrerusenia carries only a type.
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
        Public Property properties As Properties46
    End Class

    Partial Public Class Properties46
        ''' <summary>
        ''' Fields such as datumZaciatku and rodneCislo use Datumzaciatku1 and Rodnecislo4, which
        ''' are classes separate from the same-named nodes above, so a change to one does not reach
        ''' the other.
        ''' </summary>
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
