' Plain property-only classes, nested in the partial SocPoist_B2B_API class, form a typed tree
' shaped like an API description document. An endpoint class holds one get operation, whose
' responses object has one entry per HTTP status code. Each entry nests a description, a content
' holder and an application/json holder, and ends in either a schema reference or an example body.
' Example bodies pair a data or responseData payload with an info block of statusKod, trvanieMs,
' errorKod and errorSprava. No class has behaviour, so nothing here validates, fills or links
' these objects; callers set and read the properties directly.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API


    Public Class Schema16
        ''' <summary>
        ''' The reference is kept only as text; nothing in these classes resolves it to the schema
        ''' it names.
        ''' </summary>
        Property [ref] As String
    End Class

    Public Class _4014
        Property description As String
        Property content As Content18
    End Class

    Public Class Content18
        Property applicationjson As ApplicationJson17
    End Class

    Public Class ApplicationJson17
        Property example As Example9
    End Class


    Public Class Example9
        ''' <summary>
        ''' Typed as Object, so any value fits and these classes fix no shape for the payload.
        ''' </summary>
        Property data As [Object]
        Property info As Info7
    End Class

    Public Class Info7
        ''' <summary>
        ''' Integer, so a value outside the Int32 range cannot be held here.
        ''' </summary>
        Property statusKod As Integer
        Property trvanieMs As Integer
        Property errorKod As String
        Property errorSprava As String
    End Class

    Public Class _5003
        Property description As String
        Property content As Content19
    End Class

    Public Class Content19
        Property applicationjson As ApplicationJson18
    End Class

    Public Class ApplicationJson18
        Property example As Example10
    End Class

    Public Class Example10
        Property data As [Object]
        Property info As Info8
    End Class

    Public Class Info8
        Property statusKod As Integer
        Property trvanieMs As Integer
        Property errorKod As String
        Property errorSprava As String
    End Class


    Public Class Parameter6
        Property name As String
        ''' <summary>
        ''' The underscore is required because In is a Visual Basic keyword; _get is prefixed for
        ''' the same reason, and _200-style names are prefixed because identifiers cannot start with
        ''' a digit.
        ''' </summary>
        Property _in As String
        Property required As Boolean
        Property schema As Schema17
    End Class

    Public Class Schema17
        Property type As String
        Property format As String
    End Class

    Public Class B2bEpnEpnIdentifikatorpn
        Property _get As [Get4]
    End Class


    Public Class [Get4]
        Property tags As String
        Property operationId As String
        Property parameters As Parameter7
        Property responses As Responses8
    End Class

    Public Class Responses8
        ''' <summary>
        ''' Each handled status code has its own property, so a status not listed here has no slot
        ''' in this object.
        ''' </summary>
        Property _200 As _2008
        Property _401 As _4015
        Property _404 As _404
        Property _500 As _5004
    End Class

    Public Class _2008
        Property description As String
        Property content As Content20
    End Class

    Public Class Content20
        Property applicationjson As ApplicationJson19
    End Class

    Public Class ApplicationJson19
        Property schema As Schema18
    End Class

    Public Class Schema18
        Property [ref] As String
    End Class

    Public Class _4015
        Property description As String
        Property content As Content21
    End Class

    Public Class Content21
        Property applicationjson As ApplicationJson20
    End Class

    Public Class ApplicationJson20
        Property example As Example11
    End Class

    ''' <summary>
    ''' Unlike Example9 and Example10, this example has only an info block and no data member.
    ''' </summary>
    Public Class Example11
        Property info As Info9
    End Class

    Public Class Info9
        Property statusKod As Integer
        Property trvanieMs As Integer
        Property errorKod As String
        Property errorSprava As String
    End Class

    Public Class _404
        Property description As String
        Property content As Content22
    End Class

    Public Class Content22
        Property applicationjson As ApplicationJson21
    End Class

    Public Class ApplicationJson21
        Property example As Example12
    End Class

    Public Class Example12
        ''' <summary>
        ''' The payload here is a Responsedata object of code, message and severity strings rather
        ''' than a loose Object.
        ''' </summary>
        Property responseData As Responsedata
        Property info As Info10
    End Class

    Public Class Responsedata
        Property code As String
        Property message As String
        Property severity As String
    End Class

    Public Class Info10
        Property statusKod As Integer
        Property trvanieMs As Integer
        Property errorKod As String
        Property errorSprava As String
    End Class


    Public Class _5004
        Property description As String
        Property content As Content23
    End Class

    Public Class Content23
        Property applicationjson As ApplicationJson22
    End Class

    Public Class ApplicationJson22
        Property example As Example13
    End Class

    ''' <summary>
    ''' Like Example11, this body carries only an info block, with no payload member.
    ''' </summary>
    Public Class Example13
        Property info As Info11
    End Class

End Class
End Namespace
