''' <summary>
''' Record scope of a group's agenda rights; Žiadne is 3 while CelejSkupiny is 4.
''' </summary>
Public Enum eOpravnenieAgendaSkupina
    <DescriptionEN("All")>
    Všetky = 1
    <DescriptionEN("Custom")>
    Vlastné = 2
    <DescriptionEN("Whole group")>
    CelejSkupiny = 4
    <DescriptionEN("None")>
    Žiadne = 3
End Enum

''' <summary>
''' Allowed 1 or denied 2; 0 is no member.
''' </summary>
Public Enum eOpravnenieAgendaSkupinaPZ
    <DescriptionEN("Allowed")>
    Povolené = 1
    <DescriptionEN("Denied")>
    Zakázané = 2
End Enum
