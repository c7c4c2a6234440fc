' Typed classes nested in SocPoist_B2B_API follow the shape of an OpenAPI document for several GET
' endpoints. Each endpoint class holds one Get operation with its descriptive text, one parameter
' and a Responses object. The 200 response leads through a content holder and a media-type holder
' to a schema that is only a reference string. Parameter classes pair a name and location with a
' small schema giving the value's type, and each endpoint has its own numbered chain of classes
' with matching shapes.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Public Class Parameter14
        Public Property name As String
        ''' <summary>
        ''' The leading underscore lets the keyword In serve as a property name; the value gives the
        ''' parameter's location, as the OpenAPI "in" field does.
        ''' </summary>
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema33
    End Class

    Public Class Schema33
        Public Property type As String
    End Class

    Public Class B2bEkpOdvPrehladEldpVs
        ''' <summary>
        ''' Get is a Visual Basic keyword, hence the underscore; this operation is the endpoint's
        ''' only member.
        ''' </summary>
        Public Property _get As Get12
    End Class

    Public Class Get12
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' Typed as a single Parameter15 rather than a collection, so this operation can describe
        ''' just one parameter.
        ''' </summary>
        Public Property parameters As Parameter15
        Public Property responses As Responses16
    End Class

    Public Class Responses16
        ''' <summary>
        ''' An identifier cannot start with a digit, so the HTTP 200 status key is held as _200.
        ''' </summary>
        Public Property _200 As _20016
    End Class

    Public Class _20016
        Public Property description As String
        Public Property content As Content31
    End Class

    Public Class Content31
        ''' <summary>
        ''' Stands for the application/json media type, whose slash is not allowed in an identifier.
        ''' </summary>
        Public Property applicationjson As ApplicationJson30
    End Class

    Public Class ApplicationJson30
        Public Property schema As Schema34
    End Class

    Public Class Schema34
        ''' <summary>
        ''' The response schema is given only as a reference string to a definition elsewhere in the
        ''' API document, not inline.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Parameter15
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema35
    End Class

    Public Class Schema35
        Public Property type As String
        ''' <summary>
        ''' Unlike Schema33 and Schema37, this schema carries a format next to the type, refining
        ''' how the value is read.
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
        Public Property content As Content32
    End Class

    Public Class Content32
        Public Property applicationjson As ApplicationJson31
    End Class

    Public Class ApplicationJson31
        Public Property schema As Schema36
    End Class

    Public Class Schema36
        Public Property ref As String
    End Class

    Public Class Parameter16
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema37
    End Class

    Public Class Schema37
        ''' <summary>
        ''' Only the type is held here, with no format.
        ''' </summary>
        Public Property type As String
    End Class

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
        Public Property content As Content33
    End Class

    Public Class Content33
        Public Property applicationjson As ApplicationJson32
    End Class

    Public Class ApplicationJson32
        Public Property schema As Schema38
    End Class

    Public Class Schema38
        Public Property ref As String
    End Class

    Public Class Parameter17
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema39
    End Class

    Public Class Schema39
        Public Property type As String
    End Class

    Public Class B2bEkpOdvDetailSaldokontoVs
        Public Property _get As Get15
    End Class

    Partial Public Class Get15
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter18
    End Class
End Class
End Namespace
