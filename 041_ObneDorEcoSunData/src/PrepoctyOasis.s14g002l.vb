Imports ObneDor.Fw.Data
' s14g002l: the four-argument form 002's sales-price panel (uPanelPredajneCeny) calls to fill in a missing purchase
' price with VAT from the one without VAT: the same computation with no rounding (Zaokruhlenie_999 leaves the
' price as entered).
Partial Public Class PrepoctyOasis
    Public Shared Sub VypocitajCenyZdola(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, lDphSadzba As tDphSadzba, lCharakter As eCharakterCeny)
        VypocitajCenyZdola(lCenaBez, lCenaDph, lDphSadzba, lCharakter, eZaokruhlenie.Zaokruhlenie_999)
    End Sub
End Class
