' Activity categories whose member values run 1–8 in declaration order. Each Description starts
' with a separate two-digit number, such as 11 for value 1 or 31 for value 2, that does not follow
' the enum value.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumKategoriaCinnostPam
    <Description("11 - Jednicoví zamestnanci")> Jednicoví_zamestnanci = 1
    <Description("31 - Pomocný obslužný personál")> Pomocný_obslužný_personál = 2
    <Description("82 - POP nevýrobná činnosť")> POP_nevýrobná_činnosť = 3
    <Description("62 - Réžijní nevýrobná činnosť")> Réžijní_nevýrobná_činnosť = 4
    <Description("12 - Réžijní zamestnanci")> Réžijní_zamestnanci = 5
    <Description("72 - THP nevýrobná činnosť")> THP_nevýrobná_činnosť = 6
    <Description("22 - THP zamestnanci")> THP_zamestnanci = 7
    <Description("41 - Učni")> Učni = 8
End Enum
End Namespace
