' Written from its caller (KonverziaV1118, the move of the protection type from an enum to the
' tDruhIstenia code list): the old enum's values, the same kinds and numbers as
' EnumDruhPolozkyRozvadzaca, plus NonSpecified for a value never set.
Public Enum eTypIstenia
    NonSpecified = 0
    IsticMCB = EnumDruhPolozkyRozvadzaca.Istič
    PrudovyChranic = EnumDruhPolozkyRozvadzaca.Prúdový_chránič
    ChraničsIsticom = EnumDruhPolozkyRozvadzaca.Prúdový_chránič_s_ističom
    Poistka = EnumDruhPolozkyRozvadzaca.Poistka
End Enum
