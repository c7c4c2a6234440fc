''' <summary>
''' Members carry explicit values 0 to 4, so reordering them keeps the numbers.
''' </summary>
Public Enum eTypDefSub
    Prazdne = 0
    Vlastne = 1
    Spolocne = 2
    Defaultne = 3
    ' Names other files of the program use for these members.
    Spolocny = Spolocne
    Vlastny = Vlastne
    Prednastaveny = Defaultne
    Preddefinovany = 4 ' the predefined kind, numbered as 029's copy of this enum numbers it (Preddefinovane = 4)
    Zakladny = Defaultne
    Designer = Defaultne
    ' Names the layout managers use: the shipped (system) default, a shared one prepared for all.
    Systemovy = Defaultne
    DefaultnýPredpripravený = Preddefinovany
    Spolocny_System = Spolocne
    SpoločnýPredpripravený = Spolocne
End Enum
