' Declares property-only classes, nested in SocPoist_B2B_API, whose nesting mirrors an API
' description document. Each B2b class holds one get operation, and its parameters and responses
' lead down through numbered Responses, _200, Content, ApplicationJson and Schema types to a ref
' string. The classes hold no logic and share no state. Each operation has its own numbered chain
' of types, so changing one chain leaves the others untouched.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

#Region "Data definitions"

    ''' <summary>
    ''' Four plain values with no nested types, unlike the operation chains below.
    ''' </summary>
    Public Class Info11
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class
    Public Class Parameter7
        Public Property name As String
        ''' <summary>
        ''' The leading underscore lets In, a Visual Basic keyword, serve as a property name; _get
        ''' relies on the same rule, and _200 needs it because an identifier cannot begin with a
        ''' digit.
        ''' </summary>
        Public Property _in As String
        Public Property required As Boolean
        Public Property schema As Schema19
    End Class
    Public Class Schema19
        Public Property type As String
    End Class
    Public Class B2bEkpOdvPrehladVykazpoistnehoaprispevkovVs
        Public Property _get As Get5
    End Class
    Public Class Get5
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        ''' <summary>
        ''' This holds a single parameter object, not a collection, so each operation carries at
        ''' most one parameter.
        ''' </summary>
        Public Property parameters As Parameter8
        Public Property responses As Responses9
    End Class
    ''' <summary>
    ''' To reach the schema reference for Get5, go Responses9, then _2009, Content24,
    ''' ApplicationJson23 and Schema20 in that order; any link is Nothing until it is assigned.
    ''' </summary>
    Public Class Responses9
        Public Property _200 As _2009
    End Class
    Public Class _2009
        Public Property description As String
        Public Property content As Content24
    End Class

    Public Class Content24
        Public Property applicationjson As ApplicationJson23
    End Class
    Public Class ApplicationJson23
        Public Property schema As Schema20
    End Class
    Public Class Schema20
        Public Property ref As String
    End Class
    Public Class Parameter8
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema21
    End Class
    ''' <summary>
    ''' Schema21 has format beside type, while Schema23 and Schema25 have only type, so only Get5's
    ''' parameter can carry a format.
    ''' </summary>
    Public Class Schema21
        Public Property type As String
        Public Property format As String

    End Class
    ''' <summary>
    ''' Same shape as the Get5 chain, built from its own types: Get6 uses Parameter9, Responses10,
    ''' _20010, Content25, ApplicationJson24 and Schema22.
    ''' </summary>
    Public Class B2bEkpOdvPrehladRegzamestnavatelVs
        Public Property _get As Get6
    End Class
    Public Class Get6
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter9
        Public Property responses As Responses10
    End Class
    Public Class Responses10
        Public Property _200 As _20010
    End Class
    Public Class _20010
        Public Property description As String
        Public Property content As Content25
    End Class

    Public Class Content25
        Public Property applicationjson As ApplicationJson24
    End Class
    Public Class ApplicationJson24
        Public Property schema As Schema22
    End Class
    Public Class Schema22
        Public Property ref As String
    End Class
    Public Class Parameter9
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema23
    End Class
    Public Class Schema23
        Public Property type As String
    End Class
    ''' <summary>
    ''' Get7 follows the same pattern through Parameter10, Responses11, _20011, Content26,
    ''' ApplicationJson25 and Schema24.
    ''' </summary>
    Public Class B2bEkpOdvPrehladRegzamestnanecVs
        Public Property _get As Get7
    End Class
    Public Class Get7
        Public Property tags As String
        Public Property summary As String
        Public Property description As String
        Public Property operationId As String
        Public Property parameters As Parameter10
        Public Property responses As Responses11
    End Class
    Public Class Responses11
        Public Property _200 As _20011
    End Class
    Public Class _20011
        Public Property description As String
        Public Property content As Content26
    End Class

    Public Class Content26
        Public Property applicationjson As ApplicationJson25
    End Class
    Public Class ApplicationJson25
        Public Property schema As Schema24
    End Class
    Public Class Schema24
        Public Property ref As String
    End Class
    Public Class Parameter10
        Public Property name As String
        Public Property _in As String
        Public Property description As String
        Public Property required As Boolean
        Public Property schema As Schema25
    End Class
    Public Class Schema25
        Public Property type As String
    End Class
    ''' <summary>
    ''' Holds its operation as a Get8, with the same single-property root as the other B2b classes.
    ''' </summary>
    Public Class B2bEkpOdvPrehladReglistfoVs
        Public Property _get As Get8
    End Class
#End Region


End Class
End Namespace
