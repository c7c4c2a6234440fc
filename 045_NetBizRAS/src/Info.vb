''' <summary>
''' Carries a single version string.
''' </summary>
Public NotInheritable Class Info
    Public Property Version As String
End Class
