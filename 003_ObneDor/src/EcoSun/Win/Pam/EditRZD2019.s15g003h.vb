Namespace EcoSun.Win.Pam
' s15 g003h: the names EditRZD2019 (SelneRix half) formats into its criteria, another version's name stores in no
' part: propNameStore holds each member's own name (of tPamRocneZD, tPamPracovnyPomer, its parameters and the RLFO
' kind); EnumSP.TypZam.ZEC is the employee type "ZEC" that the RLFO kind stores (as uPanelGridPamOdmenyObdobie
' filters by it).
Partial Public Class EditRZD2019
    Private NotInheritable Class propNameStore
        Public Const Zamestnanec As String = NameOf(tPamPracovnyPomer.Zamestnanec)
        Public Const Oid As String = NameOf(tPamPracovnyPomer.Oid)
        Public Const Cislo As String = NameOf(tPamPracovnyPomer.Cislo)
        Public Const Zaciatok As String = NameOf(tPamPracovnyPomer.Zaciatok)
        Public Const Koniec As String = NameOf(tPamPracovnyPomer.Koniec)
        Public Const Parametre As String = NameOf(tPamPracovnyPomer.Parametre)
        Public Const DruhRLFO As String = NameOf(tPamPracovnyPomerParametre.DruhRLFO)
        Public Const TypZamestnancaSP As String = NameOf(tcisDruhRLFO.TypZamestnancaSP)
        Public Const VyrovnatDanNaPP As String = NameOf(tPamRocneZD.VyrovnatDanNaPP)
    End Class
    Private NotInheritable Class EnumSP
        Public NotInheritable Class TypZam
            Public Const ZEC As String = "ZEC"
        End Class
    End Class
End Class
End Namespace
