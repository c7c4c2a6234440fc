' Written from its callers (041 KonverzieEcoSun: "Aktualizácia dát ..." steps): the one-argument form
' shows the step's text as the next step of the progress, as the other "Aktualizácia dát" calls do.
Partial Public Class Konverzie

    Public Sub ZobrazPriebehPriNaplnaniDat(info1 As String)
        ZobrazPriebehPriNaplnaniDat(info1, String.Empty, String.Empty, 1)
    End Sub

End Class
