' Nested data classes describe GET operations in the shape of an OpenAPI path entry. Each path
' class holds one Get class with its descriptive text, one parameter and a responses object. The
' responses object leads through a 200 entry, a content entry and an application/json entry to a
' schema that holds only a reference string. Each operation has its own numbered copy of this
' chain, so changing one chain does not affect the others. The classes hold no logic and keep no
' shared state.
Namespace EcoSun.Data.Pam.spapi
    Partial Public Class SocPoist_B2B_API

        ''' <summary>
        ''' One GET operation: free-text fields, an operationId, one parameter and the responses
        ''' keyed by status.
        ''' </summary>
        Public Class Get8
            Public Property tags As String
            Public Property summary As String
            Public Property description As String
            Public Property operationId As String
            ''' <summary>
            ''' Typed as a single object rather than a collection, so each operation can carry only
            ''' one parameter.
            ''' </summary>
            Public Property parameters As Parameter11
            Public Property responses As Responses12
        End Class

        Public Class Responses12
            ''' <summary>
            ''' The leading underscore is needed because a Visual Basic identifier cannot begin with
            ''' a digit. Only the 200 status is modelled.
            ''' </summary>
            Public Property _200 As _20012
        End Class
        Public Class _20012
            Public Property description As String
            Public Property content As Content27
        End Class
        Public Class Content27
            ''' <summary>
            ''' The single media-type entry for JSON responses.
            ''' </summary>
            Public Property applicationjson As ApplicationJson26
        End Class

        Public Class ApplicationJson26
            Public Property schema As Schema26
        End Class

        Public Class Schema26
            ''' <summary>
            ''' The response body is given only as a reference string, never as inline properties.
            ''' </summary>
            Public Property ref As String
        End Class

        Public Class Parameter11
            Public Property name As String
            ''' <summary>
            ''' The underscore avoids the Visual Basic keyword In. The value tells where the
            ''' parameter is supplied.
            ''' </summary>
            Public Property _in As String
            Public Property description As String
            ''' <summary>
            ''' As a Boolean this defaults to False, so a parameter counts as optional unless the
            ''' flag is set.
            ''' </summary>
            Public Property required As Boolean
            Public Property schema As Schema27
        End Class

        Public Class Schema27
            ''' <summary>
            ''' Holds only the parameter's type, with no format, unlike Schema29.
            ''' </summary>
            Public Property type As String
        End Class

        Public Class B2bEkpOdvPrehladMesacnyvykazVs
            ''' <summary>
            ''' The underscore avoids the Visual Basic keyword Get. This path wrapper exposes only a
            ''' GET operation.
            ''' </summary>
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
            Public Property content As Content28
        End Class
        Public Class Content28
            Public Property applicationjson As ApplicationJson27
        End Class

        Public Class ApplicationJson27
            Public Property schema As Schema28
        End Class

        Public Class Schema28
            Public Property ref As String
        End Class

        Public Class Parameter12
            Public Property name As String
            Public Property _in As String
            Public Property description As String
            Public Property required As Boolean
            Public Property schema As Schema29
        End Class

        Public Class Schema29
            Public Property type As String
            ''' <summary>
            ''' Format refines type, so this parameter schema says more than Schema27 and Schema31
            ''' can.
            ''' </summary>
            Public Property format As String
        End Class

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
            Public Property content As Content29
        End Class
        Public Class Content29
            Public Property applicationjson As ApplicationJson28
        End Class

        Public Class ApplicationJson28
            Public Property schema As Schema30
        End Class

        Public Class Schema30
            Public Property ref As String
        End Class

        Public Class Parameter13
            Public Property name As String
            Public Property _in As String
            Public Property description As String
            Public Property required As Boolean
            Public Property schema As Schema31
        End Class

        Public Class Schema31
            Public Property type As String
        End Class

        Public Class B2bEkpOdvPrehladIcpvobdobieVs
            ''' <summary>
            ''' Same wrapper pattern, pointing to the Get11 chain.
            ''' </summary>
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
        Public Class _20015
            Public Property description As String
            Public Property content As Content30
        End Class
        Public Class Content30
            Public Property applicationjson As ApplicationJson29
        End Class

        Public Class ApplicationJson29
            Public Property schema As Schema32
        End Class

        Public Class Schema32
            ''' <summary>
            ''' Ends the Get11 response chain with a reference string, the same as the other chains.
            ''' </summary>
            Public Property ref As String
        End Class

    End Class
End Namespace
