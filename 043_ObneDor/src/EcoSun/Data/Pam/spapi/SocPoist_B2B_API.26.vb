' Groups plain property-bag classes, nested in the partial class SocPoist_B2B_API, that together
' model schema definitions. Leaf classes carry a type string, and some also carry a format.
' List-shaped classes pair a type with an items object whose ref string points at another
' definition. Response wrappers combine required, type and a properties object, which in turn
' holds responseData and info. There are no methods or logic, so instances are filled and read
' only through their public auto-properties.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Cislovykazu

        Public Property type As String

    End Class

    ''' <summary>
    ''' List-shaped definition: type describes the value itself, while the element shape comes from
    ''' the ref inside items rather than being spelled out inline.
    ''' </summary>
    Public Class Riadokprilohyvpplist

        Public Property type As String
        ''' <summary>
        ''' Items15 carries only a ref string, so describing an element here means naming another
        ''' definition, not nesting its fields.
        ''' </summary>
        Public Property items As Items15

    End Class

    Public Class Items15

        Public Property ref As String

    End Class

    Public Class Datumprijatiasp

        Public Property type As String
        ''' <summary>
        ''' format refines type, for example to mark a date-valued string; both are free text and
        ''' nothing here checks their values.
        ''' </summary>
        Public Property format As String

    End Class

    Public Class Denvyplaty

        Public Property type As String
        Public Property format As String

    End Class

    Public Class Fomeno

        Public Property type As String

    End Class

    Public Class Fopriezvisko

        Public Property type As String

    End Class

    Public Class Fotel

        Public Property type As String

    End Class

    Public Class Fomail

        Public Property type As String

    End Class

    Public Class Schema54

        Public Property type As String

    End Class

    Public Class Stats

        Public Property type As String
        ''' <summary>
        ''' Follows the same list pattern as Riadokprilohyvpplist, with Items16 supplying the
        ''' element ref.
        ''' </summary>
        Public Property items As Items16

    End Class

    Public Class Items16

        Public Property ref As String

    End Class

    Public Class Upzamestnanec

        Public Property type As String

    End Class

    Public Class Gpzamestnanec

        Public Property type As String

    End Class

    Public Class Rfszamestnanec

        Public Property type As String

    End Class

    Public Class Typidentifikatoraview

        Public Property type As String

    End Class

    Public Class Ospzamestnanecview

        Public Property type As String

    End Class

    Public Class Pspzamestnavatelview

        Public Property type As String

    End Class

    Public Class Kodpobocky1

        Public Property type As String

    End Class

    Public Class Calculator

        Public Property type As String

    End Class

    Public Class Obdobieview

        Public Property type As String

    End Class

    Public Class Cislouctuakod

        Public Property type As String

    End Class

    Public Class Key2

        Public Property type As String

    End Class

    ''' <summary>
    ''' Wrapper for a generic list response: required and type sit beside a Properties39 object that
    ''' holds the payload and its info.
    ''' </summary>
    Public Class B2bgenericresponselistpolozkasaldokontangpolozkadto

        Public Property required As String
        Public Property type As String
        Public Property properties As Properties39

    End Class

    Public Class Properties39

        ''' <summary>
        ''' responseData is list-shaped: Responsedata15 pairs a type with Items17, whose ref names
        ''' the element definition.
        ''' </summary>
        Public Property responseData As Responsedata15
        ''' <summary>
        ''' info holds only a ref string, so its content is also given by reference.
        ''' </summary>
        Public Property info As Info26

    End Class

    Public Class Responsedata15

        Public Property type As String
        Public Property items As Items17

    End Class

    Public Class Items17

        Public Property ref As String

    End Class

    Public Class Info26

        Public Property ref As String

    End Class

    Public Class Polozkasaldokontangpolozkadto

        Public Property type As String
        ''' <summary>
        ''' Properties40 has one property per item field, and each field is its own small class
        ''' holding a type string.
        ''' </summary>
        Public Property properties As Properties40

    End Class

    Public Class Properties40

        Public Property typPolozky As Typpolozky
        Public Property doklad As Doklad
        Public Property druh As Druh
        Public Property priznak As Priznak
        ''' <summary>
        ''' This is the only field in Properties40 whose class also carries a format, in addition to
        ''' type.
        ''' </summary>
        Public Property datumSplatnostiUhrady As Datumsplatnostiuhrady
        Public Property suma As Suma
        Public Property obdobieStr As Obdobiestr1

    End Class

    Public Class Typpolozky

        Public Property type As String

    End Class

    Public Class Doklad

        Public Property type As String

    End Class

    Public Class Druh

        Public Property type As String

    End Class

    Public Class Priznak

        Public Property type As String

    End Class

    Public Class Datumsplatnostiuhrady

        Public Property type As String
        Public Property format As String

    End Class

    Public Class Suma

        Public Property type As String

    End Class

    Public Class Obdobiestr1

        Public Property type As String

    End Class

    ''' <summary>
    ''' Mirrors B2bgenericresponselistpolozkasaldokontangpolozkadto in shape but uses its own chain
    ''' of classes: Properties41, Responsedata16, Items18 and Info27.
    ''' </summary>
    Public Class B2bgenericresponselistzamestnanecregisterdto

        Public Property required As String
        Public Property type As String
        Public Property properties As Properties41

    End Class

    Public Class Properties41

        Public Property responseData As Responsedata16
        Public Property info As Info27

    End Class

    Public Class Responsedata16

        Public Property type As String
        Public Property items As Items18

    End Class

    Public Class Items18

        Public Property ref As String

    End Class

    Public Class Info27

        Public Property ref As String

    End Class

    Public Class Zamestnanecregisterdto

        Public Property type As String
        ''' <summary>
        ''' Like Polozkasaldokontangpolozkadto, this class pairs a type string with a properties
        ''' object that holds the per-field definitions.
        ''' </summary>
        Public Property properties As Properties42

    End Class

End Class
End Namespace
