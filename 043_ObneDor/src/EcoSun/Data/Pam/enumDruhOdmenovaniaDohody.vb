' Agreement pay basis: monthly (10) or hourly (20), as in enumDruhPracovnehoPomeru.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumDruhOdmenovaniaDohody
    <Description("Mesačne odmeňovaný")> Mesačne_odmeňovaný = 10
    <Description("Hodinovo odmeňovaný")> Hodinovo_odmeňovaný = 20
End Enum
End Namespace
