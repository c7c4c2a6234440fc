''' <summary>
''' Written from its callers (KontrolyStavuDatEcoSun): a rule with its own condition; it passes
''' when Podmienka gives True.
''' </summary>
Public Class KontrolaStavuDatVlastna
    Inherits KontrolaStavuDatPravidlo

    Public Property Podmienka As Func(Of KontrolaStavuDatKontext, Boolean)

    Public Overrides Function Vyhodnot(ByVal k As KontrolaStavuDatKontext) As Boolean
        Return Podmienka.Invoke(k)
    End Function

End Class
