' Written from its callers (tPrehliadka's save and assignment rules, 014's Excel import, 035's inspection edit
' forms): who performs the inspections, the global setting tNastaveniaEcoSunGlobal.SposobVykonavaniaPrehliadok,
' stored as the index of the option chosen in the VTZ parameters (parvtz). 0 shows the performing user, the
' other options the performing person; 2 lists the own organization's persons, 3 the revision technicians.
Public Enum enumSposobVykonavaniaPrehliadok
    VykonajuPrihlaseniPouzivatelia = 0
    Povinne_pri_vytvarani = 1
    VykonavajuMelvetorDC = 2
    VykonavajuRevizniTechnici = 3
End Enum
