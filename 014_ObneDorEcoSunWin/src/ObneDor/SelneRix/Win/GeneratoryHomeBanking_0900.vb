' Generator that selects report "PrikUhr_0900" with InyTypReportu 0 for both the B0900_01P and
' B1100_01P types, relying on the base class for all formatting; other types change nothing.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Public Class GeneratoryHomeBanking_0900
    Inherits GeneratorHomeBankingBase

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub


    Public Overrides Sub VyberReport(ByVal ltypHB As tCisHomeBank)
        Select Case oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B0900_01P, eTypyHomeBank.B1100_01P
                InyTypReportu = 0
                oreportName = "PrikUhr_0900"
        End Select
    End Sub

End Class
End Namespace
