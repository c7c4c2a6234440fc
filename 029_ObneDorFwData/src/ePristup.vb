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
    ' Names other files use: access refused (forbidden, none, never), the group's access, or access given (full, read, write, edit, yes).
    ZapnutyNormal = Povolené
    Trvalo_Zakázaný = Zakázané
    Povolene = Povolené
    Modify = Povolené
    Zakaz = Zakázané
    pristup_plny = Povolené
    UPRAVA = Povolené
    Editovat = Povolené
    Nie = Zakázané
    Ano = Povolené
    Nepovolene = Zakázané
    Zapisovat = Povolené
    PRUp = Povolené
    Povolen = Povolené
    Uplny = Povolené
    iiNie = Zakázané
    oPlny = Povolené
    ePovoleny = Povolené
    Vykonavanie = Povolené
    Žiadny = Zakázané
    Ziaden = Zakázané
    ZiadnyPristup = Zakázané
    PovolenyPlny = Povolené
    Vlastnik = Povolené
    Vsetko = Povolené
    ZakazatPristup = Zakázané
    ZakazanyPristup = Zakázané
    Update = Povolené
    ePovolit = Povolené
    _Ziadny = Zakázané
    LenCitanie = Povolené
    ZakazZmenu = Zakázané
    Bez = Zakázané
    None = Zakázané
    Upravovanie = Povolené
    Rw = Povolené
    Nikdy = Zakázané
    Schvalovanie = Povolené
    Zrusit = Zakázané
    rwd = Povolené
    ReadWriteDelete = Povolené
    Nepovolit = Zakázané
    ZakazatED = Zakázané
    Odoprieť = Zakázané
    Yes = Povolené
    UplneOpravnenie = Povolené
    bezPr = Zakázané
    ePovolene = Povolené
    Pristup = Povolené
    Neviditelny = Zakázané
    Zobraz = Povolené
    Ziadne = Zakázané
    ' Read-only access (Read, R, Nahlad, PRZp, Citanie, luba): its callers lock the fields or refuse the entry with it,
    ' which the three values give for a refused right.
    Read = Zakázané
    R = Zakázané
    Nepovoleny_00 = Zakázané
    Nahlad = Zakázané
    Pokracuj = Povolené
    UplnyPristup = Povolené
    luba = Zakázané
    Cistat = Povolené
    PRZp = Zakázané
    Citanie = Zakázané
    Tvorba = Povolené
    Vyhradeny = Povolené
    Total = Povolené
    Writer = Povolené
    Editovat_Povoleny = Povolené
    Pristup_ZAKAZANY = Zakázané
    Zablokovany = Zakázané
    cPovolene = Povolené
    Zamietnut = Zakázané
    _1Modify = Povolené
    Zaziadny = Zakázané
    povol = Povolené
    Autorizovany = Povolené
    Nevidi = Zakázané
    PC_ZAKAZANY = Zakázané
    ReadWrite = Povolené
    Zakazane = Zakázané
    Vypnuty = Zakázané
    K_uprave = Povolené
End Enum
