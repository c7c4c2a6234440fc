' Plain data classes, nested in the partial class SocPoist_B2B_API, each describing one node of a
' schema-like tree through string properties named type, format and ref. Nodes link to one another
' through the items and properties members. Riadokprilohymvlist reaches a ref-only node through
' items, Registercheckerrors nests items two levels deep, and Riadokprilohymvdbdto holds a
' Properties47. The classes have no methods and share no state. Many of them repeat an identical
' shape, such as type plus format, yet remain separate types, so one cannot be assigned where
' another is expected.
Namespace EcoSun.Data.Pam
    Partial Public Class SocPoist_B2B_API

        Public Class Uuid3

            ''' <summary>
            ''' The brackets escape the reserved word Type, so callers still see a property named
            ''' type. Every class here that declares type uses the same escape.
            ''' </summary>
            Public Property [type] As String
        End Class

        Public Class Createddate3

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Createdby3

            Public Property [type] As String
        End Class

        Public Class Lastupdated3

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Lastupdatedby3

            Public Property [type] As String
        End Class

        Public Class Pobocka4

            ''' <summary>
            ''' The only member is a ref string, with no type, so this node points to another
            ''' description instead of describing a value itself.
            ''' </summary>
            Public Property ref As String
        End Class

        Public Class Zipkod1

            Public Property [type] As String
        End Class

        ''' <summary>
        ''' Works together with Items27 as a two-step chain: items holds a node whose only content
        ''' is the ref string.
        ''' </summary>
        Public Class Riadokprilohymvlist

            Public Property [type] As String

            Public Property items As Items27
        End Class

        Public Class Items27

            Public Property ref As String
        End Class

        Public Class Datumprijatiasp1

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Denvyplaty1

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Fomeno1

            Public Property [type] As String
        End Class

        Public Class Fopriezvisko1

            Public Property [type] As String
        End Class

        Public Class Fotel1

            Public Property [type] As String
        End Class

        Public Class Fomail1

            Public Property [type] As String
        End Class

        Public Class Schema66

            Public Property [type] As String
        End Class

        Public Class Casakceptovania

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Datumakceptovania

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Knrtype

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Verifyregisterdate

            Public Property [type] As String

            Public Property format As String
        End Class

        ''' <summary>
        ''' Three classes chain here. Registercheckerrors.items is an Items28, whose items is an
        ''' Items29, and only that innermost node carries the type and format pair.
        ''' </summary>
        Public Class Registercheckerrors

            Public Property [type] As String

            Public Property items As Items28
        End Class

        Public Class Items28

            Public Property [type] As String

            Public Property items As Items29
        End Class

        Public Class Items29

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Verifyregisternumerrors1

            Public Property [type] As String

            Public Property format As String
        End Class

        Public Class Verifyregisternumerrorsprimary

            Public Property [type] As String

            Public Property format As String
        End Class

        ''' <summary>
        ''' Follows the same pattern as Riadokprilohymvlist: items leads to Items30, which carries
        ''' only a ref string.
        ''' </summary>
        Public Class Stats2

            Public Property [type] As String

            Public Property items As Items30
        End Class

        Public Class Items30

            Public Property ref As String
        End Class

        Public Class Upzamestnanec1

            Public Property [type] As String
        End Class

        Public Class Gpzamestnanec1

            Public Property [type] As String
        End Class

        Public Class Rfszamestnanec1

            Public Property [type] As String
        End Class

        Public Class Typidentifikatoraview1

            Public Property [type] As String
        End Class

        Public Class Ospzamestnanecview1

            Public Property [type] As String
        End Class

        Public Class Pspzamestnavatelview1

            Public Property [type] As String
        End Class

        Public Class Kodpobocky4

            Public Property [type] As String
        End Class

        Public Class Calculator1

            Public Property [type] As String
        End Class

        Public Class Obdobieview1

            Public Property [type] As String
        End Class

        Public Class Cislouctuakod2

            Public Property [type] As String
        End Class

        Public Class Key4

            Public Property [type] As String
        End Class

        ''' <summary>
        ''' This is the only class here with a properties member. It pairs a Properties47 with the
        ''' type string, so the node nests a further object rather than a single items node.
        ''' </summary>
        Public Class Riadokprilohymvdbdto

            Public Property [type] As String

            Public Property properties As Properties47
        End Class

    End Class
End Namespace
