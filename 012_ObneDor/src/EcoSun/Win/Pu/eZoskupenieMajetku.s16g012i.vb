Namespace EcoSun.Win.Pu
''' <summary>
''' s16 g012i: the grouping of the asset print (TlacakPuMajetok), in no part. TlacakPuMajetok.DajTypZoskupenia takes the
''' member whose value is the index of the chosen item of its radio group BRadioGroupData ("Žiadne", "Skupina", "Účet",
''' "HS", "Kategória 1"), and PripravMainKolekciu stores it as tTlacakMajetkuHeader.Zoskupenie.
''' </summary>
Public Enum eZoskupenieMajetku
    Ziadne = 0
    Skupina = 1
    Ucet = 2
    HS = 3
    Kategoria1 = 4
End Enum
End Namespace
