''' <summary>
''' Values 1 to 4 match eOpravnenieAgendaSkupina. -1 and 0 exist only here, and 0 defers to the
''' group.
''' </summary>
Public Enum eOpravnenieAgendaUzivatel
    <DescriptionEN("Nothing")>
    Nič = -1

    <System.ComponentModel.Description("Podľa práv skupiny")>
    <DescriptionEN("By group permissions")>
    PodľaPrávSkupiny = 0

    <DescriptionEN("All")>
    Všetky = 1
    <DescriptionEN("Custom")>
    Vlastné = 2
    <System.ComponentModel.Description("Celej skupiny")>
    <DescriptionEN("Whole group")>
    CelejSkupiny = 4
    <DescriptionEN("None")>
    Žiadne = 3
    ' Names part 036 uses: none, and not defined.
    Zadne = 3
    Odobraný = 3
    NedefinovaneUI = -1
End Enum

''' <summary>
''' 1 and 2 match eOpravnenieAgendaSkupinaPZ. 0 defers to the group, unlike ePristup, where -1 does.
''' </summary>
Public Enum eOpravnenieAgendaUzivatelPZ
    <System.ComponentModel.Description("Podľa práv skupiny")>
    <DescriptionEN("By group permissions")>
    PodľaPrávSkupiny = 0

    <DescriptionEN("Allowed")>
    Povolené = 1
    <DescriptionEN("Denied")>
    Zakázané = 2
    ' The name part 036 uses for no right given (kept out of bulk changes).
    Zadne = -1
    Povoleny = 1
End Enum
