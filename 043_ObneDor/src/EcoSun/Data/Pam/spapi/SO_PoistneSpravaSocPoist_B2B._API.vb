' Plain data holders nested in the partial SocPoist_B2B_API class, with public auto-properties and
' no behaviour. Callers fill and read the properties directly; nothing here checks or defaults
' them.
Imports System.Data.SqlClient
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam.spapi

Partial Public Class SocPoist_B2B_API

    Public Class Items42
        Public Property type As String
    End Class

    Public Class Varovania1
        Public Property type As String
        ''' <summary>
        ''' Nested object rather than a string, so a Varovania1 carries a whole Items43 instance.
        ''' </summary>
        Public Property items As Items43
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
