''' <summary>
''' Written from its callers: OracleSize(n) gives the column width a string member takes in an Oracle
''' database, where it differs from its Size.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class OracleSizeAttribute
    Inherits Attribute

    Public Size As Integer

    Public Sub New(lSize As Integer)
        Size = lSize
    End Sub
End Class
