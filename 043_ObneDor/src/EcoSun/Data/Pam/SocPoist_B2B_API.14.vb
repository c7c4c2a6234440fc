' Nested classes inside the partial SocPoist_B2B_API type describe a schema document rather than
' carrying record values. Each node class exposes properties named after schema keywords: type,
' format, items, ref, required, properties and _enum. Object nodes such as Listoznameniaodpoveddto
' or Epnadresa point to a PropertiesN class. Each property of that class is itself a small node
' class that usually holds only its type string. Walking the graph from an object node through
' properties to a leaf gives the declared type of one field.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties7

        ''' <summary>
        ''' Properties7 is partial, so this member joins members declared in another part of the
        ''' same class.
        ''' </summary>
        Public Property cisloDokumentuEzu As Cislodokumentuezu

    End Class

    ''' <summary>
    ''' Chyby and Varovania have the same shape but point to separate item classes, Items and
    ''' Items1. Changing one therefore never alters the other, and the same holds for every numbered
    ''' duplicate here.
    ''' </summary>
    Public Class Chyby

        Public Property type As String
        Public Property items As Items

    End Class

    Public Class Items

        Public Property type As String

    End Class

    Public Class Varovania

        Public Property type As String
        Public Property items As Items1

    End Class

    Public Class Items1

        Public Property type As String

    End Class

    ''' <summary>
    ''' format sits next to type, so this node can carry a refinement of the base type as a second
    ''' string. Datumpodania1 follows the same pattern.
    ''' </summary>
    Public Class Pocetchyb

        Public Property type As String
        Public Property format As String

    End Class

    Public Class Imported

        Public Property type As String

    End Class

    Public Class Cislodokumentuezu

        Public Property type As String

    End Class

    ''' <summary>
    ''' required, type and properties together form an object node. required is one String here, not
    ''' a collection, so it holds a single value as given.
    ''' </summary>
    Public Class Listoznameniaodpoveddto

        Public Property required As String
        Public Property type As String
        Public Property properties As Properties8

    End Class

    Public Class Properties8

        Public Property data As Data
        Public Property info As Info14

    End Class

    Public Class Data

        Public Property type As String
        Public Property items As Items2

    End Class

    ''' <summary>
    ''' ref is a plain string naming another node instead of nesting a class. The target is not
    ''' checked here, and Info14 and Info15 link the same way.
    ''' </summary>
    Public Class Items2

        Public Property ref As String

    End Class

    Public Class Info14

        Public Property ref As String

    End Class

    Public Class Oznameniekratkeextdto

        Public Property type As String
        Public Property properties As Properties9

    End Class

    Public Class Properties9

        Public Property identifikatorOznamenia As Identifikatoroznamenia1
        Public Property datumPodania As Datumpodania1
        Public Property identifikatorPn As Identifikatorpn
        Public Property identifikatorPnNczi As Identifikatorpnnczi
        Public Property meno As Meno
        Public Property priezvisko As Priezvisko
        Public Property rodneCislo As Rodnecislo
        Public Property typOznamenia As Typoznamenia1

    End Class

    Public Class Identifikatoroznamenia1

        Public Property type As String

    End Class

    Public Class Datumpodania1

        Public Property type As String
        Public Property format As String

    End Class

    Public Class Identifikatorpn

        Public Property type As String

    End Class

    Public Class Identifikatorpnnczi

        Public Property type As String

    End Class

    Public Class Meno

        Public Property type As String

    End Class

    Public Class Priezvisko

        Public Property type As String

    End Class

    Public Class Rodnecislo

        Public Property type As String

    End Class

    ''' <summary>
    ''' Typoznamenia1 is the only leaf with _enum, a single string beside type.
    ''' </summary>
    Public Class Typoznamenia1

        Public Property type As String
        ''' <summary>
        ''' The leading underscore is needed because Enum is a reserved word in Visual Basic. Any
        ''' code that maps this property to an enum key must account for the different name.
        ''' </summary>
        Public Property _enum As String

    End Class

    Public Class Listepnodpoveddto

        Public Property required As String
        Public Property type As String
        Public Property properties As Properties10

    End Class

    Public Class Properties10

        Public Property data As Data1
        Public Property info As Info15

    End Class

    Public Class Data1

        Public Property type As String
        Public Property items As Items3

    End Class

    Public Class Items3

        Public Property type As String

    End Class

    Public Class Info15

        Public Property ref As String

    End Class

    ''' <summary>
    ''' Epnadresa is an object node whose Properties11 lists ten fields, each a leaf node with just
    ''' a type.
    ''' </summary>
    Public Class Epnadresa

        Public Property type As String
        Public Property properties As Properties11

    End Class

    Public Class Properties11

        Public Property krajina As Krajina
        Public Property mesto As Mesto
        Public Property ulica As Ulica
        Public Property popisneCislo As Popisnecislo
        Public Property orientacneCislo As Orientacnecislo
        Public Property psc As Psc
        Public Property telefon As Telefon
        Public Property poschodie As Poschodie
        Public Property cisloBytu As Cislobytu
        Public Property poznamka As Poznamka

    End Class

    Public Class Krajina

        Public Property type As String

    End Class

    Public Class Mesto

        Public Property type As String

    End Class

    Public Class Ulica

        Public Property type As String

    End Class

    Public Class Popisnecislo

        Public Property type As String

    End Class

    Public Class Orientacnecislo

        Public Property type As String

    End Class

    Public Class Psc

        Public Property type As String

    End Class

    Public Class Telefon

        Public Property type As String

    End Class

    Public Class Poschodie

        Public Property type As String

    End Class

End Class
End Namespace
