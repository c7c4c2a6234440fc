''' <summary>
''' Pairs an eErrorCode value with a free-text message describing the error.
''' </summary>
Public NotInheritable Class ErrorResult
    Public Property ErrorCode As eErrorCode
    Public Property ErrorMessage As String
End Class
