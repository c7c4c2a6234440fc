''' <summary>
''' No explicit values, so members are numbered 0, 1, 2 in declaration order, and reordering them
''' changes the numbers.
''' </summary>
Public Enum TypKonfiguracieM365
    Globalna
    Systemova
    Uzivatelska
    ' Further names other files use; each has a value of its own (none of the cases above).
    MAILY_WEB = 1000
    Microsoft365 = 1001
    ZakladnaKonfiguracia = Systemova
End Enum
