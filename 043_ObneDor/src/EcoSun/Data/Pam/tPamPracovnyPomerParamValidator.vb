' Validator subclass that adds no rules; Init only runs the base initialisation.
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam


Public Class tPamPracovnyPomerParamValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()

        MyBase.Init()

    End Sub

End Class

End Namespace
