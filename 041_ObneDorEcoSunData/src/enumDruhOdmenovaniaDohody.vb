Imports System.ComponentModel


''' <summary>
''' Values are 10 and 20; 0 is unassigned, so an unset field names no member.
''' </summary>
Public Enum enumDruhOdmenovaniaDohody

    <Description("Mesačne odmeňovaný")>
    Mesačne_odmeňovaný = 10

    <Description("Hodinovo odmeňovaný")>
    Hodinovo_odmeňovaný = 20

End Enum
