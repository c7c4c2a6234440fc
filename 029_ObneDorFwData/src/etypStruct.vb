''' <summary>
''' Kind of a node in menus, favourites, trees and nav bars: main windows and their views, groups
''' and items, then window, layout, report and search kinds from 11. Values run 0 to 42 without gaps
''' or repeats.
''' </summary>
Public Enum etypStruct
    Nic = 0
    OblubeneSkupina = 1
    OblubenePolozka = 2
    HlavneOkno = 3
    HlavneOknoPohladZakl = 4
    HlavneOknoPohladVlastny = 5
    HlavneOknoPohladSpolocny = 6
    Skupina = 7
    SkupinaPolozka = 8
    Samostane = 9
    VolacieOkno = 10
    ' Kinds of menu, tree and nav-bar entries part 036 (ObneDor.Fw.Win) builds.
    Okno = 11
    NOkno = 12
    FromOkno = 13
    Okno_Sam = 14
    Okno_Subform = 15
    Okno_Subform_standalone = 16
    Okno_Layout_Zakladny = 17
    Okno_Layout_Vlastný = 18
    Okno_Layout_Spolocny = 19
    ''' <summary>
    ''' ZakladneRozlozenie 20 is a separate value from Okno_Layout_Zakladny 17; the two layout sets
    ''' do not alias each other.
    ''' </summary>
    ZakladneRozlozenie = 20
    VlastneRozlozenie = 21
    SpolocneRozlozenie = 22
    Vlozena = 23
    VlozenaOkno = 24
    Otvorene = 25
    BarFav = 26
    Zaznam = 27
    Zostava = 28
    Administracia = 29
    Vyhladavanie = 30
    form = 31
    dokument = 32
    Sestava = 33
    chart = 34
    sOkno = 35
    sFormV = 36
    sAllFormV = 37
    sZoznam = 38
    sVolba = 39
    sTypDokladu = 40
    sMenuZaznam = 41
    sGrafReportBO = 42
End Enum
