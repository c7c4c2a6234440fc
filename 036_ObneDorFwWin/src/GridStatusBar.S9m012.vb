''' <summary>
''' m012: more names designer files of 012 (Pu/Ju windows) give the grid panels' status-bar choice
''' (uPanelGrid.GridStatusBar, the values of Moznosti), as GridStatusBarItems and GridStatusBarType do:
''' GridSuhrnnyVykaz (bGridStatusBar.TotalRow: the bar with the row count shown), EditKontrolnyVykazRiadky and
''' GridPokladnicnyDoklad (GridStatusBar.Default), GridPenaznyDennikPol (GridStatusbar.None: no bar),
''' GridPenaznyDennikDoklad (TypeStatusBarGrid.NotSet).
''' </summary>
Public Enum bGridStatusBar
    [Default] = Moznosti.Predvolene
    TotalRow = Moznosti.Zobrazit
End Enum

''' <summary>The same choice as 012's designers name it at this namespace's level (see Pouzivane.Enums.GridStatusBar).</summary>
Public Enum GridStatusBar
    [Default] = Moznosti.Predvolene
    None = Moznosti.Skryt
    ' g003: as 003's GridCisVykonZamestnanca names the shown bar (Pouzivane.Enums.GridStatusBar has it too)
    ZobrazAutoProgressBar = Moznosti.Zobrazit
    ' g003: no bar, as 003's GridSpracovanieMzdy names it
    NoItems = Moznosti.Skryt
    ' g002e: 002's GridInventurneDoklady ("nothing"), uPanelDvaGridyParametre ("no")
    Nic = Moznosti.Skryt
    No = Moznosti.Skryt
    ' s15g002q: 002's GridVyberPolzDokl designer ("no bar")
    iNic = Moznosti.Skryt
    ' s13g002f: 002's GridODPFV designer names the shown bar so
    ObjektoveUdajeOblast = Moznosti.Zobrazit
End Enum

''' <summary>The same choice as GridPenaznyDennikDoklad's designer names it.</summary>
Public Enum TypeStatusBarGrid
    NotSet = Moznosti.Predvolene
End Enum
