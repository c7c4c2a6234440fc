''' <summary>
''' Interface pre Pokladne a Bankove ucty
''' </summary>
Public Interface IPokladnaBankaZKR
    '' Ucty pre zaveráku
    Property ZavKurzDruhDokladu() As ObneDor.EcoSun.Data.tDruhUctDokladu
    ''' <summary>
    ''' These are the loss and gain accounts for exchange-rate closing, used together with
    ''' ZavKurzDruhDokladu.
    ''' </summary>
    Property ZavKurzUcetStrata() As ObneDor.EcoSun.Data.tUcetAnalytika
    Property ZavKurzUcetZisk() As ObneDor.EcoSun.Data.tUcetAnalytika
    Property Cislo() As String
    Property Mena() As ObneDor.EcoSun.Data.tMena
    Property HS() As ObneDor.EcoSun.Data.tHS
    ReadOnly Property Text() As String
End Interface
