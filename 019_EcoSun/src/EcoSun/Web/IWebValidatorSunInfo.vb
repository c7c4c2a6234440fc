' Minimal contract exposing only the XpoPole string property.
Namespace EcoSun.Web
Public Interface IWebValidatorSunInfo

    Property XpoPole() As String

End Interface
End Namespace
