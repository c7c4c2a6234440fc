''' <summary>
''' No explicit values, so members are numbered 0, 1, 2 in declaration order, and reordering them
''' changes the numbers.
''' </summary>
Public Enum TypKonfiguracieM365
    Globalna
    Systemova
    Uzivatelska
End Enum
