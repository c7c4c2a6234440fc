' Same members as the check box contract, except that ValueSun is typed Object so it can hold a
' value of any type.
Namespace EcoSun.Web
Public Interface IWebValidatorSun

    Property XpoPole() As String
    Property ErrorTextSun() As String
    Property ValueSun() As Object
    Property IsValidSun() As Boolean
    Property EnabledSun() As Boolean

End Interface
End Namespace
