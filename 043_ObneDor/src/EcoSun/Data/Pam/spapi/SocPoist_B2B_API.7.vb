' Plain property-only classes, nested in SocPoist_B2B_API, are shaped like an OpenAPI path
' description. An endpoint class holds a get operation, which carries tags, summary, description,
' operationId, a parameter and a responses object keyed by the 200 status. The response chain runs
' through content, then application/json, then a schema whose ref string names another schema.
' Each numbered group repeats this chain with its own types, so changing one endpoint's shape
' touches only its own classes. The classes hold no logic and share no state.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Get15

        ''' <summary>
        ''' Links Get15 to Responses19, the chain that ends at Schema40.ref.
        ''' </summary>
        Public Property responses As Responses19
    End Class

    Public Class Responses19

        ''' <summary>
        ''' Holds the response for status 200, the only status these response classes model.
        ''' </summary>
        Public Property _200 As _20019
    End Class

    Public Class _20019

        Public Property description As String
        ''' <summary>
        ''' content leads to ApplicationJson33, whose schema has only a ref, so the body type is
        ''' named by reference rather than described inline.
        ''' </summary>
        Public Property content As Content34
    End Class

    Public Class Content34

        Public Property applicationjson As ApplicationJson33
    End Class

    Public Class ApplicationJson33

        Public Property schema As Schema40
    End Class

    Public Class Schema40

        ''' <summary>
        ''' ref is a plain string, and nothing here checks or resolves what it points to.
        ''' </summary>
        Public Property ref As String
    End Class

    Public Class Parameter18

        Public Property name As String
        ''' <summary>
        ''' _in gives where the parameter goes in the request, read together with name and required.
        ''' </summary>
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        ''' <summary>
        ''' Schema41 carries only a type and no format.
        ''' </summary>
        Public Property schema As Schema41
    End Class

    Public Class Schema41

        Public Property type As String
    End Class

    Public Class B2bEkpOdvDetailRegzamestnanecVs

        ''' <summary>
        ''' _get is the only operation this endpoint class holds.
        ''' </summary>
        Public Property _get As [Get16]
    End Class

    Public Class [Get16]

        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' parameters holds a single Parameter19 object rather than a collection, so this shape
        ''' fits one parameter per operation.
        ''' </summary>
        Public Property parameters As Parameter19
        Public Property responses As Responses20
    End Class

    Public Class Responses20

        Public Property _200 As _20020
    End Class

    Public Class _20020

        Public Property description As String
        Public Property content As Content35
    End Class

    Public Class Content35

        Public Property applicationjson As ApplicationJson34
    End Class

    Public Class ApplicationJson34

        Public Property schema As Schema42
    End Class

    Public Class Schema42

        Public Property ref As String
    End Class

    Public Class Parameter19

        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema43
    End Class

    Public Class Schema43

        Public Property type As String
        ''' <summary>
        ''' Unlike Schema41 and Schema45, this schema adds format alongside type.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class B2bEkpOdvDetailReglistfoVs

        ''' <summary>
        ''' Same endpoint shape as above, running through Get17 and Parameter20 down to Schema44 and
        ''' Schema45.
        ''' </summary>
        Public Property _get As [Get17]
    End Class

    Public Class [Get17]

        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter20
        Public Property responses As Responses21
    End Class

    Public Class Responses21

        Public Property _200 As _20021
    End Class

    Public Class _20021

        Public Property description As String
        Public Property content As Content36
    End Class

    Public Class Content36

        Public Property applicationjson As ApplicationJson35
    End Class

    Public Class ApplicationJson35

        Public Property schema As Schema44
    End Class

    Public Class Schema44

        Public Property ref As String
    End Class

    Public Class Parameter20

        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema45
    End Class

    Public Class Schema45

        Public Property type As String
    End Class

    Public Class B2bEkpOdvDetailMesacnyvykazVs

        ''' <summary>
        ''' Same endpoint shape again, running through Get18 and Parameter21 down to Schema46 and
        ''' Schema47.
        ''' </summary>
        Public Property _get As [Get18]
    End Class

    Public Class [Get18]

        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter21
        Public Property responses As Responses22
    End Class

    Public Class Responses22

        Public Property _200 As _20022
    End Class

    Public Class _20022

        Public Property description As String
        Public Property content As Content37
    End Class

    Public Class Content37

        Public Property applicationjson As ApplicationJson36
    End Class

    Public Class ApplicationJson36

        Public Property schema As Schema46
    End Class

    Public Class Schema46

        Public Property ref As String
    End Class

    Public Class Parameter21

        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        ''' <summary>
        ''' Parameter21 types its schema as Schema47, which is declared Partial and has no
        ''' properties of its own in this declaration.
        ''' </summary>
        Public Property schema As Schema47
    End Class

    Partial Public Class Schema47

    End Class
End Class
End Namespace
