' Describes a remote API's data shapes as nested classes inside the partial class
' SocPoist_B2B_API. Each class is a bag of string properties named like schema keywords: type,
' format, ref, items or properties. The classes have no logic and no validation, so every value
' stays Nothing until a caller or serializer sets it. Classes link only through typed properties:
' a list class holds an Items class, and that class either points elsewhere through ref or
' describes the element inline.
Namespace EcoSun.Data.Pam.spapi

Partial Public Class SocPoist_B2B_API

    Public Class Uuid3

        Public Property type As String

    End Class

    ''' <summary>
    ''' Several classes in this file pair type with format. Both are free strings, and nothing here
    ''' checks that a format fits its type.
    ''' </summary>
    Public Class Createddate3

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Createdby3

        Public Property type As String

    End Class

    Public Class Lastupdated3

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Lastupdatedby3

        Public Property type As String

    End Class

    ''' <summary>
    ''' Holds only ref and no type, so a value here points to a definition kept elsewhere instead of
    ''' describing one inline.
    ''' </summary>
    Public Class Pobocka4

        Public Property [ref] As String

    End Class

    Public Class Zipkod1

        Public Property type As String

    End Class

    ''' <summary>
    ''' A type plus items shape. The element is not spelled out; Items27 carries just a ref to it.
    ''' </summary>
    Public Class Riadokprilohymvlist

        Public Property type As String

        Public Property items As Items27

    End Class

    Public Class Items27

        Public Property [ref] As String

    End Class

    Public Class Datumprijatiasp1

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Denvyplaty1

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Fomeno1

        Public Property type As String

    End Class

    Public Class Fopriezvisko1

        Public Property type As String

    End Class

    Public Class Fotel1

        Public Property type As String

    End Class

    Public Class Fomail1

        Public Property type As String

    End Class

    Public Class Schema56

        Public Property type As String

    End Class

    Public Class Casakceptovania

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Datumakceptovania

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Knrtype

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Verifyregisterdate

        Public Property type As String

        Public Property format As String

    End Class

    ''' <summary>
    ''' Starts a three-level chain. Registercheckerrors.items is an Items28, whose items is an
    ''' Items29, so reading the element's format takes Registercheckerrors.items.items.format.
    ''' </summary>
    Public Class Registercheckerrors

        Public Property type As String

        Public Property items As Items28

    End Class

    ''' <summary>
    ''' Has its own items property, which makes the element itself a list. This gives the
    ''' list-of-lists nesting.
    ''' </summary>
    Public Class Items28

        Public Property type As String

        Public Property items As Items29

    End Class

    ''' <summary>
    ''' Ends the chain above with type and format and no further items.
    ''' </summary>
    Public Class Items29

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Verifyregisternumerrors1

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Verifyregisternumerrorsprimary

        Public Property type As String

        Public Property format As String

    End Class

    ''' <summary>
    ''' Follows the same list-by-reference pattern as Riadokprilohymvlist, with Items30 holding the
    ''' ref.
    ''' </summary>
    Public Class Stats2

        Public Property type As String

        Public Property items As Items30

    End Class

    Public Class Items30

        Public Property [ref] As String

    End Class

    Public Class Upzamestnanec1

        Public Property type As String

    End Class

    Public Class Gpzamestnanec1

        Public Property type As String

    End Class

    Public Class Rfszamestnanec1

        Public Property type As String

    End Class

    Public Class Typidentifikatoraview1

        Public Property type As String

    End Class

    Public Class Ospzamestnanecview1

        Public Property type As String

    End Class

    Public Class Pspzamestnavatelview1

        Public Property type As String

    End Class

    Public Class Kodpobocky4

        Public Property type As String

    End Class

    Public Class Calculator1

        Public Property type As String

    End Class

    Public Class Obdobieview1

        Public Property type As String

    End Class

    Public Class Cislouctuakod2

        Public Property type As String

    End Class

    Public Class Key4

        Public Property type As String

    End Class

    ''' <summary>
    ''' Uses properties instead of items, so the shape is a record with named fields held in
    ''' Properties51, not a list.
    ''' </summary>
    Public Class Riadokprilohymvdbdto

        Public Property type As String

        Public Property properties As Properties51

    End Class

End Class

End Namespace
