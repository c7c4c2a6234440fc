''' <summary>s16g002u: the member 002's EditPol (EditPol.2, the purchase offer) reads.</summary>
Partial Public Class NakupnyVyber

    ''' <summary>
    ''' The purchase (stock state) this selection takes from, the record NakupOid names; EditPol skips a new offer
    ''' when every selection of the item takes the purchase's whole quantity (StavNakupu.Mnozstvo = Mnozstvo).
    ''' </summary>
    Public Property StavNakupu As tKartaStavNakup

End Class
