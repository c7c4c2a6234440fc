' Plain data classes with no logic, nested the way an OpenAPI-style service description is laid
' out. A path entry holds a GET operation. The operation holds its metadata, one parameter and a
' response set. The response set reaches a JSON schema reference through a chain of
' single-property classes. Each of the three path entries here has its own copy of that chain, so
' the numbered types are structurally identical and differ only in which chain they belong to.
' Nothing is validated or defaulted, so every object-typed property stays Nothing until a caller
' or serializer fills it.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' No operation in this file refers to Parameter21. Its shape matches Parameter22–24: one named
    ''' input with its location, a required flag and a schema that carries only a type name.
    ''' </summary>
    Public Class Parameter21
        Public Property name As String
        ''' <summary>
        ''' In is a Visual Basic keyword, so this member uses the underscored name; _get below
        ''' follows the same pattern for Get.
        ''' </summary>
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema57
    End Class

    Public Class Schema57
        Public Property type As String
    End Class


    ''' <summary>
    ''' First path entry, whose chain runs Get19 → Responses23 → _20023 → Content37 →
    ''' ApplicationJson21 → Schema58, with its parameter described by Parameter22.
    ''' </summary>
    Public Class B2bEkpOdvDetailEldpVs
        Public Property _get As [Get19]
    End Class

    Public Class [Get19]
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' Holds a single Parameter22 rather than a collection, so this operation can describe at
        ''' most one parameter.
        ''' </summary>
        Public Property parameters As Parameter22
        Public Property responses As Responses23
    End Class


    Public Class Responses23
        ''' <summary>
        ''' An identifier cannot begin with a digit, so the HTTP 200 entry is exposed as _200. It is
        ''' the only response code these classes model.
        ''' </summary>
        Public Property _200 As _20023
    End Class

    Public Class _20023
        Public Property description As String
        Public Property content As Content37
    End Class

    Public Class Content37
        ''' <summary>
        ''' Stands for the application/json media-type entry, since a slash and a dot cannot appear
        ''' in an identifier.
        ''' </summary>
        Public Property applicationjson As ApplicationJson21
    End Class


    Public Class ApplicationJson21
        Public Property schema As Schema58
    End Class

    Public Class Schema58
        ''' <summary>
        ''' Holds the reference text pointing at a schema definition, not the schema itself. Nothing
        ''' here resolves it.
        ''' </summary>
        Public Property ref As String
    End Class


    Public Class Parameter22
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema59
    End Class

    Public Class Schema59
        Public Property type As String
    End Class


    ''' <summary>
    ''' Second path entry, whose chain runs Get20 → Responses24 → _20024 → Content38 →
    ''' ApplicationJson22 → Schema60, with Parameter23.
    ''' </summary>
    Public Class B2bEkpOdvDetailChybyknrVs
        Public Property _get As [Get20]

    End Class

    Public Class [Get20]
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
        Public Property content As Content38
    End Class

    Public Class Content38
        Public Property applicationjson As ApplicationJson22
    End Class


    Public Class ApplicationJson22
        Public Property schema As Schema60
    End Class

    Public Class Schema60
        Public Property ref As String
    End Class


    Public Class Parameter23
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema61
    End Class

    Public Class Schema61
        Public Property type As String
    End Class


    ''' <summary>
    ''' Third path entry, whose chain runs Get21 → Responses25 → _20025 → Content39 →
    ''' ApplicationJson23 → Schema62, with Parameter24.
    ''' </summary>
    Public Class B2bEkpOdvDetailChybyVs
        Public Property _get As [Get21]
    End Class

    Public Class [Get21]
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
        Public Property content As Content39
    End Class


    Public Class Content39
        Public Property applicationjson As ApplicationJson23
    End Class


    Public Class ApplicationJson23
        Public Property schema As Schema62
    End Class

    Public Class Schema62
        Public Property ref As String
    End Class

    Public Class Parameter24
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema63
    End Class

    Public Class Schema63
        Public Property type As String
    End Class

    ''' <summary>
    ''' Top-level container for shared definitions, the section that OpenAPI schema references of
    ''' the form components/schemas point into.
    ''' </summary>
    Public Class Components
        Public Property schemas As Schemas
    End Class


End Class
End Namespace
