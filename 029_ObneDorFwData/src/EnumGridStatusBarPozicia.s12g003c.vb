''' <summary>
''' Another version's name for the grid panels' status-bar choice (uPanelGrid.GridStatusBar, the values of 036's
''' Moznosti): 003's designers (GridZaklMzdPolozky, GridVykazZdrPoistovnaPriloha) set CType(0, EnumGridStatusBarPozicia),
''' the default (Moznosti.Predvolene = 0).
''' </summary>
Public Enum EnumGridStatusBarPozicia
    Predvolene = 0
End Enum
