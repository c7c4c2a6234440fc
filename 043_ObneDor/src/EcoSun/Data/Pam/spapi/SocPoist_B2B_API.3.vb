' Plain data classes that mirror the nested shape of an OpenAPI-style description of POST
' operations, with no behaviour of their own. A path wrapper such as
' B2bEkpOdvUploaddokumentmvvppVs holds one post object, which links to a parameter, a request body
' and a responses object. Each of these descends through content and an application/json holder to
' a schema that carries only a reference string. The same chain is declared again for each
' operation under numbered class names, so its classes are separate types and can't be swapped
' even where their members match.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    Partial Public Class Post1
        ''' <summary>
        ''' Post1 has the same members as Post2 and Post3 except tags.
        ''' </summary>
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter2
        Public Property requestBody As Requestbody1
        Public Property responses As Responses2
    End Class

    ''' <summary>
    ''' A request body pairs a description and a required flag with the content classes that hold
    ''' its JSON schema and sample.
    ''' </summary>
    Public Class Requestbody1
        Public Property description As String
        Public Property content As Content7
        Public Property required As Boolean
    End Class

    Public Class Content7
        Public Property applicationjson As ApplicationJson7
    End Class

    ''' <summary>
    ''' The example holds the whole sample request as one requestData string, so a structured sample
    ''' must be kept as text.
    ''' </summary>
    Public Class ApplicationJson7
        Public Property schema As Schema5
        Public Property example As Example4
    End Class

    ''' <summary>
    ''' The schema is held only as a reference string; no inline schema members exist, so a model
    ''' stored in place has nowhere to go.
    ''' </summary>
    Public Class Schema5
        Public Property ref As String
    End Class

    Public Class Example4
        Public Property requestData As String
    End Class

    Public Class Responses2
        ''' <summary>
        ''' The leading underscore is needed because a Visual Basic identifier can't begin with a
        ''' digit. Only this one response code has a property.
        ''' </summary>
        Public Property _200 As _2002
    End Class

    Public Class _2002
        Public Property description As String
        Public Property content As Content8
    End Class

    Public Class Content8
        Public Property applicationjson As ApplicationJson8
    End Class

    Public Class ApplicationJson8
        Public Property schema As Schema6
    End Class

    Public Class Schema6
        Public Property ref As String
    End Class

    ''' <summary>
    ''' parameters is a single object and not a collection, so an operation holds at most one
    ''' parameter; _in gives where that parameter is placed.
    ''' </summary>
    Public Class Parameter2
        Public Property name As String
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema7
    End Class

    Public Class Schema7
        ''' <summary>
        ''' The brackets escape the Type keyword so it can be used as a property name.
        ''' </summary>
        Public Property [type] As String
    End Class

    ''' <summary>
    ''' The path wrapper carries only a post operation, so no other HTTP method can be stored for
    ''' this path.
    ''' </summary>
    Public Class B2bEkpOdvUploaddokumentmvvppVs
        Public Property post As Post2
    End Class

    Public Class Post2
        ''' <summary>
        ''' tags is a single string and not a list, so an operation with several tags can't hold
        ''' them all.
        ''' </summary>
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter3
        Public Property requestBody As Requestbody2
        Public Property responses As Responses3
    End Class

    Public Class Requestbody2
        Public Property description As String
        Public Property content As Content9
        Public Property required As Boolean
    End Class

    Public Class Content9
        Public Property applicationjson As ApplicationJson9
    End Class

    Public Class ApplicationJson9
        Public Property schema As Schema8
        Public Property example As Example5
    End Class

    Public Class Schema8
        Public Property ref As String
    End Class

    Public Class Example5
        Public Property requestData As String
    End Class

    Public Class Responses3
        Public Property _200 As _2003
    End Class

    Public Class _2003
        Public Property description As String
        Public Property content As Content10
    End Class

    Public Class Content10
        Public Property applicationjson As ApplicationJson10
    End Class

    Public Class ApplicationJson10
        Public Property schema As Schema9
    End Class

    Public Class Schema9
        Public Property ref As String
    End Class

    Public Class Parameter3
        Public Property name As String
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema10
    End Class

    Public Class Schema10
        Public Property [type] As String
    End Class

    ''' <summary>
    ''' The second upload path repeats the first wrapper's shape, with its own Post3 chain.
    ''' </summary>
    Public Class B2bEkpOdvUploaddokumenteldpVs
        Public Property post As Post3
    End Class

    Public Class Post3
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter4
        Public Property requestBody As Requestbody3
        Public Property responses As Responses4
    End Class

    Public Class Requestbody3
        Public Property description As String
        Public Property content As Content11
        Public Property required As Boolean
    End Class

    Public Class Content11
        Public Property applicationjson As ApplicationJson11
    End Class

    Public Class ApplicationJson11
        Public Property schema As Schema11
        Public Property example As Example6
    End Class

    Public Class Schema11
        Public Property ref As String
    End Class

    Public Class Example6
        Public Property requestData As String
    End Class

    ''' <summary>
    ''' The response chain for Post3 follows the same _200 pattern as Responses2 and Responses3.
    ''' </summary>
    Public Class Responses4
        Public Property _200 As _2004
    End Class

    Public Class _2004
        Public Property description As String
        Public Property content As Content12
    End Class

    Partial Public Class Content12
    End Class

End Class
End Namespace
