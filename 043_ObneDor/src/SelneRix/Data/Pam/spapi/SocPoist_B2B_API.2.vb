' Mirrors the nested shape of an OpenAPI description as plain property classes with no logic or
' shared state. Each of the three endpoint classes holds one GET operation carrying text metadata,
' one parameter and a response set for status 200. A response chain runs from the operation
' through the response, its content and a JSON media entry down to a schema that holds only a
' reference string, while the parameter points to a schema holding only a type name. Each endpoint
' repeats this shape with its own numbered classes instead of shared types, so a change to one
' chain must be copied to the others.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Schema47
        Public Property [type] As String
    End Class

    Public Class B2bEkpOdvDetailEldpVs
        ''' <summary>
        ''' Named _get because Get is a Visual Basic keyword; it holds the endpoint's only
        ''' operation.
        ''' </summary>
        Public Property _get As Get19
    End Class

    Public Class Get19
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' Typed as a single Parameter22, so each operation here can hold just one parameter.
        ''' </summary>
        Public Property parameters As Parameter22
        Public Property responses As Responses23
    End Class

    Public Class Responses23
        ''' <summary>
        ''' Stands for the HTTP 200 response; an identifier cannot begin with a digit, hence the
        ''' leading underscore.
        ''' </summary>
        Public Property _200 As _20023
    End Class

    Public Class _20023
        Public Property description As String
        Public Property content As Content38
    End Class

    Public Class Content38
        ''' <summary>
        ''' Holds the entry for the application/json media type, whose slash cannot appear in a
        ''' property name.
        ''' </summary>
        Public Property applicationjson As ApplicationJson37
    End Class

    Public Class ApplicationJson37
        Public Property schema As Schema48
    End Class

    Public Class Schema48
        ''' <summary>
        ''' Holds a reference string to a schema rather than an inline schema body.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Parameter22
        Public Property name As String
        ''' <summary>
        ''' Says where the parameter is sent; In is a keyword, hence the underscore.
        ''' </summary>
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema49
    End Class

    Public Class Schema49
        Public Property [type] As String
    End Class

    Public Class B2bEkpOdvDetailChybyknrVs
        ''' <summary>
        ''' Same shape as B2bEkpOdvDetailEldpVs, built from its own classes Get20 through Schema51.
        ''' </summary>
        Public Property _get As Get20
    End Class

    Public Class Get20
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter23
        Public Property responses As Responses24
    End Class

    Public Class Responses24
        Public Property _200 As _20024
    End Class

    Public Class _20024
        Public Property description As String
        Public Property content As Content39
    End Class

    Public Class Content39
        Public Property applicationjson As ApplicationJson38
    End Class

    Public Class ApplicationJson38
        Public Property schema As Schema50
    End Class

    Public Class Schema50
        Public Property ref As String
    End Class

    Public Class Parameter23
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema51
    End Class

    Public Class Schema51
        Public Property [type] As String
    End Class

    Public Class B2bEkpOdvDetailChybyVs
        ''' <summary>
        ''' Same shape again, built from Get21 through Schema53.
        ''' </summary>
        Public Property _get As Get21
    End Class

    Public Class Get21
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter24
        Public Property responses As Responses25
    End Class

    Public Class Responses25
        Public Property _200 As _20025
    End Class

    Public Class _20025
        Public Property description As String
        Public Property content As Content40
    End Class

    Public Class Content40
        Public Property applicationjson As ApplicationJson39
    End Class

    Public Class ApplicationJson39
        Public Property schema As Schema52
    End Class

    Public Class Schema52
        Public Property ref As String
    End Class

    Public Class Parameter24
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema53
    End Class

    Public Class Schema53
        Public Property [type] As String
    End Class

    ''' <summary>
    ''' Holds the components section, here only its schemas part.
    ''' </summary>
    Public Class Components
        Public Property schemas As Schemas
    End Class

End Class
End Namespace
