' Property-only classes nested in SocPoist_B2B_API, holding type, item, server and tag values,
' with no methods or validation.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Public Class Items42
        Public Property type As String
    End Class

    Public Class Varovania1
        Public Property type As String
        ''' <summary>
        ''' Refers to Items43, not the identically shaped Items42, so the two cannot be assigned to
        ''' each other.
        ''' </summary>
        Public Property items As SocPoist_B2B_API.Items43
    End Class

    Public Class Items43
        Public Property type As String
    End Class

    Public Class Server
        Public Property url As String
        Public Property description As String
    End Class

    Public Class Tag
        Public Property name As String
        Public Property description As String
    End Class

End Class
End Namespace
