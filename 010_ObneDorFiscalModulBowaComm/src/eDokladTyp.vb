' Written from its callers (FM.2.vb UlozPoslednyDokladNaDisk): the kind of the last document read
' from the printer, a receipt or a daily closing (the sibling drivers' enum of the same name).
Friend Enum eDokladTyp As Integer
    Paragon
    DennaUzavierka
End Enum
