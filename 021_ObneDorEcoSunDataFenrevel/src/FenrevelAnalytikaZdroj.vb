''' <summary>
''' Predaj is 0, so an unassigned source reads as Predaj. Every member has an explicit value, so
''' reordering the lines does not change the numbers.
''' </summary>
Public Enum FenrevelAnalytikaZdroj
    Predaj = 0
    Nakup = 1
    ObjednavkyPrijate = 2
    ObjednavkyVystavene = 3
    CenovePonuky = 4
    CenoveDopyty = 5
    Shop = 6
    SkladovePohyby = 7
    Uctovnictvo = 8
    PrijmyExterne = 9
    VlastnaVyroba = 10
    Peniaze = 11
    ' A source of another version that FormFenrevelAnalytika (002) still names (its snapshot's time view);
    ' no loader of this version reads it and no section offers it.
    <System.ComponentModel.Browsable(False)> MinuleVyrobky = 101
End Enum
