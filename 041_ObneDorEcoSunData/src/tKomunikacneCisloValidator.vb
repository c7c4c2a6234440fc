' Validator for tKomunikacneCislo records that adds nothing yet to the base ValidatorBase
' behaviour.
Imports ObneDor.Fw.Data

Public Class tKomunikacneCisloValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub


    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        ' The cast throws if a different type is passed in. The result comes solely from the base
        ' class.
        Dim noveCislo As tKomunikacneCislo = CType(BussinessObjekt, tKomunikacneCislo)

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

End Class
