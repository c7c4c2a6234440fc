''' <summary>
''' Class-level attribute holding a list of property names, passed as separate arguments.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class KeyPropertyForImport
    Inherits Attribute

    Public Properties() As String

    Sub New(ParamArray pProperties() As String)
        Properties = pProperties
    End Sub
End Class
