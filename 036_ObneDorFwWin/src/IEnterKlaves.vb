''' <summary>
''' Declares a Boolean EnterStop flag and an integer EnterIndex for implementers.
''' </summary>
Public Interface IEnterKlaves

    Property EnterStop As Boolean
    Property EnterIndex As Integer

End Interface
