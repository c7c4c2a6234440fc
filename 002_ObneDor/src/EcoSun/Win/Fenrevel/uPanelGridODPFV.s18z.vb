Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridODPFV
        ''' <summary>
        ''' s18z: written from its callers: the window bridge's function 36, which 014's RunService.RunGenerovaniePrevodiek
        ''' starts as the batch job "Generovanie prevodiek" (its details in the functional log GenerovaniePrevodiek). Each
        ''' received internal order (its type JeInternaObj) not yet handled ("V") becomes its transfer through
        ''' tDokladODPFV.VytvorPrevod, as uPanelGridOVPFD turns the issued internal orders into theirs; each outcome is
        ''' logged, and a panel that is given is refreshed after.
        ''' </summary>
        Public Shared Sub GenerovatPrevodkyEllarel(pADE As AplikaciaDataEcosun, pUpanel As uPanelGrid)
            Using lLog As IFileLogger = Logger.GetLogger(pADE, "GenerovaniePrevodiek", True, True, True, "txt", "")
                lLog.ReportInfo($"Začiatok generovania prevodiek: {Now}")
                Using lUow As New UnitOfWorkEcoSun(pADE)
                    Dim lObjednavky = New XPQuery(Of tDokladODPFV)(lUow).ToList.Where(Function(o) o.Typ IsNot Nothing AndAlso o.Typ.JeInternaObj AndAlso o.Vybavena <> "V").ToList
                    For Each lObjednavka In lObjednavky
                        Dim lPrevod = lObjednavka.VytvorPrevod()
                        lLog.ReportInfo(If(lPrevod Is Nothing, $"Z objednávky {lObjednavka.CisloOBJ} nebola vygenerovaná prevodka.",
                                           $"Z objednávky {lObjednavka.CisloOBJ} bola vygenerovaná prevodka {lPrevod.Cislo}."))
                    Next
                End Using
                lLog.ReportInfo($"Koniec generovania prevodiek: {Now}")
            End Using
            pUpanel?.RefreshGrid()
        End Sub
    End Class
End Namespace
