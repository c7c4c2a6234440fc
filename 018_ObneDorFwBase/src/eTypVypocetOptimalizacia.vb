''' <summary>
''' Rychlost is 0, so it is the default when nothing is set.
''' </summary>
Public Enum eTypVypocetOptimalizacia
    Rychlost = 0
    Dlzka = 1
    NajRichlejsia = Rychlost
    NajKratsia = Dlzka
End Enum
