' Declares nested property classes inside SocPoist_B2B_API that mirror, region by region, the JSON
' description of single POST upload operations. A path object holds a post operation, which holds
' its parameter, request body and 200 response. Each of these nests content, a media type, and
' then a schema reference or example. The classes carry no behaviour or shared state, only
' auto-properties for a serializer to fill or read, so names and nesting must follow the JSON they
' map. Each region repeats the shape with new numeric suffixes.
Imports ObneDor.EcoSun.Data.Pam
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

#Region "582_odv-uploaddokumentrlfo-vs.json"
    ''' <summary>
    ''' Pairs a type name with an enum value, both as strings; the leading underscore is needed
    ''' because Enum is a Visual Basic keyword.
    ''' </summary>
    Public Class Schema8
        Public Property type As String
        Public Property _enum As String
    End Class
    ''' <summary>
    ''' Root object for one path; only a post operation is modelled, so this is the entry point of
    ''' the tree below.
    ''' </summary>
    Public Class B2bEkpOdvUploaddokumentrlfoVs
        Public Property post As Post1
    End Class

    ''' <summary>
    ''' The numeric suffixes keep names distinct because every class here is nested in the same
    ''' containing class; Post2 and Post3 repeat this shape.
    ''' </summary>
    Public Class Post1
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter2
        Public Property requestBody As Requestbody1
        Public Property responses As Responses2
    End Class

    Public Class Requestbody1
        Public Property description As String
        Public Property content As Content7
        Public Property required As Boolean
    End Class

    Public Class Content7
        ''' <summary>
        ''' A key containing a slash cannot be a Visual Basic identifier, so the media type name is
        ''' run together here.
        ''' </summary>
        Public Property applicationjson As ApplicationJson1
    End Class

    Public Class ApplicationJson1
        Public Property schema As Schema9
        Public Property example As Example4
    End Class

    Public Class Schema9
        ''' <summary>
        ''' Holds a reference string to a schema rather than an inline schema, so resolving it is
        ''' left to whoever reads the tree.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Example4
        ''' <summary>
        ''' The example request is kept as one string, not as a structured object.
        ''' </summary>
        Public Property requestData As String
    End Class

    Public Class Responses2
        ''' <summary>
        ''' Identifiers cannot begin with a digit, so the status code key gets a leading underscore;
        ''' 200 is the only response modelled.
        ''' </summary>
        Public Property _200 As _2002
    End Class

    Public Class _2002
        Public Property description As String
        Public Property content As Content8
    End Class

    Public Class Content8
        Public Property applicationjson As ApplicationJson2
    End Class

    Public Class ApplicationJson2
        Public Property schema As Schema10
    End Class

    Public Class Schema10
        Public Property ref As String
    End Class

    Public Class Parameter2
        Public Property name As String
        ''' <summary>
        ''' In is a Visual Basic keyword, hence the underscore prefix, as with _enum above.
        ''' </summary>
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema11
    End Class

    Public Class Schema11
        Public Property type As String
    End Class
#End Region

#Region "/odv-uploaddokumentmvvpp-vs.json"
    ''' <summary>
    ''' Second upload operation, with the same chain as the first region from post down to parameter
    ''' schema, renumbered Post2 and Schema12 to Schema14.
    ''' </summary>
    Public Class B2bEkpOdvUploaddokumentmvvppVs
        Public Property post As Post2
    End Class

    Public Class Post2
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
        Public Property applicationjson As ApplicationJson3
    End Class

    Public Class ApplicationJson3
        Public Property schema As Schema12
        Public Property example As Example5
    End Class

    Public Class Schema12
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
        Public Property applicationjson As ApplicationJson4
    End Class

    Public Class ApplicationJson4
        Public Property schema As Schema13
    End Class

    Public Class Schema13
        Public Property ref As String
    End Class

    Public Class Parameter3
        Public Property name As String
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema14
    End Class

    Public Class Schema14
        Public Property type As String
    End Class
#End Region

#Region "odv-uploaddokumenteldp-vs.json"
    ''' <summary>
    ''' Third upload operation, following the same post, request body and content chain as the two
    ''' regions above.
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
        Public Property applicationjson As ApplicationJson5
    End Class

    Partial Public Class ApplicationJson5
    End Class
#End Region


End Class
End Namespace
