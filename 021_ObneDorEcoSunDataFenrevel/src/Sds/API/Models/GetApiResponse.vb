' Response carrying a typed Data payload, where HaveData is true only when Title is empty and Data
' is set.
Namespace Sds.API.Models
Public Class GetApiResponse(Of T, E As IErrorDescription)
    Inherits ApiResponseBase(Of E)

    Public Property Data As T
    Public ReadOnly Property HaveData As Boolean
        Get
            Return Not Me.HaveErrors AndAlso Not IsNothing(Me.Data)
        End Get
    End Property
End Class
End Namespace
