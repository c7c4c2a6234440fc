''' <summary>
''' Kind of a definition: empty 0, own, shared, default, predefined 4.
''' </summary>
Public Enum eTypDefSub
    Prazdne = 0
    Vlastne = 1
    Spolocne = 2
    Defaultne = 3
    Preddefinovane = 4
End Enum
