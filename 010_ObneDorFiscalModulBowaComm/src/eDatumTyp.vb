' Written from its callers (FM.2.vb TestDatumJeRozdiel, JeKontrolaDatumovChyba; FM.S5rest1.vb GetDate): which
' of the printer's dates is asked for.
Friend Enum eDatumTyp As Integer
    Aktualny
    ZaciatokObchodnehoDna
    PoslednyPokyn
End Enum
