' Plain property classes that hold an API description of the kind OpenAPI uses, built so a JSON
' document can be read into nested objects. Each endpoint class holds one GET operation. That
' operation points to its parameter object and to a responses object, which leads through the 200
' entry and its JSON content down to a schema holding a reference string. The classes share no
' state and need no call order; the numeric suffixes only keep otherwise identical nested shapes
' apart.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API


    Partial Public Class Parameter10
        ''' <summary>
        ''' Describes one parameter through its text, a required flag and a schema that carries only
        ''' a type name.
        ''' </summary>
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema35
    End Class
    Public Class Schema35
        Public Property type As String
    End Class
    ''' <summary>
    ''' Only a GET operation is modelled per endpoint, so the graph runs endpoint, then Get8, then
    ''' Parameter11 and Responses12.
    ''' </summary>
    Public Class B2bEkpOdvPrehladReglistfoVs
        ''' <summary>
        ''' The leading underscore is needed because Get is a Visual Basic keyword.
        ''' </summary>
        Public Property _get As Get8
    End Class
    Public Class Get8
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' This holds a single Parameter11 object rather than a collection, so each operation
        ''' modelled here carries at most one parameter.
        ''' </summary>
        Public Property parameters As Parameter11
        Public Property responses As Responses12
    End Class

    Public Class Responses12
        ''' <summary>
        ''' Only the 200 status is typed; an identifier cannot start with a digit, hence the
        ''' underscore.
        ''' </summary>
        Public Property _200 As _20012
    End Class

    Public Class _20012
        Public Property description As String
        Public Property content As Content26
    End Class

    Public Class Content26
        ''' <summary>
        ''' Holds the schema for the JSON media type of the successful response.
        ''' </summary>
        Public Property applicationjson As ApplicationJson10
    End Class

    Public Class ApplicationJson10
        Public Property schema As Schema36
    End Class

    Public Class Schema36
        ''' <summary>
        ''' The response schema is kept as this one reference string and is not expanded into typed
        ''' members.
        ''' </summary>
        Public Property ref As String
    End Class
    Public Class Parameter11
        Public Property name As String
        ''' <summary>
        ''' The underscore is needed because In is a Visual Basic keyword.
        ''' </summary>
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema37
    End Class
    Public Class Schema37
        Public Property type As String
    End Class
    Public Class B2bEkpOdvPrehladMesacnyvykazVs
        Public Property _get As Get9
    End Class

    Public Class Get9
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter12
        Public Property responses As Responses13
    End Class

    Public Class Responses13
        Public Property _200 As _20013
    End Class

    Public Class _20013
        Public Property description As String
        Public Property content As Content27
    End Class

    Public Class Content27
        Public Property applicationjson As ApplicationJson11
    End Class

    Public Class ApplicationJson11
        Public Property schema As Schema38
    End Class

    Public Class Schema38
        Public Property ref As String
    End Class
    Public Class Parameter12
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema39
    End Class
    Public Class Schema39
        Public Property type As String
        ''' <summary>
        ''' Of the schemas in this file, only this one has format next to type.
        ''' </summary>
        Public Property format As String
    End Class
    ''' <summary>
    ''' Has the same endpoint, operation, response and parameter layout as above, using the next
    ''' numbered classes.
    ''' </summary>
    Public Class B2bEkpOdvPrehladIcpvrcVs
        Public Property _get As Get10
    End Class

    Public Class Get10
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter13
        Public Property responses As Responses14
    End Class

    Public Class Responses14
        Public Property _200 As _20014
    End Class

    Public Class _20014
        Public Property description As String
        Public Property content As Content28
    End Class

    Public Class Content28
        Public Property applicationjson As ApplicationJson12
    End Class

    Public Class ApplicationJson12
        Public Property schema As Schema40
    End Class

    Public Class Schema40
        Public Property ref As String
    End Class
    Public Class Parameter13
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema41
    End Class
    Public Class Schema41
        Public Property type As String
    End Class
    Public Class B2bEkpOdvPrehladIcpvobdobieVs
        Public Property _get As Get11
    End Class

    Public Class Get11
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter14
        Public Property responses As Responses15
    End Class

    Public Class Responses15
        Public Property _200 As _20015
    End Class

    Partial Public Class _20015
        Public Property description As String
    End Class

End Class
End Namespace
