' Describes an API operation document as nested classes that hold only auto-properties and contain
' no logic. An operation (Get3, Get4) holds its tags, operationId, one parameter and a responses
' object, whose properties are named after the status codes 200, 401 and 500. Each response leads
' through content and a lipa object to a schema reference, and error responses also carry an
' example with an info block. Every nesting level has its own numbered type even where shapes
' match, so an Info7 value cannot be assigned to an Info9 without copying each field.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API
    Public Class Get3
        Public Property tags As String
        Public Property operationId As String
        Public Property parameters As Parameter6
        Public Property responses As Responses7
    End Class

    Public Class Responses7
        ''' <summary>
        ''' Leading underscores let numeric status codes, which are not valid VB identifiers, serve
        ''' as property names.
        ''' </summary>
        Public Property _200 As _2007
        Public Property _500 As _5003
        Public Property _401 As _4014
    End Class

    Public Class _2007
        Public Property description As String
        Public Property content As Content17
    End Class

    Public Class Content17
        Public Property lipa As Lipa9
    End Class

    ''' <summary>
    ''' For the success response the lipa level carries only a schema reference and no example,
    ''' unlike the 500 and 401 levels.
    ''' </summary>
    Public Class Lipa9
        Public Property schema As Schema22
    End Class

    Public Class Schema22
        ''' <summary>
        ''' ref holds the schema reference as plain text, and nothing here resolves it.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class _5003
        Public Property description As String
        Public Property content As Content18
    End Class

    Public Class Content18
        Public Property lipa As Lipa10
    End Class

    Public Class Lipa10
        Public Property schema As Schema23
        Public Property example As Example9
    End Class

    Public Class Schema23
        Public Property ref As String
    End Class

    Public Class Example9
        ''' <summary>
        ''' data is typed Object, so an example payload of any shape fits, but reading it needs
        ''' casts or late binding.
        ''' </summary>
        Public Property data As Object
        Public Property info As Info7
    End Class

    Public Class Info7
        ''' <summary>
        ''' When left unset, statusKod and trvanieMs default to 0, which cannot be told apart from
        ''' an explicit 0. The two strings default to Nothing.
        ''' </summary>
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

    Public Class _4014
        Public Property description As String
        Public Property content As Content19
    End Class

    Public Class Content19
        Public Property lipa As Lipa11
    End Class

    Public Class Lipa11
        Public Property schema As Schema24
        Public Property example As Example10
    End Class

    Public Class Schema24
        Public Property ref As String
    End Class

    Public Class Example10
        Public Property data As Object
        Public Property info As Info8
    End Class

    Public Class Info8
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

    Public Class Parameter6
        Public Property name As String
        ''' <summary>
        ''' _in and _enum take an underscore because In and Enum are VB keywords.
        ''' </summary>
        Public Property _in As String
        ''' <summary>
        ''' required reads False when it is never set.
        ''' </summary>
        Public Property required As Boolean
        Public Property schema As Schema25
    End Class

    Public Class Schema25
        Public Property type As String
        Public Property _enum As String
    End Class

    ''' <summary>
    ''' B2bEpnEpnId holds one operation under _get, since Get is a keyword, and it is the only type
    ''' here that wraps an operation.
    ''' </summary>
    Public Class B2bEpnEpnId
        Public Property _get As Get4
    End Class

    Public Class Get4
        Public Property tags As String
        Public Property operationId As String
        Public Property parameters As Parameter7
        Public Property responses As Responses8
    End Class

    Public Class Responses8
        Public Property _401 As _4015
        Public Property _200 As _2008
        Public Property _500 As _5004
    End Class

    Public Class _4015
        Public Property description As String
        Public Property content As Content20
    End Class

    Public Class Content20
        Public Property lipa As Lipa12
    End Class

    Public Class Lipa12
        Public Property schema As Schema26
        Public Property example As Example11
    End Class

    Public Class Schema26
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Unlike Example9 and Example10, this example has no data member and holds only info.
    ''' </summary>
    Public Class Example11
        Public Property info As Info9
    End Class

    Public Class Info9
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

    Public Class _2008
        Public Property description As String
        Public Property content As Content21
    End Class

    Public Class Content21
        Public Property lipa As Lipa13
    End Class

    Public Class Lipa13
        Public Property schema As Schema27
    End Class

    Public Class Schema27
        Public Property ref As String
    End Class

    Public Class _5004
        Public Property description As String
        ''' <summary>
        ''' Content22 declares no members in this declaration, so this 500 response carries no
        ''' schema or example, unlike the 500 response of Get3.
        ''' </summary>
        Public Property content As Content22
    End Class

    Partial Public Class Content22
    End Class
End Class
End Namespace
