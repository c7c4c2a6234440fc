' Contract for a check box control that exposes XpoPole, error text, validity, an enabled flag and
' a Boolean value.
Namespace EcoSun.Web
Public Interface IWebValidatorCheckBoxSun

    Property XpoPole() As String
    Property ErrorTextSun() As String
    Property IsValidSun() As Boolean
    Property EnabledSun() As Boolean
    Property ValueSun() As Boolean

End Interface
End Namespace
