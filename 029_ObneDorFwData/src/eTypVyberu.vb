''' <summary>
''' Which records an action works on: the current record 0, those marked with X 1 or with V 2, a
''' custom choice 5, or all records 6. Values 3 and 4 exist only as len_Kontrola and len_bez_ID, and
''' members marked Browsable(False) take unique values from 1000 up. Every other name is an alias of
''' one of these values, so a name tells nothing beyond its number: switch on the value, and expect
''' Enum.GetValues to repeat values and ToString to return any of the names sharing one.
''' </summary>
Public Enum eTypVyberu
    <DescriptionEN("Current (selected records)")>
    <System.ComponentModel.Description("Aktuálny (vybrané záznamy)")>
    Aktualny_Zaznam = 0

    ''' <summary>
    ''' Value 1 is also Oznacene, Iba_aktualneGridFiltr, Aktualny, Vybrane_riadky_dataTAG_X, len_X,
    ''' X and the other X names; a test for 1 catches them all.
    ''' </summary>
    <DescriptionEN("Selected by 'X' key")>
    <System.ComponentModel.Description("Označné klávesou 'X'")>
    Vybrané_symbolom_X = 1

    ''' <summary>
    ''' Value 2 is shared by nieco, Aktualne, JednoDoklad, OZNACENEV, V, Znacka, ZnackaX and
    ''' OznacenychFajka, among others.
    ''' </summary>
    <DescriptionEN("Selected by 'V' key")>
    <System.ComponentModel.Description("Označné klávesou 'V'")>
    Vybrané_symbolom_V = 2

    ''' <summary>
    ''' The custom choice is 5; Od_Do, urcite, Filter and most filtered or selected names below
    ''' equal it, kOznaceneV included.
    ''' </summary>
    <DescriptionEN("Custom select")>
    <System.ComponentModel.Description("Vlastný výber")>
    Vlastny_vyber = 5

    ''' <summary>
    ''' All records is 6, the highest described value; all, Vsetky, Všetky, VsetkyDoklady and the
    ''' many Vsetky names equal it.
    ''' </summary>
    <DescriptionEN("All records")>
    <System.ComponentModel.Description("Všetky záznamy")>
    Vsetky_zaznamy = 6

    ' The name part 036 (ObneDor.Fw.Win) uses for the records marked with 'X'.
    Oznacene = 1
    ' Names other files of the program use for these members.
    OZNACENEV = Vybrané_symbolom_V
    VsetkyVgride = Vsetky_zaznamy
    len_X = Vybrané_symbolom_X
    Vsetko = Vsetky_zaznamy
    ' Names the record-choice forms of 036 (FormVyberZGridu, FormVyberZGridu2, FormVyberZGriduPoznamka)
    ' use: the 'V' choice (shown as a number range), all records, a custom choice, and 'X'.
    nieco = 2
    ''' <summary>
    ''' all, urcite, Aktualne and the other dialog names are literal numbers, not member references,
    ''' so renumbering a described member would not move them.
    ''' </summary>
    all = 6
    urcite = 5
    Aktualne = 2
    Vsetky = 6
    Od_Do = 5
    ''' <summary>
    ''' Iba_aktualneGridFiltr and Aktualny below are 1, the X value, whereas the current record
    ''' (Aktualny_Zaznam, Aktualne_vybrany_riadok) is 0.
    ''' </summary>
    Iba_aktualneGridFiltr = 1
    JednoDoklad = 2
    VsetkyDoklady = 6
    Filter = 5
    Aktualny = 1
    ' Names part 036 uses in its record-selection dialog.
    Aktualne_vybrany_riadok = 0
    Vybrane_riadky_dataTAG_X = 1
    Vybrane_riadky_dataTAG_V = 2
    Všetky = 6
    ' The two choices the invoice generation takes out of its list: the values the enum skips.
    len_Kontrola = 3
    ''' <summary>
    ''' len_bez_ID, with len_Kontrola above, makes 3 and 4 defined values, so Enum.IsDefined accepts
    ''' them although they carry no description.
    ''' </summary>
    len_bez_ID = 4
    ' Names other files use: the current record, all records, marked with V, marked with X, an own choice (filtered, selected); the rest are choices of their own.
    <Global.System.ComponentModel.Browsable(False)> Standard = 1000
    <Global.System.ComponentModel.Browsable(False)> S = 1001
    V = Vybrané_symbolom_V
    VsetkyUdaje = Vsetky_zaznamy
    VybraneZaznamy = Vlastny_vyber
    VyberZOznamu = Vlastny_vyber
    AktualnyZaznam = Aktualny_Zaznam
    Nastaveny_filter = Vlastny_vyber
    VybrateRadky = Vlastny_vyber
    AktualnyRiadok = Aktualny_Zaznam
    AktualnyZaznamVybrane = Aktualny_Zaznam
    VsetkyZaznamy = Vsetky_zaznamy
    AktualnyUdaj = Aktualny_Zaznam
    ''' <summary>
    ''' Focused, FocusedRow, ColumnRowFocus and the Aktualny spellings below are 0, the focused
    ''' record.
    ''' </summary>
    Focused = Aktualny_Zaznam
    OznaceneXRady = Vybrané_symbolom_X
    <Global.System.ComponentModel.Browsable(False)> Detailny = 1002
    Znacka = Vybrané_symbolom_V
    VsetkoVGride = Vsetky_zaznamy
    OznacenychFajka = Vybrané_symbolom_V
    OznacenychX = Vybrané_symbolom_X
    ZaxByVyzV = Vybrané_symbolom_X
    VsetkyVZozname = Vsetky_zaznamy
    VyfiltrovaneRadky = Vlastny_vyber
    VybranaPolozkaVGride = Vlastny_vyber
    VsetkyPolozkyVGride = Vsetky_zaznamy
    VseNevybavenePreTerminy = Vsetky_zaznamy
    VsetkoVZozname = Vsetky_zaznamy
    <Global.System.ComponentModel.Browsable(False)> Zmenene = 1003
    <Global.System.ComponentModel.Browsable(False)> Skladove = 1004
    VsetkyPlatneVCenniku = Vsetky_zaznamy
    VsetkyPlatneKarty = Vsetky_zaznamy
    ''' <summary>
    ''' ZnackaX is the V value 2, not the X value 1.
    ''' </summary>
    ZnackaX = Vybrané_symbolom_V
    <Global.System.ComponentModel.Browsable(False)> Standardny = 1005
    VyberFiltrovane = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> Nastavene = 1006
    VlastnyVyber = Vlastny_vyber
    VsetkyVSelekcii = Vsetky_zaznamy
    ZaxByVyzXVx = Vybrané_symbolom_X
    FocusedRow = Aktualny_Zaznam
    AllActive = Vsetky_zaznamy
    Oznacene_X = Vybrané_symbolom_X
    Filtrovane_Oznacene_X = Vybrané_symbolom_X
    <Global.System.ComponentModel.Browsable(False)> Zvolene = 1007
    <Global.System.ComponentModel.Browsable(False)> ZaZaskrtnuteKarty = 1008
    ZaznamyOznacene = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> Katalogove = 1009
    <Global.System.ComponentModel.Browsable(False)> Zaskrtnut_K = 1010
    <Global.System.ComponentModel.Browsable(False)> ZnackovaneRiadky = 1011
    <Global.System.ComponentModel.Browsable(False)> JeVycerpanyNaVE = 1012
    ZnacenieOznaceneX = Vybrané_symbolom_X
    ''' <summary>
    ''' Default is a keyword, hence the brackets; this member is hidden value 1013, not 0, so it is
    ''' not the type's default.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> [Default] = 1013
    kVsetky = Vsetky_zaznamy
    OznaceneDatove = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> KusovaEvidencia = 1014
    <Global.System.ComponentModel.Browsable(False)> BezKusovejEvidencie = 1015
    <Global.System.ComponentModel.Browsable(False)> Posledny = 1016
    <Global.System.ComponentModel.Browsable(False)> kriterium = 1017
    <Global.System.ComponentModel.Browsable(False)> Jeden_Aktivny = 1018
    X = Vybrané_symbolom_X
    <Global.System.ComponentModel.Browsable(False)> Okruh = 1019
    VsetkyVPohlade = Vsetky_zaznamy
    <Global.System.ComponentModel.Browsable(False)> Detail = 1020
    VyberVsetky = Vsetky_zaznamy
    VyberVybrane = Vlastny_vyber
    VyberIbaJeden = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> IteracnieZnacky = 1021
    <Global.System.ComponentModel.Browsable(False)> Zaznam = 1022
    vyberIDSpojenie = Vlastny_vyber
    vyberDodOdb = Vlastny_vyber
    vyberPohyb = Vlastny_vyber
    VybraneUdaje = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> Nerozpracované = 1023
    <Global.System.ComponentModel.Browsable(False)> Neplatné = 1024
    VsetkyRadky = Vsetky_zaznamy
    ''' <summary>
    ''' Ziadny is hidden value 1025, not 0; 0 is the current record.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> Ziadny = 1025
    <Global.System.ComponentModel.Browsable(False)> cenaJednej = 1026
    tvVybratDoklady = Vlastny_vyber
    ZoznamOznacenychVGride = Vlastny_vyber
    VsetkyObrazovky = Vsetky_zaznamy
    CeleMnozstvoFiltrovanehoVyberu = Vsetky_zaznamy
    CeleMnozstvoRozsiahleFiltrovanehoVyberu = Vsetky_zaznamy
    ZaOznacenim = Vlastny_vyber
    KlavesaX = Vybrané_symbolom_X
    Aktualny_riadok_gridu = Aktualny_Zaznam
    Oznacene_riadky = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> ZobrazeneRiadky = 1027
    ZVybranych = Vlastny_vyber
    iRiadok = Aktualny_Zaznam
    iVybrane = Vlastny_vyber
    iOznacene = Vlastny_vyber
    iOznacenePouzivatelom = Vlastny_vyber
    ''' <summary>
    ''' iZobrazene 1028 and tvZiadny 1029 are distinct values, not aliases of the current or
    ''' all-records choice.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> iZobrazene = 1028
    <Global.System.ComponentModel.Browsable(False)> tvZiadny = 1029
    VybraneFiltrovanie = Vlastny_vyber
    VsetkoFiltrovane = Vsetky_zaznamy
    <Global.System.ComponentModel.Browsable(False)> NieJe = 1030
    <Global.System.ComponentModel.Browsable(False)> Nemenit = 1031
    Vse = Vsetky_zaznamy
    Vsetky_Filtered = Vsetky_zaznamy
    Filtrovane_Surove_Oznacene_X = Vybrané_symbolom_X
    <Global.System.ComponentModel.Browsable(False)> neprirad = 1032
    fixne = Vybrané_symbolom_X
    <Global.System.ComponentModel.Browsable(False)> dnestake = 1033
    VybratZapamatane = Vlastny_vyber
    ZapamatatVybratZapamatane = Vlastny_vyber
    VybraneWhere = Vlastny_vyber
    VybratVsetky = Vsetky_zaznamy
    VsetkoVoVyberovomZozname = Vsetky_zaznamy
    <Global.System.ComponentModel.Browsable(False)> Normalny = 1034
    podvyber = Vlastny_vyber
    oznacenenemazanie = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> secteny = 1035
    <Global.System.ComponentModel.Browsable(False)> databaza = 1036
    <Global.System.ComponentModel.Browsable(False)> NIC = 1037
    <Global.System.ComponentModel.Browsable(False)> JeNaPodklade = 1038
    OznaceneBloky = Vlastny_vyber
    VSecko = Vsetky_zaznamy
    Vsetko_V = Vsetky_zaznamy
    <Global.System.ComponentModel.Browsable(False)> Zaznamenavane_Z6 = 1039
    <Global.System.ComponentModel.Browsable(False)> Importovane_Z5 = 1040
    Selected = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> Marked = 1041
    FiltDataSource = Vlastny_vyber
    ColumnRowFocus = Aktualny_Zaznam
    ColumnFilter = Vlastny_vyber
    ColumnFilterMixVsetky = Vsetky_zaznamy
    ''' <summary>
    ''' ColumnFilterMixNezoz is the X value 1 and ColumnFilterMixVsetky all records 6; kOznaceneV
    ''' two lines down is the custom choice 5, not V.
    ''' </summary>
    ColumnFilterMixNezoz = Vybrané_symbolom_X
    kOznaceneX = Vybrané_symbolom_X
    kOznaceneV = Vlastny_vyber
    kAktualnaPolozka = Aktualny_Zaznam
    VyberZaznamu = Vlastny_vyber
    PosunutyVyber = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> Intervaly = 1042
    <Global.System.ComponentModel.Browsable(False)> Kopirovanie = 1043
    CennikUzOznaceny = Vlastny_vyber
    OznaceneRiadky = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> ViaceVybr = 1044
    <Global.System.ComponentModel.Browsable(False)> SucasnaKarta = 1045
    <Global.System.ComponentModel.Browsable(False)> VystupUI = 1046
    ''' <summary>
    ''' ProcessContext and the x names that follow, except xAktualnyVyber (0), equal the X value 1.
    ''' </summary>
    ProcessContext = Vybrané_symbolom_X
    <Global.System.ComponentModel.Browsable(False)> Pripravene = 1047
    xZoznamObjektov = Vybrané_symbolom_X
    xAktualnyVyber = Aktualny_Zaznam
    xMojeVybraneDoklady = Vybrané_symbolom_X
    xMnozinaDokladov = Vybrané_symbolom_X
    NeOznacene = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> Znak = 1048
    PoloziekDokladuVybrane = Vlastny_vyber
    <Global.System.ComponentModel.Browsable(False)> PamatovaKniha = 1049
    <Global.System.ComponentModel.Browsable(False)> DoklAZevSklad = 1050
    <Global.System.ComponentModel.Browsable(False)> Zmluva = 1051
    <Global.System.ComponentModel.Browsable(False)> InfoSpravca = 1052
    <Global.System.ComponentModel.Browsable(False)> Administrator = 1053
    MojeOznacene = Vlastny_vyber
    VsetkyPolozky = Vsetky_zaznamy
    <Global.System.ComponentModel.Browsable(False)> DILNE = 1054
    ''' <summary>
    ''' ZRUSENE 1055 is the highest value in the enum.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> ZRUSENE = 1055
End Enum
