' Written from its caller (DatoveFunkcieEcosun.VytvorJuPohyby): the kinds of cash-book movements as the
' code list takes them, i.e. as the numbers of eJUprijmyVydavky: income raising the tax base (Prijem),
' deductible expense (Vydaj), income not raising it (Vyrovnanie), expense not deductible (Nezaradeny).
Public NotInheritable Class enumPrijemVydaj
    Public Const Prijem As Integer = eJUprijmyVydavky.PrijmyZvysujuceZakladDane
    Public Const Vydaj As Integer = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
    Public Const Vyrovnanie As Integer = eJUprijmyVydavky.PrijmyNezvysujuceZakladDane
    Public Const Nezaradeny As Integer = eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane
End Class
