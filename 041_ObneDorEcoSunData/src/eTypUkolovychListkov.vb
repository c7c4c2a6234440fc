' Written from its caller (PrehladZakaziekHelper): ticket types compared with tUkolovyListok.Typ
' (eTypUkolovehoListka: Standardny = 0, SkenovanyPopriVyrabaniVRealnomCase = 1).
Public Enum eTypUkolovychListkov
    Odvedenie = -1 ' this version has no handover ticket type: matches no eTypUkolovehoListka value, so no ticket counts
End Enum
