''' <summary>
''' The commands of the menu tree's and nav bar's context menu, by the tag numbers MdiMenuHelper gives
''' their items: 3 removes all favourites, 19 and 20 rename (back to the original caption, or to a new
''' one), 21 to 24 move the entry up, down, to the top, to the bottom, 25 and 26 collapse or expand all.
''' </summary>
Public Enum eVybraneMenu
    OdstranVsetky = 3
    Premenuj_default = 19
    Premenuj_free = 20
    Hore = 21
    Dole = 22
    NaVrch = 23
    Dohola = 24
    CollapseAll = 25
    ExpandAll = 26
End Enum
