''' <summary>
''' Pairs HodnotaUloz and HodnotaNacitaj with a ControlsHodnoty store and an on/off flag.
''' </summary>
Public Interface IHodnotaPamatat


    Sub HodnotaUloz()


    Sub HodnotaNacitaj()


    Property HodnotaAutomatickyPamatat As Boolean


    Property Hodnoty As ControlsHodnoty
End Interface
