''' <summary>
''' Per-user agenda rights: which records a user reaches (none, own, the whole group's, all, or as
''' the group's rights say), and in eOpravnenieAgendaUzivatelPZ whether a single right is allowed or
''' denied. Both enums give most of their members as aliases of a few values, so code must compare
''' values, not names; ToString on a shared value may return any of the names that carry it.
''' </summary>
Public Enum eOpravnenieAgendaUzivatel
    <DescriptionEN("Nothing")>
    Nič = -1

    ''' <summary>
    ''' 0 defers to the group's rights; it is also the value an unset field of this type holds.
    ''' </summary>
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
    ''' <summary>
    ''' Odobraný and Zadne share 3 with Žiadne, and NedefinovaneUI shares -1 with Nič.
    ''' </summary>
    Odobraný = 3
    NedefinovaneUI = -1
    ' Names other files use: no records (forbidden, none), own records, the whole group's, all, or as the group's rights say.
    Zakazany = Žiadne
    CyrezaZadnyPristup = Žiadne
    NemaPravo = Žiadne
    Zakaz = Žiadne
    Ziadne = Žiadne
    Zakazane = Žiadne
    ZakazanyPristupAgendy = Žiadne
    Ziadna = Žiadne
    VidietLenVlastneaNadriadeneFirmaKategorie = Vlastné
    Ziadny = Žiadne
    Zapis = Všetky
    Citat = Všetky
    Plne = Všetky
    Bez_Opravnenia = Žiadne
    ''' <summary>
    ''' Limitovane, OpravnenieVykonavatel, Záznamy, InaTyp, CPVK, CPVS and ZOZN all resolve to 0,
    ''' the group-rights value.
    ''' </summary>
    Limitovane = PodľaPrávSkupiny
    OpravnenieVykonavatel = PodľaPrávSkupiny
    Záznamy = PodľaPrávSkupiny
    Skupiny = CelejSkupiny
    Zapisovat = Všetky
    Skupina = CelejSkupiny
    NezakazanyPristup = Žiadne
    Staticky_zobrazit_zaznam_zakaznika_obsluhuje_Obsluhuje_pokladnik = Žiadne
    CPLN = Všetky
    CPVK = PodľaPrávSkupiny
    CPVS = PodľaPrávSkupiny
    ZOZN = PodľaPrávSkupiny
    PovolenyZapis = Všetky
    NieJe = Žiadne
    Nevidí = Žiadne
    SVlastnymZaznamom = Vlastné
    SVSkupine = CelejSkupiny
    VšetkySúbory = Všetky
    ZakazanaAgenda = Žiadne
    Zaky = Žiadne
    SVlastnymiZaznamami = Vlastné
    SHierarchiouPodriadenych = CelejSkupiny
    InaTyp = PodľaPrávSkupiny
    Zakazat = Žiadne
    PrislusneZaznamyVsetkyUzivatelia = Vlastné
    VlastneZaznamy = Vlastné
    PrislusneZaznamySRovnakymiSkupinami = CelejSkupiny
    CitanieBezVlastnictva = Vlastné
    VidietLenVlastne = Vlastné
End Enum

''' <summary>
''' Allowed or denied per right; 0 again defers to the group, and Zadne at -1 lies outside the three
''' described values.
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
    ' Names other files use: refused, or given (write, add, run, read, edit).
    Zapis = Povolené
    W = Povolené
    Pridanie = Povolené
    Vykonavat = Povolené
    RW = Povolené
    CRUD = Povolené
    Citat = Povolené
    NezakazanyPristup = Zakázané
    Editovat = Povolené
    Zvysuje = Povolené
    ZakazatCitaAVytvarat = Zakázané
    Nemoze = Zakázané
    Ziadne = Zakázané
    Zakaz = Zakázané
    Nema = Zakázané
    Zakazane = Zakázané
    Imunny = Povolené
    Pridavat = Povolené
    ZAKAZAT = Zakázané
    Pridat = Povolené
    OsobaNemáOprávnenie = Zakázané
End Enum
