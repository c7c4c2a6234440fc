' Validator whose Init registers one rule for the Sarza property; the rule's check accepts every
' object it receives.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Public Class tPolFsSarzaValidator
    Inherits ValidatorBase
    Public Class ValidaciaSarza
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Sarza"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Implicit conversion, so an object that is not a tPolFsSarza throws
            ' InvalidCastException before the rule returns.
            Dim lSarza As tPolFsSarza = BussinessObjekt
            Return True
        End Function
    End Class

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaSarza(), Me)
    End Sub
End Class
