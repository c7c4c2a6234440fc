' The constructor of WebObchodVFP, which no part holds: written from its fields and the other WebObchod* classes'
' constructors (WebObchodQuatavia keeps its order folders the same way).
Partial Public Class WebObchodVFP

    Public Sub New(pAplikaciaData As AplikaciaDataEcosun, pWebZaznam As tWebObchod)
        MyBase.New(pAplikaciaData, pWebZaznam)
        LogRiadokPrefix = $"Kód obchodu: ""{WebZaznam.Kod}"""
        Dim cestaObjednavky As String = If(WebZaznam.KomunikacnyAdresar, String.Empty)
        CestaObjednavkyOK = IO.Path.Combine(cestaObjednavky, "WEB_ZALOHA")
        CestaObjednavkyZLE = IO.Path.Combine(cestaObjednavky, "ZLE")
    End Sub

End Class
