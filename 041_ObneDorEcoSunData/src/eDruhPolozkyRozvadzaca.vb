' Written from its caller (KonverziaV1116, the move of the distribution-board item kind from an enum
' to the tDruhPolozkyRozvadzaca code list): the old enum's values, which are those of
' EnumDruhPolozkyRozvadzaca, plus NonSpecified for a value never set.
Public Enum eDruhPolozkyRozvadzaca
    NonSpecified = 0
    IsticMCB = EnumDruhPolozkyRozvadzaca.Istič
    PrudovyChranic = EnumDruhPolozkyRozvadzaca.Prúdový_chránič
    ChraničsIsticom = EnumDruhPolozkyRozvadzaca.Prúdový_chránič_s_ističom
    Poistka = EnumDruhPolozkyRozvadzaca.Poistka
End Enum
