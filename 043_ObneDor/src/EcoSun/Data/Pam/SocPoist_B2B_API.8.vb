' Plain property classes model part of an API description in the OpenAPI style. Each path class
' holds a get operation with its tags, summary, description, operationId, one parameter and its
' responses. The responses lead through a 200 entry to content, an application/json media entry
' and finally a schema holding a ref string. Numbered suffixes only keep otherwise identical
' shapes apart for each path. None of the classes has behaviour, so callers set and read every
' value.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class _20015
        ''' <summary>
        ''' Adds the content node to this 200-response shape. The chain Content29, ApplicationJson13
        ''' and Schema42 ends in the ref string.
        ''' </summary>
        Public Property content As Content29
    End Class

    Public Class Content29
        ''' <summary>
        ''' Stands for the application/json media type key, because a slash is not allowed in a
        ''' Visual Basic identifier.
        ''' </summary>
        Public Property applicationjson As ApplicationJson13
    End Class

    Public Class ApplicationJson13
        Public Property schema As Schema42
    End Class

    Public Class Schema42
        Public Property ref As String
    End Class

    Public Class Parameter14

        Public Property name As String

        ''' <summary>
        ''' Carries the parameter's location. The leading underscore is needed because In is a
        ''' Visual Basic keyword.
        ''' </summary>
        Public Property _in As String

        Public Property description As String

        Public Property required As Boolean

        Public Property schema As Schema43

    End Class

    Public Class Schema43
        Public Property type As String
    End Class

    Public Class B2bEkpOdvPrehladEldpVs

        ''' <summary>
        ''' Holds the path's get operation. The name is underscored because Get is reserved in
        ''' Visual Basic.
        ''' </summary>
        Public Property _get As Get12

    End Class

    Public Class Get12

        Public Property tags As String

        Public Property summary As String

        Public Property description As String

        Public Property operationId As String

        ''' <summary>
        ''' Typed as a single Parameter15 rather than a collection, so this operation can represent
        ''' only one parameter.
        ''' </summary>
        Public Property parameters As Parameter15

        Public Property responses As Responses16

    End Class

    Public Class Responses16

        ''' <summary>
        ''' Names the status code with a leading underscore because an identifier cannot start with
        ''' a digit. Only this one response code is modelled.
        ''' </summary>
        Public Property _200 As _20016

    End Class

    Public Class _20016
        Public Property description As String
        Public Property content As Content30
    End Class

    Public Class Content30
        Public Property applicationjson As ApplicationJson14
    End Class

    Public Class ApplicationJson14
        Public Property schema As Schema44
    End Class

    Public Class Schema44
        Public Property ref As String
    End Class

    Public Class Parameter15

        Public Property name As String

        Public Property _in As String

        Public Property description As String

        Public Property required As Boolean

        Public Property schema As Schema45

    End Class

    Public Class Schema45
        Public Property type As String
        ''' <summary>
        ''' Unlike the other parameter schemas, this one carries a format alongside the type, which
        ''' refines how the type's value is written.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class B2bEkpOdvPrehladChybyregistracieVs

        Public Property _get As Get13

    End Class

    Public Class Get13

        Public Property tags As String

        Public Property summary As String

        Public Property description As String

        Public Property operationId As String

        Public Property parameters As Parameter16

        Public Property responses As Responses17

    End Class

    Public Class Responses17

        Public Property _200 As _20017

    End Class

    Public Class _20017
        Public Property description As String
        Public Property content As Content31
    End Class

    Public Class Content31
        Public Property applicationjson As ApplicationJson15
    End Class

    Public Class ApplicationJson15
        Public Property schema As Schema46
    End Class

    Public Class Schema46
        Public Property ref As String
    End Class

    Public Class Parameter16

        Public Property name As String

        Public Property _in As String

        Public Property description As String

        Public Property required As Boolean

        Public Property schema As Schema47

    End Class

    Public Class Schema47
        Public Property type As String
    End Class

    ''' <summary>
    ''' Each path class has its own numbered set of classes, with each number rising by one from the
    ''' previous path. For example, this path uses Get14, Responses18, _20018, Content32,
    ''' ApplicationJson16, Schema48, Parameter17 and Schema49.
    ''' </summary>
    Public Class B2bEkpOdvDetailVykazpoistnehoaprispevkovVs

        Public Property _get As Get14

    End Class

    Public Class Get14

        Public Property tags As String

        Public Property summary As String

        Public Property description As String

        Public Property operationId As String

        Public Property parameters As Parameter17

        Public Property responses As Responses18

    End Class

    Public Class Responses18

        Public Property _200 As _20018

    End Class

    Public Class _20018
        Public Property description As String
        Public Property content As Content32
    End Class

    Public Class Content32
        Public Property applicationjson As ApplicationJson16
    End Class

    Public Class ApplicationJson16
        Public Property schema As Schema48
    End Class

    Public Class Schema48
        Public Property ref As String
    End Class

    Public Class Parameter17

        Public Property name As String

        Public Property _in As String

        Public Property description As String

        Public Property required As Boolean

        Public Property schema As Schema49

    End Class

    Public Class Schema49
        Public Property type As String
    End Class

    ''' <summary>
    ''' Follows the same pattern: its operation is typed as Get15.
    ''' </summary>
    Public Class B2bEkpOdvDetailSaldokontoVs

        Public Property _get As Get15

    End Class
End Class
End Namespace
