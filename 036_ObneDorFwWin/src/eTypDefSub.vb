''' <summary>
''' Members carry explicit values 0 to 3, so reordering them keeps the numbers.
''' </summary>
Public Enum eTypDefSub
    Prazdne = 0
    Vlastne = 1
    Spolocne = 2
    Defaultne = 3
End Enum
