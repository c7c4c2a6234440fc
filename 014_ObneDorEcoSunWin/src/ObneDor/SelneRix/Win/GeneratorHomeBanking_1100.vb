' Generator for type B1100_01P that only selects report "PrikUhr_1100" with InyTypReportu 0,
' reading oPrikazHB.otypHB rather than the ltypHB argument; the base formatting is unchanged.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Public Class GeneratorHomeBanking_1100
    Inherits GeneratorHomeBankingBase

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    Public Overrides Sub VyberReport(ByVal ltypHB As tCisHomeBank)
        Select Case oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B1100_01P
                InyTypReportu = 0
                oreportName = "PrikUhr_1100"
        End Select
    End Sub

End Class
End Namespace
