''' <summary>
''' Validator that adds no rules or overrides to what ValidatorBase provides.
''' </summary>
Public Class ValidatorDatoveProstredie
    Inherits ValidatorBase

End Class
