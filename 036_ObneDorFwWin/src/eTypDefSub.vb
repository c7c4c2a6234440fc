''' <summary>
''' Members carry explicit values 0 to 3, so reordering them keeps the numbers.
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
    Preddefinovany = Defaultne
    Zakladny = Defaultne
    Designer = Defaultne
    ' Names the layout managers use: the shipped (system) default, a shared one prepared for all.
    Systemovy = Defaultne
    DefaultnýPredpripravený = Defaultne
    Spolocny_System = Spolocne
    SpoločnýPredpripravený = Spolocne
End Enum
