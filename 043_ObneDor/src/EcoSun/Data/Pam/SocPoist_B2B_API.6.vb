' Plain data classes that mirror pieces of an OpenAPI-style description of a B2B API, and they
' hold values only through public auto-properties with no logic or validation. Each documented
' path has its own chain of types: the path class holds a _get operation, which holds parameters
' and responses, and its _200 entry leads through content and applicationjson to a schema whose
' ref string names the response model. Numeric suffixes keep structurally similar types for
' different paths distinct inside the enclosing class. No state is shared and no call order is
' needed, and every property is Nothing, zero or False until set.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

  Partial Public Class Content22
    ''' <summary>
    ''' lipa ties one content entry to both a schema reference and an example payload.
    ''' </summary>
    Public Property lipa As Lipa14
  End Class

  Public Class Lipa14
    Public Property schema As Schema28
    Public Property example As Example12
  End Class

  Public Class Schema28
    Public Property ref As String
  End Class

  Public Class Example12
    Public Property info As Info10
  End Class

  ''' <summary>
  ''' Example response metadata holds status and duration as integers and an error code and message
  ''' as strings, so a new instance holds 0, 0, Nothing and Nothing.
  ''' </summary>
  Public Class Info10
    Public Property statusKod As Integer
    Public Property trvanieMs As Integer
    Public Property errorKod As String
    Public Property errorSprava As String
  End Class

  Public Class Parameter7
    Public Property name As String
    ''' <summary>
    ''' _in, like _get, _enum and _200 elsewhere, carries a leading underscore because In, Get and
    ''' Enum are Visual Basic keywords and 200 cannot start an identifier.
    ''' </summary>
    Public Property _in As String
    Public Property required As Boolean
    Public Property schema As Schema29
  End Class

  Public Class Schema29
    Public Property type As String
    ''' <summary>
    ''' _enum holds a single string, not a list of allowed values.
    ''' </summary>
    Public Property _enum As String
  End Class

  '/b2b/ekp/odv/prehlad/vykazpoistnehoaprispevkov/vs:
  Public Class B2bEkpOdvPrehladVykazpoistnehoaprispevkovVs
    ''' <summary>
    ''' The only operation modeled for this path is _get.
    ''' </summary>
    Public Property _get As Get5
  End Class

  Public Class Get5
    Public Property tags As String
    Public Property summary As String
    Public Property description As String
    Public Property operationId As String
    ''' <summary>
    ''' parameters holds one parameter object, not a collection, so this shape fits a single
    ''' parameter per operation.
    ''' </summary>
    Public Property parameters As Parameter8
    Public Property responses As Responses9
  End Class

  Public Class Responses9
    ''' <summary>
    ''' Only the 200 response is modeled, so other status codes have no property to land in.
    ''' </summary>
    Public Property _200 As _2009
  End Class

  Public Class _2009
    Public Property description As String
    Public Property content As Content23
  End Class

  Public Class Content23
    Public Property applicationjson As ApplicationJson7
  End Class

  Public Class ApplicationJson7
    Public Property schema As Schema30
  End Class

  Public Class Schema30
    ''' <summary>
    ''' ref points at the response model by reference instead of embedding its schema.
    ''' </summary>
    Public Property ref As String
  End Class

  Public Class Parameter8
    Public Property name As String
    Public Property _in As String
    Public Property description As String
    Public Property required As Boolean
    Public Property schema As Schema31
  End Class

  Public Class Schema31
    Public Property type As String
    ''' <summary>
    ''' format sits beside type to qualify it, while Schema33 for the next path has type alone.
    ''' </summary>
    Public Property format As String
  End Class

  '/b2b/ekp/odv/prehlad/regzamestnavatel/vs:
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
    Public Property content As Content24
  End Class

  Public Class Content24
    Public Property applicationjson As ApplicationJson8
  End Class

  Public Class ApplicationJson8
    Public Property schema As Schema32
  End Class

  Public Class Schema32
    Public Property ref As String
  End Class

  Public Class Parameter9
    Public Property name As String
    Public Property _in As String
    Public Property description As String
    Public Property required As Boolean
    Public Property schema As Schema33
  End Class

  Public Class Schema33
    Public Property type As String
  End Class

  '/b2b/ekp/odv/prehlad/regzamestnanec/vs:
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
    Public Property content As Content25
  End Class

  Public Class Content25
    Public Property applicationjson As ApplicationJson9
  End Class

  Public Class ApplicationJson9
    Public Property schema As Schema34
  End Class

  Public Class Schema34
    ''' <summary>
    ''' The response chain for this path has the same shape as the two paths above and ends in a ref
    ''' string.
    ''' </summary>
    Public Property ref As String
  End Class

  Partial Public Class Parameter10
    Public Property name As String
    Public Property _in As String
  End Class

End Class
End Namespace
