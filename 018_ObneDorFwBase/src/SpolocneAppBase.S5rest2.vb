' Written from the callers (041 tNastaveniaEcoSunGlobal sets it; tOrganizacia, tAdresa, tBankovyUcet,
' tKomunikacneCislo compare a record's Oid with it): the Oid of the own organisation of the data environment.
Partial Public Class SpolocneAppBase

    ''' <summary> Oid vlastnej organizácie; Guid.Empty, kým nie je žiadna nastavená. </summary>
    Public Property OidVlastnaOrganizacia As Guid

End Class
