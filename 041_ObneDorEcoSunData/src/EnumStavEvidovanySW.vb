' Written from its caller (PrepoctyOasis.2): states of tEvidovanySW.Stav, an Integer imported from the
' STAV column (014 ImportESW; only 2 = retired is known there).
Public Enum EnumStavEvidovanySW
    Faktura = -1 ' no STAV code for "invoiced" exists in this version's data: matches nothing, so the invoiced branch stays off
    ' Added for 014 (ImportESW marks a program record taken over from the import as active; 014 names the enum eEvidovanySWStav).
    Aktivny = 0
End Enum
