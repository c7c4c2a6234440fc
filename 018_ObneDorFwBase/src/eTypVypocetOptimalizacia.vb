''' <summary>
''' Rychlost is 0, so it is the default when nothing is set.
''' </summary>
Public Enum eTypVypocetOptimalizacia
    Rychlost = 0
    Dlzka = 1
    NajRichlejsia = Rychlost
    NajKratsia = Dlzka
    ' Further names other files use; each has a value of its own (none of the cases above).
    Vzdialenost = Najkratsia
    RychloVhpd = Najrichlejsia
    <Global.System.ComponentModel.Browsable(False)> Tranzitny = 1000
    <Global.System.ComponentModel.Browsable(False)> Preddef = 1001
    <Global.System.ComponentModel.Browsable(False)> Denna = 1002
    Kratka = Najkratsia
End Enum
