''' <summary>
''' The grid panels' status-bar choice (uPanelGrid.GridStatusBar, the values of Moznosti) under the names
''' some designer files give it: the default (Standard) of the users' and groups' rights panels.
''' </summary>
Public Enum GridStatusBarItems
    Skryt = Moznosti.Skryt
    Standard = Moznosti.Predvolene
    Zobrazit = Moznosti.Zobrazit
End Enum

Namespace Pouzivane.Enums
    ''' <summary>The same choice as the information window's designer names it.</summary>
    Public Enum GridStatusBar
        Skryt = Moznosti.Skryt
        Predvolene = Moznosti.Predvolene
        Zobrazit = Moznosti.Zobrazit
        ' Further names other files use; each has a value of its own (none of the cases above).
        NoItems = Skryt
        [Default] = Predvolene
        No = Skryt
        Automaticky = Predvolene
        Nezobrazen = Skryt
        ZobrazAutoProgressBar = Zobrazit
        <Global.System.ComponentModel.Browsable(False)> ObjektoveUdajeOblast = 1000
        Nic = Skryt
        iNic = Skryt
    End Enum
End Namespace
