' Written from its caller (KonverziaV1119, the move of the tripping characteristic from an enum to a
' code list): the old enum's values, those of EnumVypinaciaCharakteristika (A to D), plus NonSpecified
' for a value never set.
Public Enum eVypinaciaCharakteristika
    NonSpecified = 0
    A_Pomaly = EnumVypinaciaCharakteristika.A
    B_Stredna = EnumVypinaciaCharakteristika.B
    C_Rychla = EnumVypinaciaCharakteristika.C
    D_VelmiRychla = EnumVypinaciaCharakteristika.D
End Enum
