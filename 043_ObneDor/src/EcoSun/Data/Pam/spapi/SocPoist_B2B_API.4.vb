' Plain data classes with no behaviour that together mirror the nested shape of an OpenAPI-style
' description for a ping endpoint and two EPN endpoints. Each path class holds a get operation.
' Each operation holds tags, parameters and a responses object. Each response holds a description
' and content keyed by media type, which leads either to a schema reference or to an example body.
' Numbered type names keep each nested node a distinct type, even where shapes match exactly, as
' with Info5 and Info6.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Content12
        ''' <summary>
        ''' Holds only the application/json branch of a content node, which leads to a schema
        ''' reference.
        ''' </summary>
        Public Property applicationjson As ApplicationJson12
    End Class
    Public Class ApplicationJson12
        Public Property schema As Schema12
    End Class
    Public Class Schema12
        ''' <summary>
        ''' The schema is referenced by a string rather than embedded, so the target schema's
        ''' structure is not captured in this object.
        ''' </summary>
        Public Property ref As String
    End Class


    Public Class Parameter4
        Public Property name As String
        ''' <summary>
        ''' The leading underscore lets the Visual Basic keyword In be used as the property name;
        ''' the value says where the parameter is sent.
        ''' </summary>
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema13
    End Class
    Public Class Schema13
        Public Property type As String
    End Class


    Public Class B2bPing
        ''' <summary>
        ''' Same underscore convention for the keyword Get; a path object here has a slot for a get
        ''' operation only, so other HTTP verbs cannot be held.
        ''' </summary>
        Public Property _get As Get1
    End Class
    Public Class Get1
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' Responses are fixed properties per status code rather than a dictionary, so only codes
        ''' with a property (200 and 401 here) can be represented.
        ''' </summary>
        Public Property responses As Responses5
    End Class
    Public Class Responses5
        ''' <summary>
        ''' Identifiers cannot start with a digit, hence the underscore before each status code.
        ''' </summary>
        Public Property _200 As _2005
        Public Property _401 As _4012
    End Class
    Public Class _2005
        Public Property description As String
        Public Property content As Content13
    End Class
    Public Class Content13
        ''' <summary>
        ''' The ping success body is described as plain text with an example string, whereas the
        ''' other success responses point to JSON schemas.
        ''' </summary>
        Public Property textplain As TextPlain
    End Class
    Public Class TextPlain
        Public Property example As String
    End Class

    Public Class _4012
        Public Property description As String
    End Class

    Public Class B2bEpnOznameniaIdentifikatoroznamenia
        Public Property _get As Get2
    End Class
    Public Class Get2
        Public Property tags As String
        Public Property operationId As String
        ''' <summary>
        ''' A single Parameter5 rather than a collection, so this operation can hold exactly one
        ''' parameter.
        ''' </summary>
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
        Public Property applicationjson As ApplicationJson13
    End Class
    Public Class ApplicationJson13
        Public Property schema As Schema14
    End Class
    Public Class Schema14
        Public Property ref As String
    End Class

    Public Class _4013
        Public Property description As String
        Public Property content As Content15
    End Class
    Public Class Content15
        Public Property applicationjson As ApplicationJson14
    End Class
    Public Class ApplicationJson14
        ''' <summary>
        ''' Error responses carry an example body instead of a schema reference; the example wraps
        ''' an info block.
        ''' </summary>
        Public Property example As Example7
    End Class
    Public Class Example7
        Public Property info As Info5
    End Class
    Public Class Info5
        ''' <summary>
        ''' The same four fields repeat in Info6 for the 500 response, kept as a separate type by
        ''' the numbering scheme.
        ''' </summary>
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

    Public Class _5002
        Public Property description As String
        Public Property content As Content16
    End Class
    Public Class Content16
        Public Property applicationjson As ApplicationJson15
    End Class
    Public Class ApplicationJson15

        Public Property example As Example8
    End Class
    Public Class Example8
        Public Property info As Info6
    End Class
    Public Class Info6
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class
    Public Class Parameter5
        Public Property name As String
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema15
    End Class
    Public Class Schema15
        Public Property type As String
    End Class

    Public Class B2bEpnEpn
        Public Property _get As Get3
    End Class

    Public Class Get3
        Public Property tags As String
        Public Property operationId As String
        ''' <summary>
        ''' Get3 repeats the shape of Get2 with its own numbered parameter and response types.
        ''' </summary>
        Public Property parameters As Parameter6
        Public Property responses As Responses7
    End Class
    Public Class Responses7
        Public Property _200 As _2007
        Public Property _401 As _4014
        Public Property _500 As _5003
    End Class
    Public Class _2007
        Public Property description As String
        Public Property content As Content17
    End Class
    Public Class Content17
        Public Property applicationjson As ApplicationJson16
    End Class
    Public Class ApplicationJson16
        Public Property schema As Schema16
    End Class


End Class
End Namespace
