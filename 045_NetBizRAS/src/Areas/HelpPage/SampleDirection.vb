' Marks whether a help-page sample belongs to a request or a response.
Namespace Areas.HelpPage
    Public Enum SampleDirection
        Request = 0
        Response = 1
    End Enum
End Namespace
