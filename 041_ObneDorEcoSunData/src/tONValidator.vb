' Holds the commit and delete rules for tON records. Init registers both nested rule classes
' against this validator. Each rule sets Sprava to a message and returns False to stop the
' operation.
Imports ObneDor.Fw.Data

Public Class tONValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCommitDoklad(), Me)
        PridajPravidlo(New ValidaciaDeleteDoklad(), Me)
    End Sub

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New
        ' Stores the application data passed in by the tON constructor for use by the base
        ' validator.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim lDok As tON = CType(BussinessObjekt, tON)

            ' GetOldValue reads the document's stored posting flag, not a pending edit. With no
            ' Doklad the expression is Nothing and CBool gives False, so the check passes.
            If CBool(lDok.Doklad?.GetOldValue("ZauctSkl", Nothing)) Then
                Me.Sprava = "Doklad bol zaúčtovaný, nie je možné meniť položky"
                Return False
            End If
            ' A Nothing result, when Doklad is unset, counts as False in If.
            If lDok.Doklad?.UzavretaDPHpreZmenuPoli Then
                Me.Sprava = "Doklad bol zaradený do DPH, nie je možné pridať alebo meniť obstarávacie náklady"
                Return False
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim lDok As tON = CType(BussinessObjekt, tON)

            ' With no Doklad both operands are Nothing, the OrElse result is Nothing and the If
            ' treats it as False, so the delete is allowed.
            If lDok.Doklad?.BolUctovany() OrElse lDok.Doklad?.UzavretaDPHpreZmenuPoli Then
                Me.Sprava = "Doklad bol zaúčtovaný alebo zaradený do DPH, nie je možné zmazať obstarávacie náklady"
                Return False
            End If
            Return True
        End Function

    End Class


End Class
