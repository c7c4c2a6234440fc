' Nested, data-only classes that mirror the layout of an OpenAPI-style API description. Path
' classes hold a get operation, and each operation holds parameters and responses keyed by HTTP
' status. Each response holds content, and each content entry holds a schema reference and
' sometimes an example. Every class is a plain property bag with no logic, so reading or building
' a description means walking these references from the path class down to the leaf strings and
' numbers. Each position in the tree has its own numbered class even where the shapes match, so an
' instance at one position cannot be assigned to another without copying it member by member.
' Unset references stay Nothing, Booleans stay False and Int32 values stay 0.
Namespace EcoSun.Data.Pam
    Partial Public Class SocPoist_B2B_API

        Partial Public Class ApplicationJson5

            ''' <summary>
            ''' Backing field for schema. The explicit property pair below behaves like the
            ''' auto-properties used by the other classes, with no validation or side effects.
            ''' </summary>
            Private _schema As Schema15

            Private _example As Example6

            Public Property schema As Schema15
                Get
                    Return _schema
                End Get
                Set(value As Schema15)
                    _schema = value
                End Set
            End Property

            Public Property example As Example6
                Get
                    Return _example
                End Get
                Set(value As Example6)
                    _example = value
                End Set
            End Property

        End Class

        Public Class Schema15

            ''' <summary>
            ''' Holds the schema reference as a plain string, and nothing here resolves or checks
            ''' it.
            ''' </summary>
            Public Property ref As String

        End Class

        Public Class Example6

            ''' <summary>
            ''' The example request is a single string and is not parsed or checked against the
            ''' schema reference beside it.
            ''' </summary>
            Public Property requestData As String

        End Class

        Public Class Responses4

            ''' <summary>
            ''' Visual Basic identifiers cannot begin with a digit, so status-code keys such as 200
            ''' are carried by names with a leading underscore.
            ''' </summary>
            Public Property _200 As _2004

        End Class

        Public Class _2004

            Public Property description As String

            Public Property content As Content12

        End Class

        Public Class Content12

            Public Property applicationjson As ApplicationJson6

        End Class

        Public Class ApplicationJson6

            Public Property schema As Schema16

        End Class

        Public Class Schema16

            Public Property ref As String

        End Class

        Public Class Parameter4

            Public Property name As String

            ''' <summary>
            ''' In is a Visual Basic keyword, hence the underscore prefix, as with _get and _enum
            ''' elsewhere. The type property below uses bracket escaping instead.
            ''' </summary>
            Public Property _in As String

            ''' <summary>
            ''' Defaults to False when never assigned.
            ''' </summary>
            Public Property required As Boolean

            Public Property schema As Schema17

        End Class

        Public Class Schema17

            Public Property [type] As String

        End Class

        Public Class B2bPing

            Public Property _get As Get1

        End Class

        Public Class Get1

            Public Property tags As String

            Public Property summary As String

            Public Property description As String

            Public Property operationId As String

            Public Property responses As Responses5

        End Class

        Public Class Responses5

            Public Property _401 As _4012

            Public Property _200 As _2005

        End Class

        Public Class _4012

            Public Property description As String

        End Class

        Public Class _2005

            Public Property description As String

            Public Property content As Content13

        End Class

        Public Class Content13

            Public Property textplain As TextPlain

        End Class

        Public Class TextPlain

            ''' <summary>
            ''' This content entry carries only an example string and no schema reference, unlike
            ''' every other content class in this file.
            ''' </summary>
            Public Property example As String

        End Class

        Public Class B2bEpnOznameniaId

            Public Property _get As Get2

        End Class

        Public Class Get2

            Public Property tags As String

            Public Property operationId As String

            Public Property parameters As Parameter5

            Public Property responses As Responses6

        End Class

        Public Class Responses6

            Public Property _200 As _2006

            Public Property _401 As _4013

            Public Property _500 As _5002

        End Class

        Public Class _2006

            Public Property description As String

            Public Property content As Content14

        End Class

        Public Class Content14

            ''' <summary>
            ''' This is the only content entry for the success response. The 401 and 500 responses
            ''' use the same lipa key, but their classes add an example next to the schema.
            ''' </summary>
            Public Property lipa As Lipa6

        End Class

        Public Class Lipa6

            Public Property schema As Schema18

        End Class

        Public Class Schema18

            Public Property ref As String

        End Class

        Public Class _4013

            Public Property description As String

            Public Property content As Content15

        End Class

        Public Class Content15

            Public Property lipa As Lipa7

        End Class

        Public Class Lipa7

            Public Property schema As Schema19

            Public Property example As Example7

        End Class

        Public Class Schema19

            Public Property ref As String

        End Class

        Public Class Example7

            Public Property info As Info5

        End Class

        Public Class Info5

            ''' <summary>
            ''' statusKod and trvanieMs are Int32, so absent values read as 0 rather than Nothing,
            ''' while the two error strings stay Nothing.
            ''' </summary>
            Public Property statusKod As Int32

            Public Property trvanieMs As Int32

            Public Property errorKod As String

            Public Property errorSprava As String

        End Class

        Public Class _5002

            Public Property description As String

            Public Property content As Content16

        End Class

        Public Class Content16

            Public Property lipa As Lipa8

        End Class

        Public Class Lipa8

            Public Property schema As Schema20

            Public Property example As Example8

        End Class

        Public Class Schema20

            Public Property ref As String

        End Class

        Public Class Example8

            Public Property info As Info6

        End Class

        ''' <summary>
        ''' Same four members as Info5, but a distinct type, so an Info5 value cannot be assigned
        ''' here directly.
        ''' </summary>
        Public Class Info6

            Public Property statusKod As Int32

            Public Property trvanieMs As Int32

            Public Property errorKod As String

            Public Property errorSprava As String

        End Class

        Public Class Parameter5

            Public Property name As String

            Public Property _in As String

            Public Property required As Boolean

            Public Property schema As Schema21

        End Class

        Public Class Schema21

            Public Property [type] As String

            Public Property _enum As String

        End Class

        Public Class B2bEpnEpn

            ''' <summary>
            ''' As with B2bPing and B2bEpnOznameniaId, only a get operation is modelled for this
            ''' path.
            ''' </summary>
            Public Property _get As Get3

        End Class

    End Class

End Namespace
