''' <summary>
''' Written from its callers (tOsoba.OnSaving; 014 parVtzSkolenia stores the radio index in
''' tNastaveniaEcoSunGlobal.SposobSkoleniaOsob): which persons are marked as trained.
''' 0 every person, 1 only employees of the own organisation, 2 only revision technicians.
''' </summary>
Public Enum eSposobSkoleniaOsob
    VsetciOsobaJeSkolena = 0
    IbaZamOrganizacie = 1
    IbaRevizniTechnici = 2
End Enum
