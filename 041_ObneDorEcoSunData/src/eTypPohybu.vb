' Written from its callers (tDokladPEValidator): movement-type codes (tTypPohybu.Kod) named where the code reads
' one; each member's number is the code its name carries.
Public Enum eTypPohybu
    VyhradnyZakaznik_114 = 114
End Enum
