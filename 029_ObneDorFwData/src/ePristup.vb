''' <summary>
''' -1 defers to the group and 0 denies, unlike eOpravnenieAgendaUzivatelPZ, where 0 defers and 2
''' denies.
''' </summary>
Public Enum ePristup
    <System.ComponentModel.Description("Podľa práv skupiny")>
    <DescriptionEN("By group permissions")>
    Skupina = -1

    <DescriptionEN("Denied")>
    Zakázané = 0

    <DescriptionEN("Allowed")>
    Povolené = 1
    ' Names other files of the program use for these members.
    Povoleny = Povolené
    PovolenyPristup = Povolené
    Povolit = Povolené
    ZobrazitEditovat = Povolené
    Zakazany = Zakázané
    ZakazanyVstup = Zakázané
    Zakazat = Zakázané
    Zakázaný = Zakázané
    Ziadny = Zakázané
    NePovoleny = Zakázané
    OdobratyPristup = Zakázané
    Odopierame = Zakázané
    Dovoleny = Povolené
    Zapis = Povolené
    PovolenyZapis = Povolené
    MozeVsetko = Povolené
    Plny = Povolené
    ' "Auto" and "not defined" defer to the group, as Skupina does.
    Auto = Skupina
    nedefinovany = Skupina
End Enum
