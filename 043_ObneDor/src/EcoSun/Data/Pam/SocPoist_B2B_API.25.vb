' Declares plain property-bag classes nested in the partial class SocPoist_B2B_API. Their members
' use JSON Schema keyword names such as type, format, items, required and properties, so each
' class reads as one node of a schema description. Classes nest through their property types: a
' response-list class holds a Properties class, which holds Responsedata and Info classes, and
' those lead to Items or Info objects carrying a single ref string. There is no logic, validation
' or shared state. Each value is a string or another class, and stays Nothing until set.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Cislovykazu
        Public Property type() As String

    End Class
    ''' <summary>
    ''' A list node: type holds the kind string, and items leads to an Items15 whose ref string
    ''' names the element definition.
    ''' </summary>
    Public Class Riadokprilohyvpplist
        Public Property type() As String

        Public Property items() As Items15

    End Class

    ''' <summary>
    ''' Items15, Items16, Items17 and Items18 have the same single-ref shape but are separate
    ''' classes, so changing one leaves the others untouched.
    ''' </summary>
    Public Class Items15
        Public Property [ref]() As String
    End Class

    ''' <summary>
    ''' Pairs type with format, the same two-string shape used by Denvyplaty and
    ''' Datumsplatnostiuhrady.
    ''' </summary>
    Public Class Datumprijatiasp
        Public Property type() As String

        Public Property format() As String

    End Class

    Public Class Denvyplaty
        Public Property type() As String

        Public Property format() As String

    End Class

    Public Class Fomeno
        Public Property type() As String

    End Class

    Public Class Fopriezvisko
        Public Property type() As String

    End Class

    Public Class Fotel
        Public Property type() As String

    End Class

    Public Class Fomail
        Public Property type() As String

    End Class

    Public Class Schema64
        Public Property type() As String

    End Class

    ''' <summary>
    ''' Same list shape as Riadokprilohyvpplist, but typed to Items16 instead of Items15.
    ''' </summary>
    Public Class Stats
        Public Property type() As String

        Public Property items() As Items16

    End Class

    Public Class Items16
        Public Property [ref]() As String

    End Class

    Public Class Upzamestnanec
        Public Property type() As String

    End Class

    Public Class Gpzamestnanec
        Public Property type() As String

    End Class

    Public Class Rfszamestnanec
        Public Property type() As String

    End Class

    Public Class Typidentifikatoraview
        Public Property type() As String

    End Class

    Public Class Ospzamestnanecview
        Public Property type() As String

    End Class

    Public Class Pspzamestnavatelview
        Public Property type() As String

    End Class

    Public Class Kodpobocky1
        Public Property type() As String

    End Class

    Public Class Calculator
        Public Property type() As String

    End Class

    Public Class Obdobieview
        Public Property type() As String

    End Class

    Public Class Cislouctuakod
        Public Property type() As String

    End Class

    Public Class Key2
        Public Property type() As String

    End Class

    ''' <summary>
    ''' Response wrapper: required and type are plain strings, and properties descends through
    ''' Properties35 to responseData, a list whose items carry a ref, and to info, which carries a
    ''' ref directly.
    ''' </summary>
    Public Class B2bgenericresponselistpolozkasaldokontangpolozkadto
        Public Property required() As String

        Public Property type() As String

        Public Property properties() As Properties35

    End Class

    Public Class Properties35
        Public Property responseData() As Responsedata9

        Public Property info() As Info25
    End Class

    Public Class Responsedata9
        Public Property type() As String

        Public Property items() As Items17
    End Class

    Public Class Items17
        Public Property [ref]() As String
    End Class

    Public Class Info25
        Public Property [ref]() As String
    End Class

    Public Class Polozkasaldokontangpolozkadto
        Public Property type() As String

        Public Property properties() As Properties36
    End Class

    ''' <summary>
    ''' Each field of the item gets its own class carrying only a type string; datumSplatnostiUhrady
    ''' also carries format.
    ''' </summary>
    Public Class Properties36
        Public Property typPolozky() As Typpolozky

        Public Property doklad() As Doklad

        Public Property druh() As Druh

        Public Property priznak() As Priznak

        Public Property datumSplatnostiUhrady() As Datumsplatnostiuhrady

        Public Property suma() As Suma

        Public Property obdobieStr() As Obdobiestr1

    End Class

    Public Class Typpolozky
        Public Property type() As String

    End Class

    Public Class Doklad
        Public Property type() As String

    End Class

    Public Class Druh
        Public Property type() As String

    End Class

    Public Class Priznak
        Public Property type() As String

    End Class

    Public Class Datumsplatnostiuhrady
        Public Property type() As String

        Public Property format() As String

    End Class

    Public Class Suma
        Public Property type() As String

    End Class

    Public Class Obdobiestr1
        Public Property type() As String

    End Class

    ''' <summary>
    ''' Same shape as the wrapper above but wired to Properties37, Responsedata10, Items18 and
    ''' Info26, so the two response lists can be edited independently.
    ''' </summary>
    Public Class B2bgenericresponselistzamestnanecregisterdto
        Public Property required() As String

        Public Property type() As String

        Public Property properties() As Properties37

    End Class

    Public Class Properties37
        Public Property responseData() As Responsedata10

        Public Property info() As Info26
    End Class

    Public Class Responsedata10
        Public Property type() As String

        Public Property items() As Items18
    End Class

    Public Class Items18
        Public Property [ref]() As String
    End Class

    Public Class Info26
        Public Property [ref]() As String
    End Class

    ''' <summary>
    ''' Same type-plus-properties shape as Polozkasaldokontangpolozkadto, but typed to Properties38.
    ''' </summary>
    Public Class Zamestnanecregisterdto
        Public Property type() As String

        Public Property properties() As Properties38
    End Class

End Class
End Namespace
