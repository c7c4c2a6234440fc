''' <summary>
''' Consecutive 0 to 10, with Nic as the value of an unset field.
''' </summary>
Public Enum etypStruct
    Nic = 0
    OblubeneSkupina = 1
    OblubenePolozka = 2
    HlavneOkno = 3
    HlavneOknoPohladZakl = 4
    HlavneOknoPohladVlastny = 5
    HlavneOknoPohladSpolocny = 6
    Skupina = 7
    SkupinaPolozka = 8
    Samostane = 9
    VolacieOkno = 10
End Enum
