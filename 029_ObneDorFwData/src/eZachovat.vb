''' <summary>
''' Nie is 0, the value an unset field holds.
''' </summary>
Public Enum eZachovat
    Nie = 0
    Nastavenie = 1
    <System.ComponentModel.Description("Číselník")>
    Ciselnik = 2
    <System.ComponentModel.Description("Karty a organizácie")>
    KartyACennikyAOrg = 3
End Enum
