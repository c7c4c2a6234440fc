' Contract for a single parameterless check returning a Boolean result.
Namespace Extensions
    Public Interface IValidujData
        Function Validuj() As Boolean
    End Interface
End Namespace
