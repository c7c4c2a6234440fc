' Written from its caller (014 EditSaldoUhrada.4: a closed receipt blocks printing): the states of a shop receipt
' (tParagon.Stav, a Char). The receipt is closed when it holds "U" (tParagon.Uhradeny is the alias "Stav = 'U'").
Public NotInheritable Class eDiagramStav

    ''' <summary>Closed (paid) receipt.</summary>
    Public Const Uzavrety As Char = "U"c

    Private Sub New()
    End Sub

End Class
