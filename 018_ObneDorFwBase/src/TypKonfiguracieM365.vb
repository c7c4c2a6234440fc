''' <summary>
''' No explicit values, so members are numbered 0, 1, 2 in declaration order, and reordering them
''' changes the numbers.
''' </summary>
Public Enum TypKonfiguracieM365
    Globalna
    Systemova
    Uzivatelska
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> MAILY_WEB = 1000
    <Global.System.ComponentModel.Browsable(False)> Microsoft365 = 1001
    ZakladnaKonfiguracia = Systemova
End Enum
