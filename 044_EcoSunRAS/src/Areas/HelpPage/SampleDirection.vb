' Tells request samples from response samples, with fixed values 0 and 1.
Namespace Areas.HelpPage
Public Enum SampleDirection
    Request = 0
    Response = 1
End Enum
End Namespace
